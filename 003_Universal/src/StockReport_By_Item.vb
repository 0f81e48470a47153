Imports System.Data.SqlClient

''' <summary>
''' The stock of one item, batch by batch and rack by rack, and the items whose whole stock is at
''' or below a limit. The print preview reads PrintItemStockstock (lblprint "ItemStock") and
''' Printfewstock (lblprint "1").
''' </summary>
Public Class StockReport_By_Item
    Dim con As New connection

    Private Sub StockReport_By_Item_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Fill(cbocompany, "SELECT DISTINCT company FROM STOCKREPORT WHERE status = 0 ORDER BY company")
    End Sub

    ''' <summary>
    ''' Fills a list with the first column of a query that takes @company and @item.
    ''' </summary>
    Private Sub Fill(ByVal cbo As ComboBox, ByVal qry As String)
        Dim da As New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cboitem.Text.Trim
        Dim dt As New DataTable
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        da.Fill(dt)
        con.dupcon.Close()
        cbo.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            cbo.Items.Add(dt.Rows(i).Item(0).ToString)
        Next
    End Sub

    Private Sub cbocompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocompany.SelectedIndexChanged
        cboitem.Text = ""
        cbosubcat.Items.Clear()
        cbosubcat.Text = ""
        Fill(cboitem, "SELECT DISTINCT Item FROM STOCKREPORT WHERE status = 0 AND company = @company ORDER BY Item")
    End Sub

    Private Sub cboitem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboitem.SelectedIndexChanged
        cbosubcat.Text = ""
        Fill(cbosubcat, "SELECT DISTINCT subcategory FROM STOCKREPORT WHERE status = 0 AND company = @company AND Item = @item ORDER BY subcategory")
    End Sub

    ''' <summary>
    ''' An empty box matches every company, item or sub category.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim da As New SqlDataAdapter("SELECT ItemCode, company, Item, subcategory, batchcode, rack, qty, p_price, s_price, mrp, expirydate FROM STOCKREPORT WHERE status = 0 AND company LIKE @company AND Item LIKE @item AND subcategory LIKE @subcat ORDER BY company, Item, subcategory, batchcode, rack", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = IIf(cbocompany.Text.Trim = "", "%", cbocompany.Text.Trim)
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = IIf(cboitem.Text.Trim = "", "%", cboitem.Text.Trim)
        da.SelectCommand.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = IIf(cbosubcat.Text.Trim = "", "%", cbosubcat.Text.Trim)
        Dim dt As New DataTable
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        da.Fill(dt)
        con.dupcon.Close()
        dgv.Rows.Clear()
        Dim total As Double
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add()
            dgv.Rows(i).Cells("colitemcode").Value = dt.Rows(i)("ItemCode").ToString
            dgv.Rows(i).Cells("colcompany").Value = dt.Rows(i)("company").ToString
            dgv.Rows(i).Cells("colitem").Value = dt.Rows(i)("Item").ToString
            dgv.Rows(i).Cells("colsubcat").Value = dt.Rows(i)("subcategory").ToString
            dgv.Rows(i).Cells("colbcode").Value = dt.Rows(i)("batchcode").ToString
            dgv.Rows(i).Cells("colrack").Value = dt.Rows(i)("rack").ToString
            dgv.Rows(i).Cells("colqty").Value = Val(dt.Rows(i)("qty").ToString)
            dgv.Rows(i).Cells("colpprice").Value = Val(dt.Rows(i)("p_price").ToString)
            dgv.Rows(i).Cells("colsprice").Value = Val(dt.Rows(i)("s_price").ToString)
            dgv.Rows(i).Cells("colmrp").Value = Val(dt.Rows(i)("mrp").ToString)
            If Not IsDBNull(dt.Rows(i)("expirydate")) Then dgv.Rows(i).Cells("colexpiry").Value = Format(dt.Rows(i)("expirydate"), "dd/MM/yyyy")
            total = total + Val(dt.Rows(i)("qty").ToString)
        Next
        txttotal.Text = total
    End Sub

    ''' <summary>
    ''' Items (all batches and racks together) whose stock is at or below the limit, lowest first.
    ''' </summary>
    Private Sub btnFewStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFewStock.Click
        If Not IsNumeric(txtlimit.Text) Then
            MsgBox("Please enter the stock limit", MsgBoxStyle.Information)
            txtlimit.Focus()
            Exit Sub
        End If
        Dim da As New SqlDataAdapter("SELECT ItemCode, company, Item, subcategory, SUM(qty) AS qty FROM STOCKREPORT WHERE status = 0 GROUP BY ItemCode, company, Item, subcategory HAVING SUM(qty) <= @limit ORDER BY SUM(qty), company, Item", con.dupcon)
        da.SelectCommand.Parameters.Add("@limit", SqlDbType.Float).Value = Val(txtlimit.Text)
        Dim dt As New DataTable
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        da.Fill(dt)
        con.dupcon.Close()
        dgvfew.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            dgvfew.Rows.Add(dt.Rows(i)("ItemCode").ToString, dt.Rows(i)("company").ToString, dt.Rows(i)("Item").ToString, dt.Rows(i)("subcategory").ToString, Val(dt.Rows(i)("qty").ToString))
        Next
    End Sub

    ''' <summary>
    ''' The listed batches of the item for the print preview.
    ''' </summary>
    Public Function PrintItemStockstock() As DataTable
        Return GridTable(dgv)
    End Function

    ''' <summary>
    ''' The listed low-stock items for the print preview, with the limit on every row.
    ''' </summary>
    Public Function Printfewstock() As DataTable
        Dim dt As DataTable = GridTable(dgvfew)
        dt.Columns.Add("limit")
        For Each r As DataRow In dt.Rows
            r("limit") = txtlimit.Text
        Next
        Return dt
    End Function

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If dgv.Rows.Count = 0 Then
            MsgBox("Nothing to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        PrintPriview.lblprint.Text = "ItemStock"
        PrintPriview.Show()
    End Sub

    Private Sub btnPrintFew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintFew.Click
        If dgvfew.Rows.Count = 0 Then
            MsgBox("Nothing to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        PrintPriview.lblprint.Text = "1"
        PrintPriview.Show()
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class
