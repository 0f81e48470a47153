' Supports a purchase-return form. It sets the number of decimal places, checks an order number
' against open purchase orders and calculates the cess amounts. It also holds the SQL helpers that
' reduce stock, reduce order sale quantities and flag the purchase as returned. The format string
' FormatStr and the decimal count decNo are form-wide state set here and used by the cess
' formatting. Several queries key on the purchase number in lblPNo. Helpers that write data take
' the caller's connection and transaction so their updates commit or roll back together. Read-only
' lookups use the shared con.dupcon or con.sqlcon instead.
Imports System.Data.SqlClient

Partial Public Class PurchaseEntryReturn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when focus leaves the decimals box. The combo text decides the final FormatStr and
    ''' decNo: "1" to "5" give that many decimal places, and any other text, including empty, gives
    ''' two.
    ''' </summary>
    Private Sub cmbDecimals_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDecimals.Leave
        Dim dt As New DataTable
        dt = op.selecttype(com.fetch_company())
        ' Column 22 of the first company settings row is compared case-insensitively with "NO".
        ' This throws if no company row is returned.
        decNo = IIf(UCase(dt.Rows(0)(22)) = "NO", 2, 4)
        FormatStr = IIf(UCase(dt.Rows(0)(22)) = "NO", FormatStr, FormatStr)

        If cmbDecimals.Text = "1" Then
            FormatStr = "0.0"
            decNo = 1
        ElseIf cmbDecimals.Text = "2" Then
            FormatStr = "0.00"
            decNo = 2
        ElseIf cmbDecimals.Text = "3" Then
            FormatStr = "0.000"
            decNo = 3
        ElseIf cmbDecimals.Text = "4" Then
            FormatStr = "0.0000"
            decNo = 4
        ElseIf cmbDecimals.Text = "5" Then
            FormatStr = "0.00000"
            decNo = 5
        Else
            FormatStr = "0.00"
            decNo = 2
        End If

        ' The box is disabled once it has been left, so the precision can't be changed again
        ' through it afterwards.
        cmbDecimals.Enabled = False
    End Sub

    Private Sub cmbDecimals_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDecimals.SelectedIndexChanged

    End Sub

    Private Sub txtbcode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbcode.TextChanged

    End Sub

    Private Sub txttin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttin.TextChanged

    End Sub

    ''' <summary>
    ''' Enter with a non-blank order number validates it. A lookup error is shown and stops here,
    ''' leaving the text as typed. An unknown number clears the box for retyping. A known one moves
    ''' on to the invoice number.
    ''' </summary>
    Private Sub txtOrderNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOrderNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtOrderNo.Text.Trim <> "" Then
                Dim exists As Boolean
                Try
                    exists = IsPorderExist()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Exit Sub
                End Try
                If exists = False Then
                    MsgBox("Order Number does not exist", MsgBoxStyle.Information)
                    Me.txtOrderNo.Clear()
                    Me.txtOrderNo.Focus()
                Else

                    txtInvoiceNo.Focus()

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaving the order box always sends focus to the invoice number, even right after a failed
    ''' check has focused the order box again.
    ''' </summary>
    Private Sub txtOrderNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOrderNo.Leave
        txtInvoiceNo.Focus()
    End Sub


    Private Sub txtOrderNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOrderNo.TextChanged

    End Sub

    Private Sub txtfyear_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtfyear.TextChanged

    End Sub

    Private Sub txtDistributer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDistributer.TextChanged

    End Sub

    ''' <summary>
    ''' Returns True only when an open order (status 0) with this number has a non-null distributor.
    ''' That distributor is then copied in and locked. A matching row with a null distributor gives
    ''' False without touching the boxes. The number is trimmed and upper-cased before the lookup.
    ''' </summary>
    Private Function IsPorderExist() As Boolean
        Try
            Dim da As SqlDataAdapter
            Dim dt As New DataTable
            da = New SqlDataAdapter("select distributor from purch_order_header where status=0 and pno=@pno ", con.dupcon)
            da.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = Me.txtOrderNo.Text.Trim.ToUpper
            da.Fill(dt)
            If dt.Rows.Count > 0 Then
                If Not IsDBNull(dt.Rows(0)(0)) Then
                    IsPorderExist = True
                    Me.txtDistributer.Text = dt.Rows(0)(0)
                    txtDistributer.Enabled = False
                End If
            Else
                ' With no matching order, the distributor is emptied and unlocked, and the order
                ' box is reset. The caller then resets it again and shows its message.
                txtDistributer.Text = ""
                txtDistributer.Enabled = True
                txtOrderNo.Clear()
                txtOrderNo.Focus()
            End If
        Catch ex As Exception
            ' Any lookup error leaves the distributor box open for typing and is passed to the caller.
            txtDistributer.Text = ""
            txtDistributer.Enabled = True
            Throw
        End Try
    End Function



    Private Sub txtrack_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtrack.TextChanged

    End Sub


    Private Sub txtup_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtup.LostFocus
        If Val(txtup.Text.Trim) = 0 Or txtup.Text.Trim = "" Then

        Else

        End If

    End Sub


    ''' <summary>
    ''' Escape steps back to the education cess percent. Enter moves forward to the freight box.
    ''' </summary>
    Private Sub txtHcessPer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHcessPer.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.txtECessPer.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            txtfright.Focus()
        End If
    End Sub
    Private Sub txtHcessPer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHcessPer.TextChanged
        ' The higher cess is taken on the education cess amount, not on the tax. For example,
        ' Ecess 20 at 1% gives 0.20 with "0.00". Val reads blank or non-numeric text as 0.
        txtHcess.Text = Format(Val(txtEcess.Text) * Val(txtHcessPer.Text) / 100, FormatStr)
        Call changes()
    End Sub
    Private Sub txtECessPer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtECessPer.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtHcessPer.Focus()
        End If
    End Sub

    Private Sub txtECessPer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtECessPer.TextChanged
        ' The education cess is taken on the tax amount. For example, tax 1000 at 2% gives 20.00.
        ' The txtEcess TextChanged handler is empty, so a new Ecess value reaches txtHcess only
        ' when txtHcessPer's text changes.
        txtEcess.Text = Format(Val(txttax.Text) * Val(txtECessPer.Text) / 100, FormatStr)
        Call changes()
    End Sub

    Private Sub txtdisper_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdisper.TextChanged
        ' A discount percent edit runs the unit price TextChanged handler with the same arguments.
        txtup_TextChanged(sender, e)
    End Sub

    Private Sub txtEcess_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEcess.TextChanged

    End Sub

    ''' <summary>
    ''' For each line of this order's active purchases, subtracts that line's quantity from the
    ''' order line's sale_qty. The match is on order number, company, item name and subcategory,
    ''' inside the caller's transaction. For example, sale_qty 10 minus a purchased quantity of 4
    ''' leaves 6. The lines are read first on con.dupcon, outside the transaction.
    ''' </summary>
    Private Sub LessSaleQtyfromOrder(ByVal OrderNo As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction)
        Dim dtab1 As New DataTable
        Dim dcmd As SqlCommand
        dtab1 = ModifyItemsFromSalesDetails(OrderNo)
        For i As Integer = 0 To dtab1.Rows.Count - 1
            dcmd = New SqlCommand("update purch_order_details set sale_qty=sale_qty-@saleqty where pno=@pno and company=@compnay and Itemname=@item and subcategory=@subcategory ", con1, trans)
            dcmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = OrderNo
            ' Columns 0 to 3 depend on the SELECT order in ModifyItemsFromSalesDetails: company,
            ' item, subcategory, quantity.
            dcmd.Parameters.Add("@compnay", SqlDbType.VarChar, 500).Value = dtab1.Rows(i)(0)
            dcmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dtab1.Rows(i)(1)
            dcmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dtab1.Rows(i)(2)
            dcmd.Parameters.Add("@saleqty", SqlDbType.Float).Value = dtab1.Rows(i)(3)
            Dim i1 As Integer = dcmd.ExecuteNonQuery
        Next
    End Sub

    Private Function ModifyItemsFromSalesDetails(ByVal OrderNo As String) As DataTable
        Dim dtab As New DataTable
        ' Joins purchase headers to their active detail lines (status 0) for purchases raised
        ' against the given order number. An order with no purchases gives an empty table, so no
        ' updates run.
        Dim da As New SqlDataAdapter("SELECT d.company, d.Item, d.subcategory, d.Quantity FROM purchaseMASTER AS h INNER JOIN purchaseDETAILS AS d ON h.purchaseNo = d.purchaseNo where d.status=0 and h.orderno=@orderno", con.dupcon)
        da.SelectCommand.Parameters.Add("@orderno", SqlDbType.VarChar, 500).Value = OrderNo
        da.Fill(dtab)
        ModifyItemsFromSalesDetails = dtab
    End Function

    Private Sub txtcust_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcust.Leave
        txtInvoiceNo.Focus()
    End Sub
    ''' <summary>
    ''' True when the purchase in lblPNo has an active line with this batch code and item code. The
    ''' category, company, item and subcategory values are bound but play no part in the WHERE
    ''' clause. The command runs on con.dupcon as it is, with no open call here.
    ''' </summary>
    Private Function ItemExistInPurchase(ByVal Category As String, ByVal Company As String, ByVal Item As String, ByVal SubCat As String, ByVal Bcode As String, ByVal itemcode As String) As Boolean
        ItemExistInPurchase = False
        Dim dcmd As New SqlCommand("SELECT category, company, item, subcategory, bcode FROM PURCHASEDETAILS WHERE  (status = 0) AND (PurchaseNo = @pno) AND (bcode = @bcode) and clientid=@itemcode", con.dupcon)
        dcmd.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = Category
        dcmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = Company
        dcmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = Item
        dcmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = SubCat
        dcmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = Bcode
        dcmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = Me.lblPNo.Text.Trim
        dcmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        Dim dr As SqlDataReader = dcmd.ExecuteReader
        If dr.HasRows Then
            ItemExistInPurchase = True
        End If
        dr.Close()
        ItemExistInPurchase = ItemExistInPurchase
    End Function

    ''' <summary>
    ''' Subtracts qty from the active stock row matched by item code, rack and batch code, inside
    ''' the caller's transaction. It returns the rows affected. No matching row gives 0, and no
    ''' stock row is created.
    ''' </summary>
    Function updatestockduplicate(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal s_price As Double, ByVal p_price As Double, ByVal ventor As String, ByVal bcode As String, ByVal fyear As String, ByVal w_s_price As Double, ByVal subcategory As String, ByVal expdate As Date, ByVal PRate As Double, ByVal itemcode As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim upstr = "update stockreport set qty=qty-@qty where itemcode=@itemcode and rack=@rack and status=0 and batchcode=@batchcode"
        Dim dcmd As New SqlCommand(upstr, con1, trans)
        dcmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = qty
        dcmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        dcmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        dcmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        dcmd.Parameters.Add("@s_price", SqlDbType.Money, 100).Value = s_price
        dcmd.Parameters.Add("@w_s_price", SqlDbType.Money, 100).Value = w_s_price
        dcmd.Parameters.Add("@p_price", SqlDbType.Money, 100).Value = p_price
        dcmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300).Value = bcode
        dcmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 300).Value = subcategory
        dcmd.Parameters.Add("@ventor", SqlDbType.VarChar, 300).Value = ventor
        dcmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        dcmd.Parameters.Add("@ExpiryDate", SqlDbType.DateTime).Value = expdate
        dcmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        Dim h = dcmd.ExecuteNonQuery
        Return h
    End Function

    ''' <summary>
    ''' Flags the purchase in lblPNo as returned within the caller's transaction. It returns the
    ''' number of purchasemaster rows changed.
    ''' </summary>
    Private Function UpdateReturnStatus(ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer

        Dim dcmd As New SqlCommand("update purchasemaster set return_status=1 where purchaseno=@pno", con1, trans)
        dcmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = Me.lblPNo.Text.Trim
        Dim i = dcmd.ExecuteNonQuery
        Return i
    End Function

    ''' <summary>
    ''' Reads the quantity of the active line in purchase lblPNo with this rack, batch code and item
    ''' code. If several rows match, the last one read wins. With none, 0 is returned. The shared
    ''' con.sqlcon is opened if needed and is always closed afterwards, even if it was already open
    ''' before the call.
    ''' </summary>
    Function getmaximumqtyFromPurchase(ByVal company As String, ByVal item As String, ByVal rack As String, ByVal batchcode As String, ByVal subcategory As String, ByVal itemcode As String) As Double
        Try
            Dim newqty As Double
            Dim dcmd As New SqlCommand("select quantity from purchasedetails where   rack=@rack and status=0 and bcode=@batchcode and clientid=@itemcode and purchaseno=@pno", con.sqlcon)
            dcmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
            dcmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
            dcmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
            dcmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = batchcode
            dcmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = subcategory
            dcmd.Parameters.Add("@pno", SqlDbType.VarChar, 100).Value = Me.lblPNo.Text.Trim
            dcmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
            If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
            Dim dr As SqlDataReader = Nothing
            Try
                dr = dcmd.ExecuteReader
                While dr.Read
                    newqty = dr(0)
                End While
            Catch ex As InvalidCastException
                ' A null quantity makes the cast fail. The user is told, and the value read so far
                ' (0 if nothing was read) is still returned.
                MsgBox("No such item", MsgBoxStyle.Information, "No item")
            Finally
                If dr IsNot Nothing Then dr.Close()
                con.sqlcon.Close()
            End Try

            Return newqty
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' The search list is only shown temporarily. It hides when it loses focus or once a choice has
    ''' been loaded.
    ''' </summary>
    Private Sub cmbSearch_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSearch.LostFocus
        cmbSearch.Visible = False
    End Sub

    Private Sub cmbSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSearch.SelectedIndexChanged
        ' Loads the entry whose number was picked, using the trimmed text of the selection.
        Call ShowEntry(cmbSearch.Text.Trim)
        cmbSearch.Visible = False
    End Sub


End Class
