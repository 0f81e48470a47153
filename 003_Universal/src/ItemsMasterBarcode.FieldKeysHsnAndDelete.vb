' Handles keyboard navigation, unit and length checks, HSN updates and item removal for the
' barcode item master form. Enter moves focus forward through the fields and Escape moves it back,
' in the order company, subcategory, item, WS, RS, purchase unit, sales unit, equating quantity,
' then HSN, which ends the chain on the Enter or Modify button. Matching purchase and sales units
' lock the equating quantity at 1. The HSN and delete buttons check user rights before they touch
' the database. After a successful change, each one reloads the form through ItemMaster_Load.
Imports System.Data.SqlClient


Partial Public Class ItemsMasterBarcode
    Inherits System.Windows.Forms.Form

    Private Sub txtcompany_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcompany.KeyDown
        If e.KeyCode = Keys.Enter Then
            cbosubcategory.Focus()
            Exit Sub
        ElseIf e.KeyCode = Keys.Escape Then
            cbocatagory.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub txtitem_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtitem.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtwsper.Focus()
            Exit Sub
        ElseIf e.KeyCode = Keys.Escape Then
            cbosubcategory.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub txtPunit_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPunit.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSunit.Focus()
            Exit Sub
        ElseIf e.KeyCode = Keys.Escape Then
            txtRsper.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub txtSunit_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSunit.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtequatingqty.Focus()
            Exit Sub
        ElseIf e.KeyCode = Keys.Escape Then
            txtPunit.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub txtPunit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPunit.TextChanged

        ' The units are compared trimmed and case-insensitively, so "kg" and " KG" count as the
        ' same unit. That forces a quantity of 1 and locks the field. Any difference unlocks it
        ' for manual entry.
        If txtSunit.Text.Trim.ToUpper <> txtPunit.Text.Trim.ToUpper Then
            txtequatingqty.ReadOnly = False
        Else
            txtequatingqty.Text = 1
            txtequatingqty.ReadOnly = True

        End If
    End Sub

    Private Sub txtSunit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSunit.TextChanged

        ' This is the same rule as in txtPunit_TextChanged, so a change to either unit field
        ' re-evaluates the lock.
        If txtSunit.Text.Trim.ToUpper <> txtPunit.Text.Trim.ToUpper Then
            txtequatingqty.ReadOnly = False
        Else
            txtequatingqty.Text = 1
            txtequatingqty.ReadOnly = True

        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ExportAcess.ShowDialog()
    End Sub

    Private Sub Label17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label17.Click

    End Sub

    Private Sub txtequatingqty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtequatingqty.TextChanged

    End Sub

    Private Sub txthsn_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txthsn.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Checkitem runs before the focus choice, so the button picked is decided by
            ' btnEnter's enabled state as it stands after Checkitem returns.
            Checkitem(txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper)
            If btnEnter.Enabled = True Then
                btnEnter.Focus()
            Else
                btnModify.Focus()
            End If
            Exit Sub

        ElseIf e.KeyCode = Keys.Escape Then
            txtequatingqty.Focus()
            Exit Sub

        End If
    End Sub

    Private Sub txthsn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txthsn.TextChanged

    End Sub

    Private Sub btngst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngst.Click
        ' The form closes first, and AddGST then opens inside UniversalMaster's Panel1 at (0, 25).
        ' The two GST buttons differ only in the value they write to AddGST.Label4: 0 here and 1
        ' in btngstmodi_Click.
        Me.Close()
        AddGST.MdiParent = UniversalMaster
        AddGST.Label4.Text = 0
        UniversalMaster.Panel1.Controls.Add(AddGST)
        AddGST.Show()
        AddGST.Location = New Point(0, 25)
        AddGST.WindowState = FormWindowState.Normal
    End Sub

    Private Sub btngstmodi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngstmodi.Click
        Me.Close()
        AddGST.MdiParent = UniversalMaster
        AddGST.Label4.Text = 1
        UniversalMaster.Panel1.Controls.Add(AddGST)
        AddGST.Show()
        AddGST.Location = New Point(0, 25)
        AddGST.WindowState = FormWindowState.Normal

    End Sub

    Private Sub btnhsn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnhsn.Click

        If Usr.Right_To_Mod_Mst = False Then
            MsgBox("You Have No Rights To Modify Masters", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim ra As Integer
        ' The HSN text must be non-blank after trimming. It is stored trimmed but keeps its case,
        ' while the item code is upper-cased.
        If txthsn.Text.Trim = "" Then
            MsgBox("Please Enter HSN", MsgBoxStyle.Information, "HSN")
            txthsn.Focus()
            Exit Sub
        End If


        ra = updatehsn(txtItemCode.Text.Trim.ToUpper, txthsn.Text.Trim)
        ' An update matching no row (for example, an item whose status is not 0) returns 0 and
        ' shows no message. Only a positive count refreshes the form and re-enables the four
        ' fields.
        If ra > 0 Then
            MsgBox("HSN Added Successfully", MsgBoxStyle.Information)
            btnRefresh_Click(sender, e)
            ItemMaster_Load(sender, e)
            cbocatagory.Enabled = True
            cbosubcategory.Enabled = True
            txtcompany.Enabled = True
            txtitem.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' This sets hsncode on rows whose ItemCode matches and whose status is 0, and returns the
    ''' number of rows changed. It opens the shared con.dupcon only when it is closed. Finally
    ''' closes the connection and disposes the command even if ExecuteNonQuery throws, and the
    ''' exception then passes up to the caller.
    ''' </summary>
    Function updatehsn(ByVal Itemcode As String, ByVal hsn As String) As Integer

        Dim cmdAdd As New SqlClient.SqlCommand("Update Itemmaster set hsncode=@hsn where  status=0 and ItemCode=@ItemCode", con.dupcon)

        cmdAdd.Parameters.Add("@hsn", SqlDbType.VarChar, 500).Value = hsn
        cmdAdd.Parameters.Add("@Itemcode", SqlDbType.VarChar, 500).Value = Itemcode
        Try
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            Dim i As Integer = cmdAdd.ExecuteNonQuery
            Return i
        Finally
            con.dupcon.Close()
            cmdAdd.Dispose()
        End Try


    End Function

    Private Sub txtitem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtitem.TextChanged
        Dim valid As Integer
        ' The limit covers the subcategory and item names together. For example, a 20-character
        ' subcategory plus a 35-character item gives 55, which is over 54 and triggers the
        ' warning.
        valid = Val(cbosubcategory.Text.Length) + Val(txtitem.Text.Length)
        ' The warning shows once, because setting lengthstatus to "Changed" suppresses it until
        ' lengthstatus is "normal" again.
        If lengthstatus = "normal" Then
            If valid > 54 Then
                MsgBox("Item(Subcategory+item) Length must be less than 54", MsgBoxStyle.Information)
                lengthstatus = "Changed"

            End If
        End If
    End Sub

    Private Sub txtwsper_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtwsper.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtRsper.Focus()
            Exit Sub
        ElseIf e.KeyCode = Keys.Escape Then
            txtitem.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub txtRsper_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRsper.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPunit.Focus()
            Exit Sub
        ElseIf e.KeyCode = Keys.Escape Then
            txtwsper.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub txtRsper_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRsper.TextChanged

    End Sub

    Private Sub txtwsper_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtwsper.TextChanged

    End Sub

    ''' <summary>
    ''' Checked means amount mode ("amt", labels WSP/RSP); unchecked means percentage mode ("per",
    ''' labels WS%/RS%). Both price fields are cleared so that a value typed under one mode is never
    ''' read under the other.
    ''' </summary>
    Private Sub chksell_mode_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chksell_mode.CheckedChanged
        If chksell_mode.Checked = True Then
            lblWsper.Text = "WSP:"
            lblRsper.Text = "RSP:"
            sp_mode = "amt"
        Else
            lblWsper.Text = "WS%:"
            lblRsper.Text = "RS%:"
            sp_mode = "per"
        End If
        txtwsper.Text = ""
        txtRsper.Text = ""
        txtwsper.Focus()
    End Sub

    Private Sub cbosubcategory_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbosubcategory.SelectedIndexChanged

    End Sub

    Private Sub cbosubcategory_TextChanged(sender As System.Object, e As System.EventArgs) Handles cbosubcategory.TextChanged
        ' The subcategory length counts toward the combined limit, so a change here re-runs the
        ' same check.
        txtitem_TextChanged(sender, e)

    End Sub

    ''' <summary>
    ''' Both btndelete and btnRemove use this handler.
    ''' </summary>
    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click, btnRemove.Click

        If Usr.Right_To_Del_Mst = False Then
            MsgBox("You Have No Rights To Delete Masters", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim ra As Integer
        Dim count As Integer = 0
        ' The fields are checked in order: company, tax, item, unit price, sales price. Each
        ' numeric field must be non-empty and pass IsNumeric, and the first failure clears that
        ' field, focuses it and stops.
        If txtcompany.Text = "" Then
            MsgBox("Please enter company name", MsgBoxStyle.Information, "Enter Company")
            txtcompany.Focus()
            Exit Sub
        ElseIf txtTax.Text = "" Or IsNumeric(txtTax.Text) = False Then
            MsgBox("Please enter tax details", MsgBoxStyle.Information, "Enter Tax")
            txtTax.Clear()
            txtTax.Focus()
            Exit Sub
        ElseIf txtitem.Text = "" Then
            MsgBox("Please enter item name", MsgBoxStyle.Information, "Enter Item")
            txtitem.Clear()
            txtitem.Focus()
            Exit Sub
        ElseIf txtup.Text = "" Or IsNumeric(txtup.Text) = False Then
            MsgBox("Please enter " & txtcompany.Text & "'s unit price", MsgBoxStyle.Information, "Unit Price")
            txtup.Clear()
            txtup.Focus()
            Exit Sub
        ElseIf txtSPrice.Text = "" Or IsNumeric(txtSPrice.Text) = False Then
            MsgBox("Please enter " & txtcompany.Text & "'s sales price", MsgBoxStyle.Information, "Sales Price")
            txtSPrice.Clear()
            txtSPrice.Focus()
            Exit Sub
        Else

            Dim sale As Integer
            Dim purchase As Integer
            Dim stock As Integer

            sale = item.Checksale(txtcompany.Text.ToUpper, txtitem.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, txtItemCode.Text.Trim)
            purchase = item.Checkpurchse(txtcompany.Text.ToUpper, txtitem.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, txtItemCode.Text.Trim)
            stock = item.Checkstock(txtcompany.Text.ToUpper, txtitem.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, txtItemCode.Text.Trim)

            ' A result of exactly 1 from any of the sale, purchase or stock checks blocks removal
            ' before the confirmation prompt appears.
            If purchase = 1 Or sale = 1 Or stock = 1 Then
                MsgBox("Item already sold or purchased or still in stock,can't able to remove", MsgBoxStyle.Information, "Item Removed")
                Exit Sub
            End If

            Dim msg As MsgBoxResult = (MsgBox("Do you want to remove this item", MsgBoxStyle.YesNo, "Item Master"))
            If msg = MsgBoxResult.Yes Then
                ' cb1 picks the delete routine. Unchecked uses deleteitemmaster and logs under
                ' login.user as "Removal". Checked uses deleteitemmasterduplicate and logs under
                ' UniversalMaster.UserName with the item, category and company in the description.
                ' In both paths a count other than 1 shows nothing and leaves the form as it is.
                If Not cb1.Checked Then
                    count = item.deleteitemmaster(txtItemCode.Text.Trim)
                    If count = 1 Then
                        MsgBox("Item removed sucessfully from the dataase!", MsgBoxStyle.Information, "Item Removed")
                        rsa = act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, login.user, "Item Master", "Removal", txtItemCode.Text.Trim, 0.0, " ")
                        clear()
                        ItemMaster_Load(sender, e)
                    End If
                Else
                    Try
                        count = item.deleteitemmasterduplicate(txtItemCode.Text.Trim)
                        If count = 1 Then
                            MsgBox("Item removed sucessfully !", MsgBoxStyle.Information, "Item Removed")
                            rsa = act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, UniversalMaster.UserName, txtitem.Text.Trim & " " & cbocatagory.Text & "- " & txtcompany.Text, "ItemMaster-Deleted", txtItemCode.Text, 0.0, " ")
                            clear()
                            ItemMaster_Load(sender, e)
                        End If
                    Catch ex As SqlException
                        UniversalMaster.MenuStrip.Enabled = False
                        Me.Close()
                        login.Show()
                        login.Txt_pwd.Text = ""
                        login.Txt_user.Text = ""
                        login.Focus()
                        login.Txt_user.Focus()
                    End Try
                End If
            End If

        End If

    End Sub

    Private Sub chkbyItem_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkbyItem.CheckedChanged
        If chkbyItem.Checked = True Then
            chkbyItem.Text = "By Barcode"
        Else
            chkbyItem.Text = "By Item"
        End If
    End Sub

    Private Sub ItemsMasterBarcode_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Modifiers must equal Control exactly, so Ctrl+Shift+B does not open the activity log.
        If e.KeyCode = Keys.B AndAlso e.Modifiers = Keys.Control Then
            Dim activity As New activitydetails()
            activity.ShowDialog()
        End If
    End Sub

    Private Sub Label20_Click(sender As System.Object, e As System.EventArgs) Handles Label20.Click
        ' This opens the same modal activity window as Ctrl+B.
        Dim activity As New activitydetails()
        activity.ShowDialog()
    End Sub
End Class
