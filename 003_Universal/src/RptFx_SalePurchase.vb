''' <summary>
''' The fixed asset purchase bills (Trn_Type PUR, FX_PURCH_HEADER) or sales bills (SAL,
''' FX_SALES_HEADER) of FxPurchase and FxSales between two dates, with their total. The callers set
''' Trn_Type and the caption lblCap before Show.
''' </summary>
Public Class RptFx_SalePurchase
    Dim fc As New Finantialclass
    ''' <summary>
    ''' PUR: the purchase bills; SAL: the sales bills.
    ''' </summary>
    Public Trn_Type As String = "PUR"

    Private Sub RptFx_SalePurchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            dtpFrom.Value = dt.Rows(0).Item(0)
            dtpTo.Value = dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        loadgrid()
    End Sub

    Sub loadgrid()
        Dim dt As DataTable = ReportGrid.QueryTable("select pno,pdate,invno,dist,place,narration,subtotal,extra,discount,netamount from " & IIf(Trn_Type = "SAL", "fx_sales_header", "fx_purch_header") & " where pdate between @from and @to order by pdate,id", dtpFrom.Value, dtpTo.Value)
        txttotal.Text = Format(ReportGrid.FillGrid(dgv, dt, 9), "0.00")
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        loadgrid()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid(lblCap.Text, "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class
