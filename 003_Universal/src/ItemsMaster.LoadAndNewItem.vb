''' <summary>
''' The item master's start and a new item's save; the fields are emptied for the next item.
''' </summary>
Partial Public Class ItemsMaster
    Inherits System.Windows.Forms.Form

    Private Sub ItemMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        username = UniversalMaster.UserName
        Dim fy As DataTable = fc.fetch_fina_year
        If fy.Rows.Count > 0 Then
            txtfyear.Text = fy.Rows(0).Item(0) & "/" & fy.Rows(0).Item(1)
        End If
        loadcategory()
        autocompletecompany()
        autocompleteitem1()
        autocompletehsn()
        clear()
        If cb1.Checked = False Then
            loadcombo()
            LoadGrid()
        Else
            loadcomboduplicate()
            LoadGridduplicate()
        End If
    End Sub

    ''' <summary>
    ''' Empties the entry for a new item, with the next item code. The hidden price boxes hold 0,
    ''' as the checks on Save and Modify need a number there.
    ''' </summary>
    Sub clear()
        txtItemCode.Text = item.newitem
        txtcompany.Text = ""
        cbosubcategory.Text = ""
        txtitem.Text = ""
        txthsn.Text = ""
        chksell_mode.Checked = False
        txtwsper.Text = "0"
        txtRsper.Text = "0"
        txtPunit.Text = "Nos"
        txtSunit.Text = "Nos"
        txtequatingqty.Text = "1"
        txtTax.Text = "0"
        txtup.Text = "0"
        txtSPrice.Text = "0"
        txtcom.Text = "0"
        txtwcomm.Text = "0"
        lengthstatus = "normal"
        chkmodi_store.Checked = False
        chkmodi_store.Visible = False
        Label21.Visible = False
        btnEnter.Enabled = True
        btnModify.Enabled = False
        btnRemove.Enabled = False
    End Sub

    Sub loadcombo()
        cboITem.Items.Clear()
        For Each s As String In op.loaditemitemmaster()
            cboITem.Items.Add(s)
        Next
    End Sub
    Sub loadcomboduplicate()
        cboITem.Items.Clear()
        For Each s As String In op.loaditemitemmasterduplicate()
            cboITem.Items.Add(s)
        Next
    End Sub

    ''' <summary>
    ''' Saves a new item, after the checks that Modify makes, in the same order.
    ''' </summary>
    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        If Usr.Right_To_Add_Mst = False Then
            MsgBox("You Have No Rights To Add Masters", MsgBoxStyle.Information)
            Exit Sub
        End If
        If cbocatagory.Text.Trim = "" Then
            MsgBox("Please enter category", MsgBoxStyle.Information, "Enter Category")
            cbocatagory.Focus()
        ElseIf txtcompany.Text.Trim = "" Then
            MsgBox("Please enter company name", MsgBoxStyle.Information, "Enter Company")
            txtcompany.Focus()
        ElseIf txtitem.Text.Trim = "" Then
            MsgBox("Please enter item name", MsgBoxStyle.Information, "Enter Item")
            txtitem.Focus()
        ElseIf cbosubcategory.Text.Trim = "" Then
            MsgBox("Please enter  Subcategory", MsgBoxStyle.Information, "Subcategory")
            cbosubcategory.Focus()
        ElseIf txtwsper.Text.Trim = "" Or IsNumeric(txtwsper.Text) = False Then
            MsgBox("Please enter  wholesale selling percentage", MsgBoxStyle.Information, "WS Percentage")
            txtwsper.Focus()
        ElseIf txtRsper.Text.Trim = "" Or IsNumeric(txtRsper.Text) = False Then
            MsgBox("Please enter RS percentage", MsgBoxStyle.Information, "Rs Percentage")
            txtRsper.Focus()
        ElseIf txtPunit.Text.Trim = "" Or IsNumeric(txtPunit.Text) = True Then
            MsgBox("Please enter  valid purcase unit", MsgBoxStyle.Information, "Purchase unit")
            txtPunit.Focus()
        ElseIf txtSunit.Text.Trim = "" Or IsNumeric(txtSunit.Text) = True Then
            MsgBox("Please enter valid sales unit", MsgBoxStyle.Information, "Sales unit")
            txtSunit.Focus()
        ElseIf txtequatingqty.Text.Trim = "" Or IsNumeric(txtequatingqty.Text) = False Then
            MsgBox("Please enter valid equating unit", MsgBoxStyle.Information, "equating unit")
            txtequatingqty.Focus()
        ElseIf item.CheckduplicateNew(txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, cbocatagory.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, txtItemCode.Text.Trim.ToUpper) <> "" Then
            MsgBox("Item Already entered", MsgBoxStyle.Information, "Already Entered")
            txtitem.Focus()
        Else
            sp_mode = IIf(chksell_mode.Checked, "amt", "per")
            If item.insertitemmaster(txtItemCode.Text.Trim, txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, Val(txtTax.Text), Val(txtup.Text), Val(txtSPrice.Text), cbocatagory.Text.Trim.ToUpper, Val(txtcom.Text), Val(txtwcomm.Text), cbosubcategory.Text.Trim.ToUpper, txtSunit.Text.Trim, txtPunit.Text.Trim, txtequatingqty.Text.Trim, txthsn.Text.Trim.ToUpper, txtwsper.Text.Trim, txtRsper.Text.Trim, sp_mode, txtItemCode.Text.Trim, txtfyear.Text.Trim) = 1 Then
                MsgBox("Item saved Sucessfully!", MsgBoxStyle.Information, "Saved Sucessfully")
                rsa = act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, username, "Item Master", "Entry", txtItemCode.Text.Trim, 0, " ")
                ItemMaster_Load(sender, e)
                cbocatagory.Focus()
            End If
        End If
    End Sub
End Class
