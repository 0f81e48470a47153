Imports System.Data.SqlClient

''' <summary>
''' Orders placed with a distributor (TrnType "PUR"), taken from a customer ("SAL") or to be
''' manufactured ("MAN"), saved in PURCH_ORDER_HEADER and PURCH_ORDER_DETAILS under that typ. The
''' purchase and sales entries pick them up by number and count what they bill in sale_qty. The
''' right side lists the open orders, filtered by the party typed in txtName: Open loads one to
''' change it, Process closes it (status 1) and Cancel Order deletes one that nothing was billed
''' against. The menus set TrnType on the shared instance, so the form follows it when it comes to
''' the front.
''' </summary>
Public Class PurchaseSaleOrder
    Public TrnType As String
    Dim con As New connection
    Dim ost As New openingstockclass
    ''' <summary>
    ''' The number of the order opened from the list; "" while a new order is entered.
    ''' </summary>
    Dim loaded As String = ""
    Dim shownType As String

    Private Sub PurchaseSaleOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtp.Value = Now
        ShowType()
    End Sub

    Private Sub PurchaseSaleOrder_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ShowType()
    End Sub

    ''' <summary>
    ''' Titles the form and fills its lists for TrnType, when that differs from what is shown.
    ''' </summary>
    Private Sub ShowType()
        If shownType = TrnType Then Exit Sub
        shownType = TrnType
        If TrnType = "PUR" Then
            Me.Text = "Purchase Order"
            lblParty.Text = "Distributor :"
            FillList(cmbDist, "SELECT Dealer FROM PURCHASEMASTER WHERE status = 0 UNION SELECT distributor FROM PURCH_ORDER_HEADER WHERE typ = 'PUR' ORDER BY 1", False)
        Else
            If TrnType = "SAL" Then Me.Text = "Sales Order"
            lblParty.Text = "Customer :"
            FillList(cmbDist, "SELECT custname FROM SALESMASTER WHERE status = 0 UNION SELECT distributor FROM PURCH_ORDER_HEADER WHERE typ = 'SAL' OR typ = 'MAN' ORDER BY 1", False)
        End If
        FillList(cmbCatgeory, "SELECT DISTINCT category FROM ITEMMASTER WHERE status = 0 ORDER BY category", True)
        FillItems(cbocompany)
        ClearOrder()
    End Sub

    ''' <summary>
    ''' The order number that the next order of this type gets: PO, SO or MO and one more than the
    ''' highest id.
    ''' </summary>
    Public Function NextOrderNo() As String
        Dim cmd As New SqlCommand("SELECT MAX(id) FROM PURCH_ORDER_HEADER", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim res As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        Dim n As Long = 1
        If Not IsDBNull(res) AndAlso res IsNot Nothing Then n = CLng(res) + 1
        Return IIf(TrnType = "PUR", "PO", IIf(TrnType = "MAN", "MO", "SO")) & n
    End Function

    ''' <summary>
    ''' Fills the company, item or sub category list from the item master, each narrowed by the
    ''' lists before it (and by the category when that list is shown and set).
    ''' </summary>
    Private Sub FillItems(ByVal cbo As ComboBox)
        Dim qry As String
        If cbo Is cbocompany Then
            qry = "SELECT DISTINCT company FROM ITEMMASTER WHERE status = 0"
        ElseIf cbo Is cboitem Then
            qry = "SELECT DISTINCT item FROM ITEMMASTER WHERE status = 0 AND company = @company"
        Else
            qry = "SELECT DISTINCT subcategory FROM ITEMMASTER WHERE status = 0 AND company = @company AND item = @item"
        End If
        If cmbCatgeory.Visible And cmbCatgeory.SelectedIndex > 0 Then qry = qry & " AND category = @category"
        Dim da As New SqlDataAdapter(qry & " ORDER BY 1", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cboitem.Text.Trim
        da.SelectCommand.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = cmbCatgeory.Text.Trim
        Dim dt As DataTable = FillTable(da)
        cbo.Items.Clear()
        cbo.Text = ""
        For i As Integer = 0 To dt.Rows.Count - 1
            cbo.Items.Add(dt.Rows(i).Item(0).ToString)
        Next
    End Sub

    Private Sub cmbCatgeory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCatgeory.SelectedIndexChanged
        If shownType IsNot Nothing Then FillItems(cbocompany)
    End Sub

    Private Sub cbocompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocompany.SelectedIndexChanged
        FillItems(cboitem)
        cbosubcat.Items.Clear()
        cbosubcat.Text = ""
    End Sub

    Private Sub cboitem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboitem.SelectedIndexChanged
        FillItems(cbosubcat)
    End Sub

    ''' <summary>
    ''' The rate offered is the item's purchase price on a purchase order, its selling price on the
    ''' others; the tax is the item's.
    ''' </summary>
    Private Sub cbosubcat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosubcat.SelectedIndexChanged
        Dim da As New SqlDataAdapter("SELECT up, Sp, Tax FROM ITEMMASTER WHERE status = 0 AND company = @company AND item = @item AND subcategory = @subcat", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cboitem.Text.Trim
        da.SelectCommand.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = cbosubcat.Text.Trim
        Dim dt As DataTable = FillTable(da)
        If dt.Rows.Count > 0 Then
            txtrate.Text = Val(dt.Rows(0)(IIf(TrnType = "PUR", 0, 1)).ToString)
            txttax.Text = Val(dt.Rows(0)(2).ToString)
        End If
        txtqty.Focus()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If cboitem.Text.Trim = "" Then
            MsgBox("Please select the item", MsgBoxStyle.Information)
            cboitem.Focus()
            Exit Sub
        End If
        If Val(txtqty.Text) <= 0 Then
            MsgBox("Please enter the quantity", MsgBoxStyle.Information)
            txtqty.Focus()
            Exit Sub
        End If
        dgv.Rows.Add(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, Val(txtqty.Text), Val(txtrate.Text), Val(txttax.Text), Format(Val(txtqty.Text) * Val(txtrate.Text), "0.00"))
        txttotal.Text = Format(SumColumn(dgv, "colamount"), "0.00")
        txtqty.Text = ""
        txtrate.Text = ""
        txttax.Text = ""
        cboitem.Focus()
    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse dgv.Columns(e.ColumnIndex).Name <> "colremove" Then Exit Sub
        dgv.Rows.RemoveAt(e.RowIndex)
        txttotal.Text = Format(SumColumn(dgv, "colamount"), "0.00")
    End Sub

    ''' <summary>
    ''' The advance paid with the order; only the manufacturing order takes one.
    ''' </summary>
    Protected Overridable Function Advance() As Double
        Return 0
    End Function

    Protected Overridable Sub ShowAdvance(ByVal value As Double)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If cmbDist.Text.Trim = "" Then
            MsgBox("Please enter the " & lblParty.Text.Replace(":", "").Trim.ToLower, MsgBoxStyle.Information)
            cmbDist.Focus()
            Exit Sub
        End If
        If dgv.Rows.Count = 0 Then
            MsgBox("Please add the items", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim pno As String
        Try
            pno = SaveOrder()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        MsgBox("Order " & pno & " saved", MsgBoxStyle.Information)
        ClearOrder()
        lblpno.Text = pno
    End Sub

    ''' <summary>
    ''' Saves the order on screen in one transaction and returns its number. An order opened from
    ''' the list is replaced under its own number.
    ''' </summary>
    Public Function SaveOrder() As String
        Dim pno As String = IIf(loaded = "", NextOrderNo(), loaded)
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            If loaded <> "" Then DeleteOrder(pno, con1, trans)
            Dim cmd As New SqlCommand("INSERT INTO PURCH_ORDER_HEADER (pno, distributor, narration, typ, advance, pdate, status) VALUES (@pno, @distributor, @narration, @typ, @advance, @pdate, 0)", con1, trans)
            cmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = pno
            cmd.Parameters.Add("@distributor", SqlDbType.VarChar, 500).Value = cmbDist.Text.Trim.ToUpper
            cmd.Parameters.Add("@narration", SqlDbType.VarChar, 500).Value = txtnarration.Text.Trim
            cmd.Parameters.Add("@typ", SqlDbType.VarChar, 500).Value = TrnType
            cmd.Parameters.Add("@advance", SqlDbType.Money).Value = Advance()
            cmd.Parameters.Add("@pdate", SqlDbType.DateTime).Value = dtp.Value.Date
            cmd.ExecuteNonQuery()
            For Each r As DataGridViewRow In dgv.Rows
                Dim cmdd As New SqlCommand("INSERT INTO PURCH_ORDER_DETAILS (company, itemname, subcategory, qty, rate, taxper, pno, sale_qty) VALUES (@company, @itemname, @subcategory, @qty, @rate, @taxper, @pno, 0)", con1, trans)
                cmdd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = r.Cells("colcompany").Value
                cmdd.Parameters.Add("@itemname", SqlDbType.VarChar, 500).Value = r.Cells("colitem").Value
                cmdd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = r.Cells("colsubcat").Value
                cmdd.Parameters.Add("@qty", SqlDbType.Float).Value = Val(Convert.ToString(r.Cells("colqty").Value))
                cmdd.Parameters.Add("@rate", SqlDbType.Money).Value = Val(Convert.ToString(r.Cells("colrate").Value))
                cmdd.Parameters.Add("@taxper", SqlDbType.Float).Value = Val(Convert.ToString(r.Cells("coltaxper").Value))
                cmdd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = pno
                cmdd.ExecuteNonQuery()
            Next
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            con1.Close()
            Throw
        End Try
        con1.Close()
        Return pno
    End Function

    Private Sub DeleteOrder(ByVal pno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction)
        Dim cmd As New SqlCommand("DELETE FROM PURCH_ORDER_DETAILS WHERE pno = @pno", con1, trans)
        cmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = pno
        cmd.ExecuteNonQuery()
        cmd = New SqlCommand("DELETE FROM PURCH_ORDER_HEADER WHERE pno = @pno", con1, trans)
        cmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = pno
        cmd.ExecuteNonQuery()
    End Sub

    Protected Overridable Sub ClearOrder()
        loaded = ""
        lblpno.Text = NextOrderNo()
        cmbDist.Text = ""
        txtnarration.Text = ""
        dgv.Rows.Clear()
        txttotal.Text = ""
        dtp.Value = Now
        LoadOrders()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearOrder()
    End Sub

    ''' <summary>
    ''' The open orders of this type whose party contains the text of txtName, newest first.
    ''' </summary>
    Private Sub LoadOrders()
        Dim da As New SqlDataAdapter("SELECT pno, pdate, distributor FROM PURCH_ORDER_HEADER WHERE typ = @typ AND status = 0 AND distributor LIKE @name ORDER BY id DESC", con.dupcon)
        da.SelectCommand.Parameters.Add("@typ", SqlDbType.VarChar, 500).Value = TrnType
        da.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = "%" & txtName.Text.Trim & "%"
        ShowRows(dgvorders, FillTable(da))
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        LoadOrders()
    End Sub

    Private Sub dgvorders_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvorders.CellContentClick
        If e.RowIndex < 0 OrElse dgvorders.Columns(e.ColumnIndex).Name <> "colopen" Then Exit Sub
        OpenOrder(Convert.ToString(dgvorders.Rows(e.RowIndex).Cells("colpno").Value))
    End Sub

    Public Sub OpenOrder(ByVal pno As String)
        Dim da As New SqlDataAdapter("SELECT distributor, narration, pdate, advance FROM PURCH_ORDER_HEADER WHERE pno = @pno", con.dupcon)
        da.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = pno
        Dim dt As DataTable = FillTable(da)
        If dt.Rows.Count = 0 Then Exit Sub
        loaded = pno
        lblpno.Text = pno
        cmbDist.Text = dt.Rows(0)("distributor").ToString
        txtnarration.Text = dt.Rows(0)("narration").ToString
        dtp.Value = dt.Rows(0)("pdate")
        ShowAdvance(Val(dt.Rows(0)("advance").ToString))
        Dim dad As New SqlDataAdapter("SELECT company, itemname, subcategory, qty, rate, taxper, qty * rate FROM PURCH_ORDER_DETAILS WHERE pno = @pno", con.dupcon)
        dad.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = pno
        ShowRows(dgv, FillTable(dad))
        txttotal.Text = Format(SumColumn(dgv, "colamount"), "0.00")
    End Sub

    ''' <summary>
    ''' The order opened, else the one selected in the list.
    ''' </summary>
    Private Function SelectedOrder() As String
        If loaded <> "" Then Return loaded
        If dgvorders.CurrentRow Is Nothing Then Return ""
        Return Convert.ToString(dgvorders.CurrentRow.Cells("colpno").Value)
    End Function

    Private Sub btnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcess.Click
        Dim pno As String = SelectedOrder()
        If pno = "" Then
            MsgBox("Please select an order", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        ost.updatePurchaeStatus(pno, con1, trans)
        trans.Commit()
        con1.Close()
        MsgBox("Order " & pno & " processed", MsgBoxStyle.Information)
        ClearOrder()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Dim pno As String = SelectedOrder()
        If pno = "" Then
            MsgBox("Please select an order", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim cmd As New SqlCommand("SELECT ISNULL(SUM(sale_qty), 0) FROM PURCH_ORDER_DETAILS WHERE pno = @pno", con.dupcon)
        cmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = pno
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim billed As Double = Val(cmd.ExecuteScalar.ToString)
        con.dupcon.Close()
        If billed > 0 Then
            MsgBox("Items of this order have been billed; it cannot be cancelled", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Cancel order " & pno & "?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        DeleteOrder(pno, con1, trans)
        trans.Commit()
        con1.Close()
        ClearOrder()
    End Sub

    ''' <summary>
    ''' Form8Printing shows the saved order named by OrderNo when flag is set.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim pno As String = SelectedOrder()
        If pno = "" Then pno = lblpno.Text
        Dim prn As New Form8Printing
        prn.flag = True
        prn.OrderNo = pno
        prn.Show()
    End Sub
End Class
