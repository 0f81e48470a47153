''' <summary>
''' The fixed assets held (FX_STOCKREPORT): the opening quantity, the quantity held now, its price
''' and value, and the total value the balance sheet shows as fixed assets.
''' </summary>
Public Class FxStockValue

    Private Sub FxStockValue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadgrid()
    End Sub

    Sub loadgrid()
        Dim dt As DataTable = ReportGrid.QueryTable("select itemcode,item,company,os,qty,p_price,qty*p_price from fx_stockreport where status=0 order by item", Date.Now, Date.Now)
        txttotal.Text = Format(ReportGrid.FillGrid(dgv, dt, 6), "0.00")
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        loadgrid()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Fixed Assets Stock Value", "As on " & Date.Now.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class
