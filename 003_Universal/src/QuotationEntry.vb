Imports System.Data.SqlClient

''' <summary>
''' The quotation to a customer: the items offered from stock with their price, saved in QT_HEADER
''' and QT_DETAILS under an entry number. The sales entry can bill a saved quotation by that
''' number; Print hands it to the print preview (lblprint "9").
''' </summary>
Public Class QuotationEntry
    Dim con As New connection
    ''' <summary>
    ''' The entry number of the quotation on screen once it is saved or loaded; "" for a new one.
    ''' </summary>
    Dim loaded As String = ""

    Private Sub QuotationEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbocaption.SelectedIndex = 0
        FillStock(cbocompany)
        ClearEntry()
    End Sub

    ''' <summary>
    ''' The next entry number: "QT" and one more than the highest number used.
    ''' </summary>
    Public Function NextEntryNo() As String
        Return NextNo("QT", "SELECT entry_no FROM QT_HEADER")
    End Function

    Private Sub ClearEntry()
        loaded = ""
        lblentryno.Text = NextEntryNo()
        txtname.Clear()
        txtaddress.Clear()
        txtphone.Clear()
        txtremarks.Clear()
        dgv.Rows.Clear()
        txttotal.Text = ""
        dtp.Value = Now
        FillList(cboentryno, "SELECT entry_no FROM QT_HEADER ORDER BY entry_date DESC", False)
        btnSave.Enabled = True
        btnModify.Enabled = False
        btnDelete.Enabled = False
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearEntry()
    End Sub

    ''' <summary>
    ''' Fills the company, item, sub category or batch list from the live stock, each narrowed by
    ''' the lists before it.
    ''' </summary>
    Private Sub FillStock(ByVal cbo As ComboBox)
        Dim dt As DataTable
        If cbo Is cbocompany Then
            dt = stockclass.stocknames("", "", "")
        ElseIf cbo Is cboitem Then
            dt = stockclass.stocknames(cbocompany.Text.Trim, "", "")
        ElseIf cbo Is cbosubcat Then
            dt = stockclass.stocknames(cbocompany.Text.Trim, cboitem.Text.Trim, "")
        Else
            dt = stockclass.stocknames(cbocompany.Text.Trim, cboitem.Text.Trim, cbosubcat.Text.Trim)
        End If
        cbo.Items.Clear()
        FillList(cbo, dt)
    End Sub

    Private Sub cbocompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocompany.SelectedIndexChanged
        FillStock(cboitem)
    End Sub

    Private Sub cboitem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboitem.SelectedIndexChanged
        FillStock(cbosubcat)
    End Sub

    Private Sub cbosubcat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosubcat.SelectedIndexChanged
        FillStock(cbobatch)
        If cbobatch.Items.Count > 0 Then cbobatch.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The price offered is the batch's selling price; its MRP and tax come along.
    ''' </summary>
    Private Sub cbobatch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobatch.SelectedIndexChanged
        Dim row As DataRow = StockRow()
        If row Is Nothing Then Exit Sub
        txtprice.Text = Val(row("s_price").ToString)
        txtmrp.Text = Val(row("mrp").ToString)
        txttax.Text = Val(row("tax").ToString)
        txtqty.Focus()
    End Sub

    Private Function StockRow() As DataRow
        Dim da As New SqlDataAdapter("SELECT ItemCode, s_price, mrp, tax FROM STOCKREPORT WHERE status = 0 AND company = @company AND Item = @item AND subcategory = @subcat AND batchcode = @batch", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cboitem.Text.Trim
        da.SelectCommand.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = cbosubcat.Text.Trim
        da.SelectCommand.Parameters.Add("@batch", SqlDbType.VarChar, 500).Value = cbobatch.Text.Trim
        Dim dt As DataTable = FillTable(da)
        If dt.Rows.Count = 0 Then Return Nothing
        Return dt.Rows(0)
    End Function

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim row As DataRow = StockRow()
        If row Is Nothing Then
            MsgBox("Please select an item in stock", MsgBoxStyle.Information)
            cboitem.Focus()
            Exit Sub
        End If
        If Val(txtqty.Text) <= 0 Then
            MsgBox("Please enter the quantity", MsgBoxStyle.Information)
            txtqty.Focus()
            Exit Sub
        End If
        dgv.Rows.Add(row("ItemCode").ToString, cbocompany.Text.Trim, cboitem.Text.Trim, cbosubcat.Text.Trim, cbobatch.Text.Trim, Val(txtqty.Text), Val(txtprice.Text), Val(txtmrp.Text), Val(txttax.Text), Val(txtqty.Text) * Val(txtprice.Text))
        txttotal.Text = Format(SumColumn(dgv, "coltotal"), "0.00")
        txtqty.Clear()
        cboitem.Focus()
    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse dgv.Columns(e.ColumnIndex).Name <> "colremove" Then Exit Sub
        dgv.Rows.RemoveAt(e.RowIndex)
        txttotal.Text = Format(SumColumn(dgv, "coltotal"), "0.00")
    End Sub

    ''' <summary>
    ''' Writes the quotation on screen under lblentryno, replacing one of that number, in one
    ''' transaction; with insert False it only deletes it.
    ''' </summary>
    Private Function Store(ByVal insert As Boolean) As Boolean
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            For Each table As String In New String() {"QT_DETAILS", "QT_HEADER"}
                Dim del As New SqlCommand("DELETE FROM " & table & " WHERE entry_no = @entry_no", con1, trans)
                del.Parameters.Add("@entry_no", SqlDbType.VarChar, 100).Value = lblentryno.Text
                del.ExecuteNonQuery()
            Next
            If insert Then
                Dim cmd As New SqlCommand("INSERT INTO QT_HEADER (entry_no, c_name, address, phone, entry_date, total, remarks, caption) VALUES (@entry_no, @c_name, @address, @phone, @entry_date, @total, @remarks, @caption)", con1, trans)
                cmd.Parameters.Add("@entry_no", SqlDbType.VarChar, 100).Value = lblentryno.Text
                cmd.Parameters.Add("@c_name", SqlDbType.VarChar, 1000).Value = txtname.Text.Trim.ToUpper
                cmd.Parameters.Add("@address", SqlDbType.VarChar, 500).Value = txtaddress.Text.Trim
                cmd.Parameters.Add("@phone", SqlDbType.VarChar, 500).Value = txtphone.Text.Trim
                cmd.Parameters.Add("@entry_date", SqlDbType.DateTime).Value = dtp.Value.Date
                cmd.Parameters.Add("@total", SqlDbType.Money).Value = Val(txttotal.Text)
                cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 500).Value = txtremarks.Text.Trim
                cmd.Parameters.Add("@caption", SqlDbType.VarChar, 500).Value = cbocaption.Text.Trim
                cmd.ExecuteNonQuery()
                For Each r As DataGridViewRow In dgv.Rows
                    Dim cmdd As New SqlCommand("INSERT INTO QT_DETAILS (itemcode, company, item, qty, price, subcategory, tax, batch, total, mrp, entry_no) VALUES (@itemcode, @company, @item, @qty, @price, @subcategory, @tax, @batch, @total, @mrp, @entry_no)", con1, trans)
                    cmdd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = Convert.ToString(r.Cells("colitemcode").Value)
                    cmdd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = Convert.ToString(r.Cells("colcompany").Value)
                    cmdd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = Convert.ToString(r.Cells("colitem").Value)
                    cmdd.Parameters.Add("@qty", SqlDbType.Float).Value = Val(Convert.ToString(r.Cells("colqty").Value))
                    cmdd.Parameters.Add("@price", SqlDbType.Money).Value = Val(Convert.ToString(r.Cells("colprice").Value))
                    cmdd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = Convert.ToString(r.Cells("colsubcat").Value)
                    cmdd.Parameters.Add("@tax", SqlDbType.Money).Value = Val(Convert.ToString(r.Cells("coltax").Value))
                    cmdd.Parameters.Add("@batch", SqlDbType.VarChar, 500).Value = Convert.ToString(r.Cells("colbatch").Value)
                    cmdd.Parameters.Add("@total", SqlDbType.Money).Value = Val(Convert.ToString(r.Cells("coltotal").Value))
                    cmdd.Parameters.Add("@mrp", SqlDbType.Money).Value = Val(Convert.ToString(r.Cells("colmrp").Value))
                    cmdd.Parameters.Add("@entry_no", SqlDbType.VarChar, 500).Value = lblentryno.Text
                    cmdd.ExecuteNonQuery()
                Next
            End If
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

    Private Function Valid() As Boolean
        If txtname.Text.Trim = "" Then
            MsgBox("Please enter the name", MsgBoxStyle.Information)
            txtname.Focus()
            Return False
        End If
        If dgv.Rows.Count = 0 Then
            MsgBox("Please add the items", MsgBoxStyle.Information)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Saves the quotation on screen as a new one under the next entry number.
    ''' </summary>
    Public Function SaveQuotation() As Boolean
        lblentryno.Text = NextEntryNo()
        If Not Store(True) Then Return False
        loaded = lblentryno.Text
        Return True
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Not Valid() Then Exit Sub
        If SaveQuotation() Then
            MsgBox("Saved quotation " & loaded, MsgBoxStyle.Information)
            btnSave.Enabled = False
            btnModify.Enabled = True
            btnDelete.Enabled = True
        End If
    End Sub

    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        If Not Valid() Then Exit Sub
        If Store(True) Then MsgBox("Modified quotation " & lblentryno.Text, MsgBoxStyle.Information)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If MsgBox("Delete quotation " & lblentryno.Text & "?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        If Store(False) Then ClearEntry()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim da As New SqlDataAdapter("SELECT entry_no, c_name, address, phone, entry_date, remarks, caption FROM QT_HEADER WHERE entry_no = @entry_no", con.dupcon)
        da.SelectCommand.Parameters.Add("@entry_no", SqlDbType.VarChar, 100).Value = cboentryno.Text.Trim
        Dim dt As DataTable = FillTable(da)
        If dt.Rows.Count = 0 Then
            MsgBox("No quotation found", MsgBoxStyle.Information)
            Exit Sub
        End If
        loaded = dt.Rows(0)("entry_no").ToString
        lblentryno.Text = loaded
        txtname.Text = dt.Rows(0)("c_name").ToString
        txtaddress.Text = dt.Rows(0)("address").ToString
        txtphone.Text = dt.Rows(0)("phone").ToString
        txtremarks.Text = dt.Rows(0)("remarks").ToString
        cbocaption.Text = dt.Rows(0)("caption").ToString
        If Not IsDBNull(dt.Rows(0)("entry_date")) Then dtp.Value = dt.Rows(0)("entry_date")
        Dim dad As New SqlDataAdapter("SELECT itemcode, company, item, subcategory, batch, qty, price, mrp, tax, total FROM QT_DETAILS WHERE entry_no = @entry_no", con.dupcon)
        dad.SelectCommand.Parameters.Add("@entry_no", SqlDbType.VarChar, 500).Value = loaded
        ShowRows(dgv, FillTable(dad))
        txttotal.Text = Format(SumColumn(dgv, "coltotal"), "0.00")
        btnSave.Enabled = False
        btnModify.Enabled = True
        btnDelete.Enabled = True
    End Sub
End Class
