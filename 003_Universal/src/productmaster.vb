Imports System.Data.SqlClient

''' <summary>
''' The products that are manufactured (ProductMaster) and the raw material one unit of each takes
''' (ProductDetails), both taken from the item master. ManufacturingItems finds a product's mfid by
''' its company (Make), item (Product) and sub category and reads its raw material by that mfid.
''' </summary>
Public Class productmaster
    Dim con As New connection

    Private Sub productmaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillItems(cbocompany, "", "")
        FillItems(cbocomp2, "", "")
        ClearProduct()
    End Sub

    ''' <summary>
    ''' Fills a list from the item master with companies (company ""), a company's items (item "")
    ''' or an item's sub categories.
    ''' </summary>
    Private Sub FillItems(ByVal cbo As ComboBox, ByVal company As String, ByVal item As String)
        Dim qry As String = "SELECT DISTINCT company FROM ITEMMASTER WHERE status = 0"
        If company <> "" Then qry = "SELECT DISTINCT item FROM ITEMMASTER WHERE status = 0 AND company = @company"
        If item <> "" Then qry = "SELECT DISTINCT subcategory FROM ITEMMASTER WHERE status = 0 AND company = @company AND item = @item"
        Dim da As New SqlDataAdapter(qry & " ORDER BY 1", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        Dim dt As DataTable = FillTable(da)
        cbo.Items.Clear()
        cbo.Text = ""
        For i As Integer = 0 To dt.Rows.Count - 1
            cbo.Items.Add(dt.Rows(i).Item(0).ToString)
        Next
    End Sub

    Private Function ItemCode(ByVal company As String, ByVal item As String, ByVal subcat As String) As String
        Dim da As New SqlDataAdapter("SELECT ItemCode FROM ITEMMASTER WHERE status = 0 AND company = @company AND item = @item AND subcategory = @subcat", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        da.SelectCommand.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat
        Dim dt As DataTable = FillTable(da)
        Return If(dt.Rows.Count = 0, "", dt.Rows(0)(0).ToString)
    End Function

    Private Sub cbocompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocompany.SelectedIndexChanged
        FillItems(cboitem, cbocompany.Text, "")
    End Sub

    Private Sub cboitem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboitem.SelectedIndexChanged
        FillItems(cbosubcat, cbocompany.Text, cboitem.Text)
    End Sub

    Private Sub cbosubcat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosubcat.SelectedIndexChanged
        lblitemcode.Text = ItemCode(cbocompany.Text, cboitem.Text, cbosubcat.Text)
    End Sub

    Private Sub cbocomp2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocomp2.SelectedIndexChanged
        FillItems(cboitem2, cbocomp2.Text, "")
    End Sub

    Private Sub cboitem2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboitem2.SelectedIndexChanged
        FillItems(cbosubcat2, cbocomp2.Text, cboitem2.Text)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim code As String = ItemCode(cbocomp2.Text, cboitem2.Text, cbosubcat2.Text)
        If code = "" Then
            MsgBox("Please select the raw material from the item master", MsgBoxStyle.Information)
            cboitem2.Focus()
            Exit Sub
        End If
        If Val(txtqty.Text) <= 0 Then
            MsgBox("Please enter the quantity", MsgBoxStyle.Information)
            txtqty.Focus()
            Exit Sub
        End If
        dgv.Rows.Add(dgv.Rows.Count + 1, code, cbocomp2.Text, cboitem2.Text, cbosubcat2.Text, Val(txtqty.Text))
        txtqty.Clear()
        cboitem2.Focus()
    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse dgv.Columns(e.ColumnIndex).Name <> "colremove" Then Exit Sub
        dgv.Rows.RemoveAt(e.RowIndex)
        For i As Integer = 0 To dgv.Rows.Count - 1
            dgv.Rows(i).Cells("colslno").Value = i + 1
        Next
    End Sub

    ''' <summary>
    ''' The next product id: "MF" and one more than the highest number used.
    ''' </summary>
    Public Function NextMfid() As String
        Return NextNo("MF", "SELECT mfid FROM ProductMaster")
    End Function

    Private Sub ClearProduct()
        lblmfid.Text = NextMfid()
        cbocompany.Text = ""
        cboitem.Items.Clear()
        cboitem.Text = ""
        cbosubcat.Items.Clear()
        cbosubcat.Text = ""
        lblitemcode.Text = ""
        dgv.Rows.Clear()
        btnSave.Enabled = True
        btnModify.Enabled = False
        btnDelete.Enabled = False
        ShowRows(dgvlist, FillTable(New SqlDataAdapter("SELECT mfid, MAke, Product, SubCat FROM ProductMaster WHERE status = 0 ORDER BY slno", con.dupcon)))
        cbosearch.Items.Clear()
        For Each r As DataGridViewRow In dgvlist.Rows
            cbosearch.Items.Add(r.Cells("colmfid").Value.ToString)
        Next
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearProduct()
    End Sub

    ''' <summary>
    ''' Writes the product on screen under lblmfid in one transaction, replacing its raw material;
    ''' with modify False it is added as new, else its master row is updated.
    ''' </summary>
    Private Function Store(ByVal modify As Boolean) As Boolean
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            Dim cmd As SqlCommand
            If modify Then
                cmd = New SqlCommand("UPDATE ProductMaster SET Product = @product, ItemCode = @itemcode, MAke = @make, SubCat = @subcat WHERE mfid = @mfid AND status = 0", con1, trans)
            Else
                cmd = New SqlCommand("INSERT INTO ProductMaster (mfid, Product, ItemCode, MAke, SubCat, status) VALUES (@mfid, @product, @itemcode, @make, @subcat, 0)", con1, trans)
            End If
            cmd.Parameters.Add("@mfid", SqlDbType.VarChar, 350).Value = lblmfid.Text
            cmd.Parameters.Add("@product", SqlDbType.VarChar, 350).Value = cboitem.Text.Trim
            cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = lblitemcode.Text
            cmd.Parameters.Add("@make", SqlDbType.VarChar, 350).Value = cbocompany.Text.Trim
            cmd.Parameters.Add("@subcat", SqlDbType.VarChar, 350).Value = cbosubcat.Text.Trim
            cmd.ExecuteNonQuery()
            cmd = New SqlCommand("DELETE FROM ProductDetails WHERE mfid = @mfid", con1, trans)
            cmd.Parameters.Add("@mfid", SqlDbType.VarChar, 350).Value = lblmfid.Text
            cmd.ExecuteNonQuery()
            For Each r As DataGridViewRow In dgv.Rows
                cmd = New SqlCommand("INSERT INTO ProductDetails (mfid, itmslno, SpareComp, SpareItem, SpareSubCat, SpareQty, ItemCode, status) VALUES (@mfid, @itmslno, @comp, @item, @subcat, @qty, @itemcode, 0)", con1, trans)
                cmd.Parameters.Add("@mfid", SqlDbType.VarChar, 350).Value = lblmfid.Text
                cmd.Parameters.Add("@itmslno", SqlDbType.Int).Value = CInt(r.Cells("colslno").Value)
                cmd.Parameters.Add("@comp", SqlDbType.VarChar, 350).Value = Convert.ToString(r.Cells("colcompany").Value)
                cmd.Parameters.Add("@item", SqlDbType.VarChar, 350).Value = Convert.ToString(r.Cells("colitem").Value)
                cmd.Parameters.Add("@subcat", SqlDbType.VarChar, 350).Value = Convert.ToString(r.Cells("colsubcat").Value)
                cmd.Parameters.Add("@qty", SqlDbType.Float).Value = Val(Convert.ToString(r.Cells("colqty").Value))
                cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = Convert.ToString(r.Cells("colitemcode").Value)
                cmd.ExecuteNonQuery()
            Next
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            con1.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
        con1.Close()
        Return True
    End Function

    Private Function Valid(ByVal modify As Boolean) As Boolean
        If lblitemcode.Text = "" Then
            MsgBox("Please select the product from the item master", MsgBoxStyle.Information)
            cboitem.Focus()
            Return False
        End If
        If dgv.Rows.Count = 0 Then
            MsgBox("Please add the raw material", MsgBoxStyle.Information)
            Return False
        End If
        Dim da As New SqlDataAdapter("SELECT mfid FROM ProductMaster WHERE status = 0 AND MAke = @make AND Product = @product AND SubCat = @subcat AND mfid <> @mfid", con.dupcon)
        da.SelectCommand.Parameters.Add("@make", SqlDbType.VarChar, 350).Value = cbocompany.Text.Trim
        da.SelectCommand.Parameters.Add("@product", SqlDbType.VarChar, 350).Value = cboitem.Text.Trim
        da.SelectCommand.Parameters.Add("@subcat", SqlDbType.VarChar, 350).Value = cbosubcat.Text.Trim
        da.SelectCommand.Parameters.Add("@mfid", SqlDbType.VarChar, 350).Value = IIf(modify, lblmfid.Text, "")
        Dim dt As DataTable = FillTable(da)
        If dt.Rows.Count > 0 Then
            MsgBox("This product is already " & dt.Rows(0)(0).ToString, MsgBoxStyle.Information)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Saves the product on screen as a new one under the next product id.
    ''' </summary>
    Public Function SaveProduct() As Boolean
        lblmfid.Text = NextMfid()
        Return Store(False)
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Not Valid(False) Then Exit Sub
        If SaveProduct() Then
            MsgBox("Saved product " & lblmfid.Text, MsgBoxStyle.Information)
            ClearProduct()
        End If
    End Sub

    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        If Not Valid(True) Then Exit Sub
        If Store(True) Then
            MsgBox("Modified product " & lblmfid.Text, MsgBoxStyle.Information)
            ClearProduct()
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If MsgBox("Delete product " & lblmfid.Text & "?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        For Each table As String In New String() {"ProductDetails", "ProductMaster"}
            Dim cmd As New SqlCommand("UPDATE " & table & " SET status = 1 WHERE mfid = @mfid", con.dupcon)
            cmd.Parameters.Add("@mfid", SqlDbType.VarChar, 350).Value = lblmfid.Text
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            cmd.ExecuteNonQuery()
            con.dupcon.Close()
        Next
        ClearProduct()
    End Sub

    Public Sub OpenProduct(ByVal mfid As String)
        Dim da As New SqlDataAdapter("SELECT MAke, Product, SubCat, ItemCode FROM ProductMaster WHERE status = 0 AND mfid = @mfid", con.dupcon)
        da.SelectCommand.Parameters.Add("@mfid", SqlDbType.VarChar, 350).Value = mfid
        Dim dt As DataTable = FillTable(da)
        If dt.Rows.Count = 0 Then
            MsgBox("No product found", MsgBoxStyle.Information)
            Exit Sub
        End If
        lblmfid.Text = mfid
        cbocompany.Text = dt.Rows(0)("MAke").ToString
        FillItems(cboitem, cbocompany.Text, "")
        cboitem.Text = dt.Rows(0)("Product").ToString
        FillItems(cbosubcat, cbocompany.Text, cboitem.Text)
        cbosubcat.Text = dt.Rows(0)("SubCat").ToString
        lblitemcode.Text = dt.Rows(0)("ItemCode").ToString
        Dim dad As New SqlDataAdapter("SELECT itmslno, ItemCode, SpareComp, SpareItem, SpareSubCat, SpareQty FROM ProductDetails WHERE status = 0 AND mfid = @mfid ORDER BY itmslno", con.dupcon)
        dad.SelectCommand.Parameters.Add("@mfid", SqlDbType.VarChar, 350).Value = mfid
        ShowRows(dgv, FillTable(dad))
        btnSave.Enabled = False
        btnModify.Enabled = True
        btnDelete.Enabled = True
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        OpenProduct(cbosearch.Text.Trim.ToUpper)
    End Sub

    Private Sub dgvlist_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvlist.CellDoubleClick
        If e.RowIndex >= 0 Then OpenProduct(Convert.ToString(dgvlist.Rows(e.RowIndex).Cells("colmfid").Value))
    End Sub
End Class
