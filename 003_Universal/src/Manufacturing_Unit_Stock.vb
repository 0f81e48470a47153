Imports System.Data.SqlClient

''' <summary>
''' The raw material in stock for each product of the product master: for every product, how many
''' units its raw material in stock makes (the fewest that any one material allows), and, for the
''' product shown, each material's quantity per unit, its stock and the units it makes.
''' </summary>
Public Class Manufacturing_Unit_Stock
    Dim con As New connection
    ''' <summary>
    ''' The stock of each company, item and sub category, all batches and racks together.
    ''' </summary>
    Const Stock As String = "(SELECT company, Item, subcategory, SUM(qty) AS stock FROM STOCKREPORT WHERE status = 0 GROUP BY company, Item, subcategory)"

    Private Sub Manufacturing_Unit_Stock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadProducts()
    End Sub

    Private Sub LoadProducts()
        ShowRows(dgv, FillTable(New SqlDataAdapter("SELECT m.mfid, m.MAke, m.Product, m.SubCat, MIN(FLOOR(ISNULL(s.stock, 0) / d.SpareQty)) " & _
            "FROM ProductMaster AS m INNER JOIN ProductDetails AS d ON d.mfid = m.mfid AND d.status = 0 AND d.SpareQty > 0 " & _
            "LEFT OUTER JOIN " & Stock & " AS s ON s.company = d.SpareComp AND s.Item = d.SpareItem AND s.subcategory = d.SpareSubCat " & _
            "WHERE m.status = 0 GROUP BY m.slno, m.mfid, m.MAke, m.Product, m.SubCat ORDER BY m.slno", con.dupcon)))
        dgv1.Rows.Clear()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        LoadProducts()
    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse dgv.Columns(e.ColumnIndex).Name <> "colSelect" Then Exit Sub
        Dim da As New SqlDataAdapter("SELECT d.ItemCode, d.SpareComp, d.SpareItem, d.SpareSubCat, d.SpareQty, ISNULL(s.stock, 0), FLOOR(ISNULL(s.stock, 0) / d.SpareQty) " & _
            "FROM ProductDetails AS d LEFT OUTER JOIN " & Stock & " AS s ON s.company = d.SpareComp AND s.Item = d.SpareItem AND s.subcategory = d.SpareSubCat " & _
            "WHERE d.mfid = @mfid AND d.status = 0 AND d.SpareQty > 0 ORDER BY d.itmslno", con.dupcon)
        da.SelectCommand.Parameters.Add("@mfid", SqlDbType.VarChar, 350).Value = Convert.ToString(dgv.Rows(e.RowIndex).Cells("colmfid").Value)
        ShowRows(dgv1, FillTable(da))
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class
