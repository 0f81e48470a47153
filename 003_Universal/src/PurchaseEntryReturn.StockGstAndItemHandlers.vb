' Handles part of a purchase-return (debit note) form: database helpers plus keyboard and
' selection handlers. Three helpers write inside a caller's transaction: one adds quantity to a
' matching stockreport row, one rewrites a debitnote_header row, and one logs an activity row.
' fetchdata and fetchitemcode read lookups through con.dupcon, outside any transaction. Key
' handlers move focus between fields on Enter (forward) and Escape (back). Picking a state fills
' its state code and switches the tax boxes between the intra-state (SGST) and inter-state (IGST)
' layout. Picking an item splits the combo text into item, subcategory and company and looks up
' the item code.
Imports System.Data.SqlClient

Partial Public Class PurchaseEntryReturn
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds qty to the stockreport row whose item, company, rack, batch code and subcategory all
    ''' match and whose status is 0. A negative qty lowers stock. No row is inserted, so stock with
    ''' no matching row is left unchanged.
    ''' </summary>
    Public Function stockupdate2DUPLICATE_purchase(ByVal company As String, ByVal item As String, ByVal qty As Integer, _
                                    ByVal rack As String, ByVal bcode As String, ByVal subcategory As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim update As New SqlCommand("update stockreport set qty=(qty+@qty) where item=@ITEM and company=@company and rack=@rack and status=0 and batchcode=@batchcode and subcategory=@subcategory", con1, trans)
        Dim rtn As Integer
        Dim itemsrch As SqlParameter = update.Parameters.Add("@item", SqlDbType.VarChar, 300)
        itemsrch.Value = item
        Dim companysrch As SqlParameter = update.Parameters.Add("@company", SqlDbType.VarChar, 300)
        companysrch.Value = company
        Dim racksrch As SqlParameter = update.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        racksrch.Value = rack
        Dim qtysrch As SqlParameter = update.Parameters.Add("@qty", SqlDbType.Int, 300)
        qtysrch.Value = qty
        Dim batchcodesrch As SqlParameter = update.Parameters.Add("@batchcode", SqlDbType.VarChar, 300)
        batchcodesrch.Value = bcode
        Dim subcats As SqlParameter = update.Parameters.Add("@subcategory", SqlDbType.VarChar, 300)
        subcats.Value = subcategory
        ' Returns the number of rows updated. A result of 0 means no matching active row was
        ' found; more than 1 means duplicate stock rows were all changed.
        rtn = update.ExecuteNonQuery
        Return rtn
    End Function

    ''' <summary>
    ''' Overwrites every editable column of the active (status=0) debit note header with the given
    ''' purchaseno, including GST, state and state code. purchaseno is only the key and is never
    ''' changed. Returns the affected row count boxed as Object; it is 0 when the note is missing or
    ''' inactive.
    ''' </summary>
    Public Function modifypurchasemasterduplicate(ByVal purchaseno As String, ByVal invoiceno As String, _
                                           ByVal DOP As Date, ByVal Dealer As String, ByVal Place As String, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal netvalue As Double, ByVal taxamt As Double, ByVal cess As Double, ByVal ActualAmt As Double, ByVal PaidAmt As Double, ByVal BalAmt As Double, ByVal oldbalance As Double, ByVal chdate As Date, ByVal remarks As String, ByVal checkstate As Integer, ByVal bankname As String, ByVal fright As Double, ByVal discount As Double, ByVal branch As String, ByVal accno As String, ByVal tin As String, ByVal cust As String, ByVal roundoff As Double, ByVal ed_cess As Double, ByVal ed_cessper As Double, ByVal Hed_cess As Double, ByVal hed_cessper As Double, ByVal gst As String, ByVal state As String, ByVal stcode As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Object
        Dim edit As String = "update debitnote_header set invoiceno=@invoiceno, DOP=@DOP, Dealer=@Dealer, Place=@Place, mode=@mode, cno=@cno, camt=@camt, netvalue=@netvalue, taxamt=@taxamt, cess=@cess, ActualAmt=@ActualAmt, PaidAmt=@PaidAmt, BalAmt=@BalAmt,oldbalance=@oldbalance,chdate=@chdate,remarks=@remarks,checkstate=@checkstate,bankname=@bankname,fright=@fright,discount=@discount,branch=@branch,accno=@accno,tin=@tin,clientname=@clientname,roundoff=@roundoff, ed_cess=@ed_cess , ed_cessper=@ed_cessper, hed_cessper=@hed_cessper,hed_cess=@hed_cess ,cu_gst=@cu_gst, cu_state=@cu_state, cu_st_code=@cu_st_code where purchaseno=@purchaseno and status=0"
        Dim cmd As SqlCommand = New SqlCommand(edit, con1, trans)
        cmd.Parameters.Add("@purchaseno", SqlDbType.VarChar, 100).Value = purchaseno
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
        cmd.Parameters.Add("@DOP", SqlDbType.DateTime, 100).Value = DOP
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate 'give old cheque pass date which is entered
        cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 100).Value = Dealer
        cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 100).Value = remarks
        cmd.Parameters.Add("@clientname", SqlDbType.VarChar, 100).Value = cust
        cmd.Parameters.Add("@Place", SqlDbType.VarChar, 3000).Value = Place
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = mode
        cmd.Parameters.Add("@cno", SqlDbType.VarChar, 100).Value = cno
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@netvalue", SqlDbType.Money, 100).Value = netvalue
        cmd.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = taxamt
        cmd.Parameters.Add("@cess", SqlDbType.Money, 100).Value = cess
        cmd.Parameters.Add("@ActualAmt", SqlDbType.Money, 100).Value = ActualAmt
        cmd.Parameters.Add("@PaidAmt", SqlDbType.Money, 100).Value = PaidAmt
        cmd.Parameters.Add("@BalAmt", SqlDbType.Money, 100).Value = BalAmt
        cmd.Parameters.Add("@oldbalance", SqlDbType.Money, 100).Value = oldbalance
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 200).Value = bankname
        cmd.Parameters.Add("@fright", SqlDbType.Money, 100).Value = fright
        cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = discount
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 300).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 200).Value = accno
        cmd.Parameters.Add("@tin", SqlDbType.VarChar, 500).Value = tin
        ' Round-off and the cess amounts and percentages go in as Float, while the other amounts
        ' use Money.
        cmd.Parameters.Add("@roundoff", SqlDbType.Float).Value = roundoff
        cmd.Parameters.Add("@ed_cess", SqlDbType.Float).Value = ed_cess
        cmd.Parameters.Add("@hed_cess", SqlDbType.Float).Value = Hed_cess
        cmd.Parameters.Add("@ed_cessper", SqlDbType.Float).Value = ed_cessper
        cmd.Parameters.Add("@hed_cessper", SqlDbType.Float).Value = hed_cessper
        cmd.Parameters.Add("@cu_gst", SqlDbType.VarChar, 50).Value = gst
        cmd.Parameters.Add("@cu_state", SqlDbType.VarChar, 50).Value = state
        cmd.Parameters.Add("@cu_st_code", SqlDbType.VarChar, 50).Value = stcode
        Dim resi As Object = cmd.ExecuteNonQuery
        Return resi
    End Function

    ''' <summary>
    ''' Recomputes the duplicate balance as old balance minus paid amount. Val treats blank or
    ''' non-numeric text as 0. For example, old balance 1500 and paid 400 give 1100, formatted with
    ''' FormatStr. Setting Text raises this event again, but the second pass produces the same
    ''' string and the control does not re-raise for an unchanged value.
    ''' </summary>
    Private Sub txtDupBal_TextChanged(sender As Object, e As EventArgs) Handles txtDupBal.TextChanged
        txtDupBal.Text = Format(Val(txtoldbalance.Text) - Val(txtPAmt.Text), FormatStr)
    End Sub

    ''' <summary>
    ''' Any change to the balance amount box refreshes the duplicate balance through the same
    ''' calculation.
    ''' </summary>
    Private Sub txtBAmt_TextChanged(sender As Object, e As EventArgs) Handles txtBAmt.TextChanged
        txtDupBal_TextChanged(sender, e)
    End Sub


    ''' <summary>
    ''' Enter moves forward to the SGST box; Escape returns to the discount percent box.
    ''' </summary>
    Private Sub txtcgst_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtcgst.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtsgst.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtdisper.Focus()
        End If
    End Sub

    Private Sub txtcgst_TextChanged(sender As Object, e As EventArgs) Handles txtcgst.TextChanged

    End Sub

    ''' <summary>
    ''' Enter leads to the selling-price box when the first type is chosen, otherwise to the
    ''' wholesale percent box.
    ''' </summary>
    Private Sub txtsgst_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsgst.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboType.SelectedIndex = 0 Then
                txtsp.Focus()
            Else
                txtwsper.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            txtcgst.Focus()
        End If
    End Sub

    Private Sub txtsgst_TextChanged(sender As Object, e As EventArgs) Handles txtsgst.TextChanged

    End Sub

    Private Sub txtRemarks_TextChanged(sender As Object, e As EventArgs) Handles txtRemarks.TextChanged

    End Sub

    ''' <summary>
    ''' Enter moves from the GST number to the state combo so the state is picked next; Escape goes
    ''' back to remarks.
    ''' </summary>
    Private Sub txtgst_KeyDown(sender As Object, e As KeyEventArgs) Handles txtgst.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmbstate.Focus()

        End If
        If e.KeyCode = Keys.Escape Then
            txtRemarks.Focus()
        End If

    End Sub

    Private Sub txtgst_TextChanged(sender As Object, e As EventArgs) Handles txtgst.TextChanged

    End Sub
    ''' <summary>
    ''' Leaving the state goes to the item picker when it is shown, otherwise to the company combo.
    ''' </summary>
    Private Sub cmbstate_Leave(sender As Object, e As EventArgs) Handles cmbstate.Leave
        If ComboBoxEx1.Visible Then
            ComboBoxEx1.Focus()
        Else
            cbocompany.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Compares the company's own state with the selected one, ignoring case and surrounding
    ''' spaces. For example, "Kerala" and " kerala " count as the same state. A match enables the
    ''' CGST box and labels the other box SGST%. A mismatch disables CGST and labels it IGST%. Both
    ''' branches reset CGST to 0. Any exception clears the state code and leaves the tax boxes as
    ''' they were.
    ''' </summary>
    Private Sub cmbstate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbstate.SelectedIndexChanged
        Try
            Dim s As String
            s = ""
            s = fetchcompanystate()
            Me.txtst_code.Text = ""
            Dim dt As New DataTable
            ' An empty result or a null code leaves the state code blank, since it was cleared
            ' just above.
            dt = fetchdata(Me.cmbstate.Text.Trim)
            If dt.Rows.Count > 0 Then
                If IsDBNull(dt.Rows(0)(0)) = False Then
                    Me.txtst_code.Text = dt.Rows(0)(0)
                End If
            End If

            If s.Trim.ToUpper = Me.cmbstate.Text.Trim.ToUpper Then
                Me.txtcgst.Enabled = True


                Me.txtcgst.Text = 0
                Me.Label48.Text = "SGST%"
            Else
                Me.txtcgst.Enabled = False
                Me.txtcgst.Text = 0
                Me.Label48.Text = "IGST%"

            End If


        Catch ex As Exception
            Me.txtst_code.Text = ""

        End Try
    End Sub

    ''' <summary>
    ''' Returns all state_code rows for the exact state name. The table is empty when the name is
    ''' unknown.
    ''' </summary>
    Public Function fetchdata(ByVal state As String) As DataTable
        Dim da As SqlDataAdapter = New SqlDataAdapter("select state_code from StateMaster where state=@state", con.dupcon)
        da.SelectCommand.Parameters.Add("@state", SqlDbType.VarChar, 50).Value = state
        Dim dt As New DataTable
        da.Fill(dt)

        Return dt
    End Function
    Private Sub ComboBoxEx1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles ComboBoxEx1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtbcode.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txttin.Focus()
        End If
        ' Ctrl+F opens the purchase dialog modally. After it closes, the unit price is derived as
        ' total divided by quantity: a total of 1000 with quantity 4 gives 250. The quantity is
        ' copied, and discount, tax value and free quantity are reset to 0.
        If e.Control And e.KeyCode.ToString() = "F" Then
            txtsp.Focus()
            PurchaseDialog.ShowDialog()

            PurchaseDialog.txtTotal.Focus()
            Try

                ' A blank quantity cannot convert to a number. The exception is swallowed before
                ' any field is assigned, so nothing changes.
                txtup.Text = Val(PurchaseDialog.txtTotal.Text) / PurchaseDialog.txtQty.Text
                txtQty.Text = PurchaseDialog.txtQty.Text
                txtdisper.Text = 0
                txttaxvalue.Text = 0
                txtfree.Text = 0
            Catch ex As Exception

            End Try
        End If
        ' Ctrl+C jumps to the rb1 option; Ctrl+N opens quick item creation modally.
        If e.Control AndAlso e.KeyCode = Keys.C Then
            rb1.Focus()
        End If
        If e.Control AndAlso e.KeyCode = Keys.N Then
            QuickAddItem.ShowDialog()
            QuickAddItem.txtcompany.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Typed text never raises SelectedIndexChanged, so leaving the box re-parses whatever text is
    ''' there.
    ''' </summary>
    Private Sub ComboBoxEx1_Leave(sender As Object, e As EventArgs) Handles ComboBoxEx1.Leave
        ComboBoxEx1_SelectedIndexChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Expects text as "item,subcategory,company". For example, "Pen,Blue,Maker" sets company
    ''' Maker, item Pen and subcategory Blue. Parts are not trimmed, so "Pen, Blue" keeps a leading
    ''' space. Fewer than three parts raise an index error, which is caught and leaves every field
    ''' unchanged.
    ''' </summary>
    Private Sub ComboBoxEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEx1.SelectedIndexChanged
        Try

            Dim str1, str2, str3 As String
            Dim stringSeparators() As Char = {","c}
            Dim s() As String
            s = ComboBoxEx1.Text.Split(stringSeparators)

            str1 = s(2)
            str2 = s(0)
            str3 = s(1)
            ' The item code is fetched before the combos are filled, so the lookup uses the parsed
            ' parts directly.
            Me.txtitemcode.Text = fetchitemcode(str1, str2, str3)
            cbocompany.Text = str1
            cboitem.Text = str2
            cbosubcat.Text = str3
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns the first itemcode of an active item matching company, item and subcategory. If no
    ''' row matches or the code is null, the function reaches its end and returns Nothing.
    ''' </summary>
    Public Function fetchitemcode(company As String, item As String, subcat As String) As String
        Dim dt As New DataTable
        Dim da As SqlDataAdapter = New SqlDataAdapter("select itemcode from ITEMMASTER where company=@company and item=@item and subcategory=@subcategory and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        da.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcat
        da.Fill(dt)
        If (dt.Rows.Count > 0) Then
            If (IsDBNull(dt.Rows(0)(0)) = False) Then
                Return dt.Rows(0)(0)
            End If
        End If
    End Function


    Private Sub txtcust_TextChanged(sender As Object, e As EventArgs) Handles txtcust.TextChanged

    End Sub

    ''' <summary>
    ''' Writes one audit row. The time column receives the current date and time converted to text.
    ''' </summary>
    Public Function insertactivitydetailsWithTrans(ByVal adate As Date, ByVal atime As String, ByVal who As String, ByVal purpose As String, ByVal activity As String, ByVal code As String, ByVal amount As Double, ByVal company As String) As Integer
        Dim rtn As Integer = 0
        Dim insert As String = "INSERT INTO activity_details(adate,atime, who, purpose,activity,code,amount,company)VALUES(@adate,@atime, @who, @purpose, " & _
            "@activity,@code,@amount,@company)"

        ' Uses con1 and trans from outside this method. They must already be open and begun before
        ' the call, and this row commits or rolls back with the rest of that transaction.
        Dim cmd As SqlCommand = New SqlCommand(insert, con1, trans)


        cmd.Parameters.Add("@adate", SqlDbType.DateTime, 100).Value = adate
        cmd.Parameters.Add("@atime", SqlDbType.VarChar, 200).Value = Date.Now

        cmd.Parameters.Add("@who", SqlDbType.VarChar, 1200).Value = who
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 1300).Value = purpose

        cmd.Parameters.Add("@activity", SqlDbType.VarChar, 1400).Value = activity
        cmd.Parameters.Add("@code", SqlDbType.VarChar, 500).Value = code
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 1500).Value = company
        rtn = cmd.ExecuteNonQuery
        Return rtn
    End Function
End Class
