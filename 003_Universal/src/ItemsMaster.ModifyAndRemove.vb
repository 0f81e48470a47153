' Handles editing and removing item master records from the form's text boxes, through the shared
' item object, and logs each change with act.insertactivitydetails. Modify works in one of two
' modes, chosen by chkmodi_store: the regular tables or the "duplicate" tables. Remove chooses
' between the same two kinds of table with cb1. Both handlers first check the user's rights on
' Usr, then validate the fields in a fixed order. After a successful change they call clear() and
' ItemMaster_Load, so the form and its grid are rebuilt from the database.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Partial Public Class ItemsMaster
    Inherits System.Windows.Forms.Form

#Region "Modify"
    ''' <summary>
    ''' Saves the edited item. A rights check and field validation must pass first, then either the
    ''' regular path or the duplicate path (with financial year) runs.
    ''' </summary>
    Private Sub btnModify_Click(sender As Object, e As EventArgs) Handles btnModify.Click
        If Usr.Right_To_Mod_Mst = False Then
            MsgBox("You Have No Rights To Modify Masters", MsgBoxStyle.Information)

        Else
            Dim result, val1, val2, valr As Integer
            result = 0
            val1 = 0
            val2 = 0
            ' Only the first failing field is reported, because this is an ElseIf chain. That
            ' field is cleared (except company and subcategory) and focused, so the user fixes
            ' fields one at a time in this order.
            If txtcompany.Text.Trim = "" Then
                MsgBox("Please enter company name", MsgBoxStyle.Information, "Enter Company")
                txtcompany.Focus()

            ElseIf txtTax.Text = "" Or IsNumeric(txtTax.Text) = False Then
                MsgBox("Please enter tax details", MsgBoxStyle.Information, "Enter Tax")
                txtTax.Clear()
                txtTax.Focus()

            ElseIf txtitem.Text = "" Then
                MsgBox("Please enter item name", MsgBoxStyle.Information, "Enter Item")
                txtitem.Clear()
                txtitem.Focus()

            ElseIf txtup.Text = "" Or IsNumeric(txtup.Text) = False Then
                MsgBox("Please enter " & txtcompany.Text & "'s unit price", MsgBoxStyle.Information, "Unit Price")
                txtup.Clear()
                txtup.Focus()

            ElseIf cbosubcategory.Text.Trim = "" Then
                MsgBox("Please enter  Subcategory", MsgBoxStyle.Information, "Subcategory")
                cbosubcategory.Focus()

            ElseIf txtSPrice.Text = "" Or IsNumeric(txtSPrice.Text) = False Then
                MsgBox("Please enter " & txtcompany.Text & "'s sales price", MsgBoxStyle.Information, "Sales Price")
                txtSPrice.Clear()
                txtSPrice.Focus()

            ElseIf txtcom.Text = "" Or IsNumeric(txtcom.Text) = False Then
                MsgBox("Please enter " & txtcompany.Text & "'s commission percentage", MsgBoxStyle.Information, "Commission Percentage")
                txtcom.Clear()
                txtcom.Focus()

            ElseIf txtwcomm.Text = "" Or IsNumeric(txtwcomm.Text) = False Then
                MsgBox("Please enter " & txtcompany.Text & "'s commission percentage", MsgBoxStyle.Information, "Commission Percentage")
                txtwcomm.Clear()
                txtwcomm.Focus()

            ElseIf txtwsper.Text.Trim = "" Or IsNumeric(txtwsper.Text) = False Then
                MsgBox("Please enter  wholesale selling percentage", MsgBoxStyle.Information, "WS Percentage")
                txtwsper.Clear()
                txtwsper.Focus()

            ElseIf txtRsper.Text.Trim = "" Or IsNumeric(txtRsper.Text) = False Then
                MsgBox("Please enter RS percentage", MsgBoxStyle.Information, "Rs Percentage")
                txtRsper.Clear()
                txtRsper.Focus()

            ElseIf txtPunit.Text.Trim = "" Or IsNumeric(txtPunit.Text) = True Then
                MsgBox("Please enter  valid purcase unit", MsgBoxStyle.Information, "Purchase unit")
                txtPunit.Clear()
                txtPunit.Focus()

            ElseIf txtSunit.Text.Trim = "" Or IsNumeric(txtSunit.Text) = True Then
                MsgBox("Please enter valid sales unit", MsgBoxStyle.Information, "Sales unit")
                txtSunit.Clear()
                txtSunit.Focus()

            ElseIf txtequatingqty.Text.Trim = "" Or IsNumeric(txtequatingqty.Text) = False Then
                MsgBox("Please enter valid equating unit", MsgBoxStyle.Information, "equating unit")
                txtequatingqty.Clear()
                txtequatingqty.Focus()

            Else
                ' sp_mode is read here but passed only to modifyitemmaster on the regular path.
                ' The duplicate path never passes it on.
                If (Me.chksell_mode.Checked = True) Then
                    sp_mode = "amt"
                Else
                    sp_mode = "per"
                End If
                ' Unchecked means the regular item tables are updated. Checked means the
                ' financial-year "duplicate" tables are used instead.
                If chkmodi_store.Checked = False Then
                    Dim check As String
                    check = item.CheckduplicateNew(txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, cbocatagory.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, txtItemCode.Text.Trim.ToUpper)
                    ' The duplicate check is matched against the exact message text that
                    ' CheckduplicateNew returns. Any other return value, including a changed
                    ' wording, lets the save go ahead.
                    If check = "The item with the company is already entered !,Please enter another one" Then
                        MsgBox("Item Already entered", MsgBoxStyle.Information, "Already Entered")
                        clear()
                        txtcompany.Focus()
                        Exit Sub
                    End If
                    ' Numeric fields go through Val, so text IsNumeric accepts but Val reads
                    ' differently is stored as Val's result. Units, equating quantity and the
                    ' WS/RS percentages are passed as trimmed strings.
                    result = item.modifyitemmaster(txtItemCode.Text.Trim, txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, Val(txtTax.Text.Trim), Val(txtup.Text.Trim), Val(txtSPrice.Text.Trim), cbocatagory.Text.Trim.ToUpper, Val(txtcom.Text.Trim), txtSunit.Text.Trim, txtPunit.Text.Trim, txtequatingqty.Text.Trim, txthsn.Text.Trim.ToUpper, cbosubcategory.Text.Trim, txtwsper.Text.Trim, txtRsper.Text.Trim, sp_mode)
                    ' The stock update runs whatever modifyitemmaster returned, and its result in
                    ' val2 is never checked. The stock table can therefore change even when result
                    ' is not 1.
                    val2 = item.modifystockduplicate(txtItemCode.Text.Trim, txtitem.Text.Trim.ToUpper, txtcompany.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, cbocatagory.Text.Trim.ToUpper)
                    If result = 1 Then
                        MsgBox("Item modified Sucessfully!", MsgBoxStyle.Information, "Modified Sucessfully")
                        ' The purchase entry form's company list is reloaded from the source that
                        ' matches its own cb1 checkbox, so it shows the edited item.
                        If PurchaseEntry.cb1.Checked = True Then
                            PurchaseEntry.loadcompanyduplicate()
                        Else
                            PurchaseEntry.loadcompany()
                        End If
                        ' The activity log is written only after a reported success (result = 1),
                        ' under the form's username value.
                        rsa = act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, username, "Item Master", "Modification", txtItemCode.Text.Trim, 0, " ")
                        clear()
                        ItemMaster_Load(sender, e)
                    End If
                Else
                    Dim mfd, arr() As String
                    Dim fdate As Date
                    Dim todate As Date
                    mfd = txtfyear.Text.Trim
                    ' txtfyear must hold a from-date and a to-date separated by "/". arr(0) and
                    ' arr(1) are converted to Date implicitly, so text with no slash, or a part
                    ' that is not a date, throws here.
                    arr = mfd.Split("/")
                    fdate = arr(0)
                    todate = arr(1)
                    Dim duplicatedetails As New DataTable
                    Dim itemcode As String
                    Dim itemname As String
                    Dim group As String
                    Dim company As String
                    Dim subcatagory As String
                    Dim catagory As String
                    Dim unit As String
                    ' Values are taken from the grid's current row, not from the text boxes, to
                    ' record the item's state before it changes. There must be a current row in
                    ' dgv. Cells 8, 10 and 11 must convert to Double.
                    itemcode = Me.dgv.Rows(Me.dgv.CurrentRow.Index).Cells(1).Value
                    itemname = Me.dgv.Rows(Me.dgv.CurrentRow.Index).Cells(2).Value
                    group = Me.dgv.Rows(Me.dgv.CurrentRow.Index).Cells(3).Value
                    company = Me.dgv.Rows(Me.dgv.CurrentRow.Index).Cells(4).Value
                    subcatagory = Me.dgv.Rows(Me.dgv.CurrentRow.Index).Cells(5).Value
                    catagory = Me.dgv.Rows(Me.dgv.CurrentRow.Index).Cells(6).Value
                    unit = Me.dgv.Rows(Me.dgv.CurrentRow.Index).Cells(7).Value
                    Dim stock As Double = Convert.ToDouble(Me.dgv.Rows(Me.dgv.CurrentRow.Index).Cells(8).Value)
                    Dim equatingunit As String = Me.dgv.Rows(Me.dgv.CurrentRow.Index).Cells(9).Value
                    Dim comm As Double = Convert.ToDouble(Me.dgv.Rows(Me.dgv.CurrentRow.Index).Cells(10).Value)
                    Dim rs As Double = Convert.ToDouble(Me.dgv.Rows(Me.dgv.CurrentRow.Index).Cells(11).Value)
                    ' The "Before Modification" entry is written before the duplicate check. A
                    ' save that is rejected as a duplicate still leaves this log line.
                    rsa = act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, My.Forms.UniversalMaster.UserName, company + " " + itemname + "- " + group, "ItemMaster-Before Modification", itemcode, 0, " ")
                    Dim check As String
                    check = item.CheckduplicateNew(txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, cbocatagory.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, txtItemCode.Text.Trim.ToUpper)
                    If check = "The item with the company is already entered !,Please enter another one" Then
                        MsgBox("Item Already entered", MsgBoxStyle.Information, "Already Entered")
                        clear()
                        txtcompany.Focus()
                        Exit Sub
                    End If
                    ' The duplicate variant also takes the parsed year range, the raw year text
                    ' and the wholesale commission (txtwcomm). Unlike the regular path, it
                    ' upper-cases the item code, subcategory and units.
                    result = item.modifyitemmasterduplicate(txtItemCode.Text.Trim.ToUpper, txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, Val(txtTax.Text.Trim), Val(txtup.Text.Trim), Val(txtSPrice.Text.Trim), cbocatagory.Text.Trim.ToUpper, Val(txtcom.Text.Trim), fdate, todate, txtfyear.Text.Trim, txtwcomm.Text.Trim, cbosubcategory.Text.Trim.ToUpper, txtSunit.Text.Trim.ToUpper, txtPunit.Text.Trim.ToUpper, txtequatingqty.Text.Trim, txthsn.Text.Trim.ToUpper, txtwsper.Text.Trim, txtRsper.Text.Trim)
                    val2 = item.modifystockduplicate(txtItemCode.Text.Trim, txtitem.Text.Trim.ToUpper, txtcompany.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, cbocatagory.Text.Trim.ToUpper)
                    If result = 1 Then
                        MsgBox("Item modified Sucessfully!", MsgBoxStyle.Information, "Modified Sucessfully")
                        If PurchaseEntry.cb1.Checked = True Then
                            PurchaseEntry.loadcompanyduplicate()
                        Else
                            PurchaseEntry.loadcompany()
                        End If
                        ' The log text is built from the edited values (item, category, company),
                        ' while the earlier entry used the grid's old values. Together they form a
                        ' before/after pair.
                        rsa = act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, username, txtitem.Text.Trim + " " + cbocatagory.Text + "- " + txtcompany.Text, "ItemMaster-Modified", txtItemCode.Text, 0, " ")
                        clear()
                        ItemMaster_Load(sender, e)
                        ' After a duplicate-mode save the form goes back to entry mode. Modify and
                        ' Remove are disabled and the mode checkbox and its label are hidden until
                        ' another selection enables them again.
                        btnModify.Enabled = False
                        btnRemove.Enabled = False
                        btnEnter.Enabled = True
                        chkmodi_store.Visible = False
                        Label21.Visible = False
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills company, item, prices and tax from the regular tables for the code in txtItemCode.
    ''' </summary>
    Sub fetchdetailsbyitemcode()
        Dim modify As New DataTable
        modify = item.fetchdetailsbyitemcode(txtItemCode.Text.Trim)
        ' Each row overwrites the same boxes, so with several rows the last one wins. An empty
        ' result leaves the boxes as they were.
        For i1 As Integer = 0 To modify.Rows.Count - 1
            txtcompany.Text = modify.Rows(i1)(0)
            txtitem.Text = modify.Rows(i1)(1)
            ' Prices are rounded to two places for display, e.g. 12.3456 shows as 12.35. The
            ' duplicate variant below shows them unrounded.
            txtup.Text = Math.Round(modify.Rows(i1)(2), 2)
            txtSPrice.Text = Math.Round(modify.Rows(i1)(3), 2)
            txtTax.Text = modify.Rows(i1)(4)
        Next
    End Sub
    ''' <summary>
    ''' Same as fetchdetailsbyitemcode but reads the duplicate tables, with the same last-row-wins
    ''' loop.
    ''' </summary>
    Sub fetchdetailsbyitemcodeduplicate()
        Dim modify As New DataTable
        modify = item.fetchdetailsbyitemcodeduplicate(txtItemCode.Text.Trim)
        For i1 As Integer = 0 To modify.Rows.Count - 1
            txtcompany.Text = modify.Rows(i1)(0)
            txtitem.Text = modify.Rows(i1)(1)
            txtup.Text = modify.Rows(i1)(2)
            txtSPrice.Text = modify.Rows(i1)(3)
            txtTax.Text = modify.Rows(i1)(4)
        Next
    End Sub
#End Region
#Region "Remove"
    ''' <summary>
    ''' Deletes the selected item. The user needs delete rights, the item must pass a shorter
    ''' validation, it must have no sales, purchases or stock, and the user must confirm.
    ''' </summary>
    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        If Usr.Right_To_Del_Mst = False Then
            MsgBox("You Have No Rights To Delete Masters", MsgBoxStyle.Information)

        Else
            Dim val As Integer
            Dim valr As Integer
            val = 0
            valr = 0
            ' The company is not trimmed here, unlike in Modify, so a name of spaces passes this
            ' check.
            If txtcompany.Text = "" Then
                MsgBox("Please enter company name", MsgBoxStyle.Information, "Enter Company")
                txtcompany.Focus()
            ElseIf txtTax.Text = "" Or IsNumeric(txtTax.Text) = False Then
                MsgBox("Please enter tax details", MsgBoxStyle.Information, "Enter Tax")
                txtTax.Clear()
                txtTax.Focus()
            ElseIf txtitem.Text = "" Then
                MsgBox("Please enter item name", MsgBoxStyle.Information, "Enter Item")
                txtitem.Clear()
                txtitem.Focus()

            ElseIf txtup.Text = "" Or IsNumeric(txtup.Text) = False Then
                MsgBox("Please enter " & txtcompany.Text & "'s unit price", MsgBoxStyle.Information, "Unit Price")
                txtup.Clear()
                txtup.Focus()

            ElseIf txtSPrice.Text = "" Or IsNumeric(txtSPrice.Text) = False Then
                MsgBox("Please enter " & txtcompany.Text & "'s sales price", MsgBoxStyle.Information, "Sales Price")
                txtSPrice.Clear()
                txtSPrice.Focus()

            Else
                Dim salechk, purchase, stock As Integer
                ' Each check is looked up by company, item, subcategory and item code. The company
                ' is upper-cased but not trimmed.
                salechk = item.Checksale(txtcompany.Text.ToUpper, txtitem.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, txtItemCode.Text.Trim)
                purchase = item.Checkpurchse(txtcompany.Text.ToUpper, txtitem.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, txtItemCode.Text.Trim)
                stock = item.Checkstock(txtcompany.Text.ToUpper, txtitem.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, txtItemCode.Text.Trim)

                ' A result of 1 from any one of the three checks blocks removal. Only that value
                ' counts as "in use".
                If purchase = 1 Or salechk = 1 Or stock = 1 Then
                    MsgBox("Item already sold or purchased or still in stock,can't able to remove", MsgBoxStyle.Information, "Item Removed")

                    Exit Sub
                Else

                    ' Nothing is deleted unless the user answers Yes. Answering No leaves the form
                    ' as it is.
                    If MsgBox("Do you want to remove this item", MsgBoxStyle.YesNo, "Item Master") = MsgBoxResult.Yes Then
                        ' cb1 picks the table set here, while Modify uses chkmodi_store. The two
                        ' checkboxes decide their paths independently.
                        If cb1.Checked = False Then
                            val = item.deleteitemmaster(txtItemCode.Text.Trim)
                            If val = 1 Then
                                MsgBox("Item removed sucessfully from the database!", MsgBoxStyle.Information, "Item Removed")
                                ' Regular-path removals are logged under the login form's user.
                                ' The duplicate path below logs under UniversalMaster.UserName.
                                rsa = act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, My.Forms.login.user, "Item Master", "Removal", txtItemCode.Text.Trim, 0, " ")
                                clear()
                                ItemMaster_Load(sender, e)
                            End If
                        Else
                            Try
                                val = item.deleteitemmasterduplicate(txtItemCode.Text.Trim)
                                If val = 1 Then
                                    MsgBox("Item removed sucessfully !", MsgBoxStyle.Information, "Item Removed")
                                    rsa = act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, My.Forms.UniversalMaster.UserName, txtitem.Text.Trim + " " + cbocatagory.Text + "- " + txtcompany.Text, "ItemMaster-Deleted", txtItemCode.Text, 0, " ")
                                    clear()
                                    ItemMaster_Load(sender, e)
                                End If
                            Catch ex As SqlClient.SqlException
                                ' When the duplicate delete raises a SqlException, the user is
                                ' logged out. The main menu is disabled, this form is closed, and
                                ' the login form is shown with both boxes cleared and focus on the
                                ' user name.
                                My.Forms.UniversalMaster.MenuStrip.Enabled = False
                                Me.Close()
                                My.Forms.login.Show()
                                My.Forms.login.Txt_pwd.Text = ""
                                My.Forms.login.Txt_user.Text = ""
                                My.Forms.login.Focus()
                                My.Forms.login.Txt_user.Focus()
                            End Try
                        End If
                    End If
                End If
            End If
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Reloads the grid on every keystroke in the group box. With many items, each change costs one
    ''' query.
    ''' </summary>
    Private Sub txtItemGroup_TextChanged(sender As Object, e As EventArgs) Handles txtItemGroup.TextChanged
        ' The grid source follows cb1, the same switch Remove uses for its deletes.
        If cb1.Checked = False Then
            LoadGridbygroup()
        Else
            ' Only the duplicate load is wrapped. A SqlException there sends the user back to the
            ' login form in the same way as a failed duplicate delete.
            Try
                LoadGridbygroupduplicate()
            Catch ex As SqlClient.SqlException
                My.Forms.UniversalMaster.MenuStrip.Enabled = False
                Me.Close()
                My.Forms.login.Show()
                My.Forms.login.Txt_pwd.Text = ""
                My.Forms.login.Txt_user.Text = ""
                My.Forms.login.Focus()
                My.Forms.login.Txt_user.Focus()
            End Try
        End If
    End Sub
End Class
