Imports System.Data.SqlClient

Partial Public Class stockclass
    ''' <summary>
    ''' The names in live stock one level below what is given: the companies (company ""), a
    ''' company's items (item ""), an item's sub categories (subcat "") or its batch codes.
    ''' </summary>
    Public Shared Function stocknames(ByVal company As String, ByVal item As String, ByVal subcat As String) As DataTable
        Dim qry As String = "SELECT DISTINCT batchcode FROM STOCKREPORT WHERE status = 0 AND company = @company AND Item = @item AND subcategory = @subcat"
        If subcat = "" Then qry = "SELECT DISTINCT subcategory FROM STOCKREPORT WHERE status = 0 AND company = @company AND Item = @item"
        If item = "" Then qry = "SELECT DISTINCT Item FROM STOCKREPORT WHERE status = 0 AND company = @company"
        If company = "" Then qry = "SELECT DISTINCT company FROM STOCKREPORT WHERE status = 0"
        Dim con As New connection
        Dim da As New SqlDataAdapter(qry & " ORDER BY 1", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        da.SelectCommand.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat
        Return FillTable(da)
    End Function

    ''' <summary>
    ''' Adds qty to the company's stock row of this item, batch and rack; where it has none, a
    ''' stock row is made with the item code and category of its item master.
    ''' </summary>
    Public Shared Sub addstock(ByVal cn As SqlConnection, ByVal trans As SqlTransaction, ByVal company As String, ByVal item As String, ByVal subcat As String, ByVal bcode As String, ByVal rack As String, ByVal qty As Double, ByVal pprice As Double, ByVal sprice As Double, ByVal tax As Double, ByVal mrp As Double)
        Dim cmd As New SqlCommand("UPDATE STOCKREPORT SET qty = qty + @qty WHERE status = 0 AND company = @company AND Item = @item AND subcategory = @subcat AND batchcode = @bcode AND rack = @rack", cn, trans)
        cmd.Parameters.Add("@qty", SqlDbType.Float).Value = qty
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 500).Value = rack
        If cmd.ExecuteNonQuery > 0 Then Exit Sub
        Dim da As New SqlDataAdapter("SELECT ItemCode, category FROM ITEMMASTER WHERE status = 0 AND company = @company AND item = @item AND subcategory = @subcat", cn)
        da.SelectCommand.Transaction = trans
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        da.SelectCommand.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat
        Dim dt As New DataTable
        da.Fill(dt)
        cmd = New SqlCommand("INSERT INTO STOCKREPORT (ItemCode, company, Item, subcategory, qty, rack, tax, s_price, p_price, batchcode, category, mrp, status) VALUES (@itemcode, @company, @item, @subcat, @qty, @rack, @tax, @sprice, @pprice, @bcode, @category, @mrp, 0)", cn, trans)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = If(dt.Rows.Count > 0, dt.Rows(0)(0).ToString, "")
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat
        cmd.Parameters.Add("@qty", SqlDbType.Float).Value = qty
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 500).Value = rack
        cmd.Parameters.Add("@tax", SqlDbType.Float).Value = tax
        cmd.Parameters.Add("@sprice", SqlDbType.Money).Value = sprice
        cmd.Parameters.Add("@pprice", SqlDbType.Money).Value = pprice
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = If(dt.Rows.Count > 0, dt.Rows(0)(1).ToString, "")
        cmd.Parameters.Add("@mrp", SqlDbType.Money).Value = mrp
        cmd.ExecuteNonQuery()
    End Sub
End Class
