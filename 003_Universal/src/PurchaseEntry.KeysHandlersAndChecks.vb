Imports System.Data.SqlClient

''' <summary>
''' The purchase entry's handlers and look-ups that its other pieces call or its designer shows
''' but no piece held: the form's keys, the item and bank fields' Enter/Escape moves, the batch
''' and price fields, the new-item and normal-print buttons, and the checks behind Modify.
''' </summary>
Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form

    Private Sub PurchaseEntry_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Suppliers entered in another window since the last visit are offered too.
        autocompletedealerduplicate()
    End Sub

    Private Sub PurchaseEntry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.S AndAlso btnPurchase.Enabled Then
            btnPurchase.PerformClick()
        ElseIf e.KeyCode = Keys.F5 Then
            btnrefresh.PerformClick()
        End If
    End Sub

    Private Sub txtDistributer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDistributer.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtcust.Focus()
        End If
    End Sub

    Private Sub txttin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txttin.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtgst.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            dtppDate.Focus()
        End If
    End Sub

    Private Sub txtbcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtbcode.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtQty.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            If ComboBoxEx1.Visible Then ComboBoxEx1.Focus() Else cbosubcat.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A batch already in stock brings its selling prices, MRP and expiry along, so a repeat
    ''' purchase of the batch keeps them unless they are typed over.
    ''' </summary>
    Private Sub txtbcode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbcode.Leave
        Dim dt As DataTable = item.getdetails(txtbcode.Text.Trim, txtbcode.Text.Trim + "OP", txtitemcode.Text.Trim)
        If dt.Rows.Count > 0 Then
            txtsp.Text = Val(dt.Rows(0)(1) & "")
            txtmrp.Text = Val(dt.Rows(0)(3) & "")
            txtwsp.Text = Val(dt.Rows(0)(4) & "")
            If Not IsDBNull(dt.Rows(0)(5)) Then dtexpiry.Value = dt.Rows(0)(5)
        End If
    End Sub

    Private Sub txtdisper_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtdisper.KeyDown
        If e.KeyCode = Keys.Enter Then
            IIf(txttaxvalue.Visible, txttaxvalue.Focus(), txtcgst.Focus())
        End If
        If e.KeyCode = Keys.Escape Then
            txtup.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The discounted unit price (a percent or an amount, as lbldiscount says) and the landing cost
    ''' follow the discount.
    ''' </summary>
    Private Sub txtdisper_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdisper.Leave
        If lbldiscount.Text = "Dis%" Then
            lbldis.Text = Val(txtup.Text.Trim) - Val(txtup.Text.Trim) * Val(txtdisper.Text.Trim) / 100
        Else
            lbldis.Text = Val(txtup.Text.Trim) - Val(txtdisper.Text.Trim) / IIf(Val(txtQty.Text) = 0, 1, Val(txtQty.Text))
        End If
        fetchlandingcost()
    End Sub

    Private Sub txtwsp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtwsp.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtsp.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txttaxvalue.Focus()
        End If
    End Sub

    Private Sub txtwsp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtwsp.Leave, txtwsp.TextChanged
        wspleave()
    End Sub

    Private Sub txtsp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsp.Leave, txtsp.TextChanged
        spleave()
    End Sub

    Private Sub cbobank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbobank.KeyDown
        If e.KeyCode = Keys.Enter Then
            cbobranch.Focus()
        End If
    End Sub

    Private Sub cbobranch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbobranch.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboaccno.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            cbobank.Focus()
        End If
    End Sub

    Private Sub cboaccno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboaccno.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtcno.Enabled Then txtcno.Focus() Else txtcamt.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            cbobranch.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A new item is added through the quick item form and is then offered in the item list.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        QuickAddItem.ShowDialog()
        loadcompanyduplicate()
        ComboBoxEx1.DataSource = op.loadCompanyItemSubCat("")
        If ComboBoxEx1.Visible Then ComboBoxEx1.Focus() Else cbocompany.Focus()
    End Sub

    ''' <summary>
    ''' Prints the bill on the normal purchase bill layout whatever the 8E paper width is set to.
    ''' </summary>
    Private Sub btnNormalPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNormalPrint.Click
        If dgv.Rows.Count - 1 = 0 Then
            MsgBox("Try again")
            txtInvoiceNo.Focus()
            Exit Sub
        End If
        fillallbillmaster(dgv, lblPNo.Text, txtDistributer.Text, txttin.Text, dtppDate.Value, txttax.Text, txtcess.Text, txtnetvalue.Text, txtTAmt.Text, txtdis.Text, txtPlace.Text)
        report8eprint_withsize8()
    End Sub

    ''' <summary>
    ''' With fast barcode on, the next item is taken by its barcode: the item it belongs to is picked
    ''' in the item list.
    ''' </summary>
    Sub openBarcodeEntry()
        Dim code As String = InputBox("Scan the barcode of the next item", "Fast Barcode").Trim
        If code = "" Then Exit Sub
        Dim i As Integer = ComboBoxEx1.FindStringExact(itembybarcode(code))
        If i < 0 Then
            MsgBox("Item does not exist for this barcode", MsgBoxStyle.Exclamation, "Barcode Mismatch")
        Else
            ComboBoxEx1.SelectedIndex = i
        End If
    End Sub

    ''' <summary>
    ''' The MRP of the item on its last purchase.
    ''' </summary>
    Public Function fetchmrp1FromPurchaseDetails() As Double
        Dim cmd As New SqlCommand("Select max(mrp1) from purchasedetails where clientid=@itemcode and " & _
                                  "((CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int)=(select MAX(CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int)) from Purchasedetails where clientid=@itemcode  and status=0))) ", con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = txtitemcode.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim o As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        Return IIf(o Is Nothing OrElse IsDBNull(o), 0, o)
    End Function

    ''' <summary>
    ''' True when a batch this purchase brought in has since gone out on a stock transfer, which
    ''' Modify then may not change.
    ''' </summary>
    Function IsExistInStockTransfer() As Boolean
        Dim cmd As New SqlCommand("select count(*) from STOCKTRANSFERDETAILS t inner join PURCHASEDETAILS d on t.itemcode=d.clientid and t.bcode=d.bcode where d.PurchaseNo=@pno and d.status=0 and t.status=0", con.dupcon)
        cmd.Parameters.Add("@pno", SqlDbType.VarChar, 100).Value = txtsearchpno.Text.Trim.ToUpper
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim n As Integer = cmd.ExecuteScalar
        con.dupcon.Close()
        Return n > 0
    End Function
End Class
