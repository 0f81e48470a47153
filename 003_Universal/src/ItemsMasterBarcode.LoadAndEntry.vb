Imports System.Data.SqlClient

''' <summary>
''' The item master's start and its entry: the list it opens with, a new item's save, the row
''' picked from the list for Modify or Delete, and the fields cleared for the next item.
''' </summary>
Partial Public Class ItemsMasterBarcode
    Inherits System.Windows.Forms.Form

    Private Sub ItemMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        Dim fy As DataTable = fc.fetch_fina_year
        If fy.Rows.Count > 0 Then
            txtfyear.Text = fy.Rows(0).Item(0) & "/" & fy.Rows(0).Item(1)
        End If
        loadcategory()
        autocompletecompany()
        autocompleteitem()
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
    ''' Empties the entry for a new item, with the next item code, and puts the buttons back to
    ''' entry mode. The hidden price boxes hold 0, as the checks on Save and Modify need a number.
    ''' </summary>
    Sub clear()
        txtItemCode.Text = item.newitem
        txtbarcode.Text = ""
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
        btnEnter.Enabled = True
        btnModify.Enabled = False
        btnRemove.Enabled = False
        btndelete.Enabled = False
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

    Public Sub LoadGrid()
        Dim irow As Integer
        Dim dt As DataTable = item.loaddgv
        dgv.DataSource = Nothing
        dgv.Rows.Clear()
        For j As Integer = 0 To dt.Rows.Count - 1
            irow = dgv.NewRowIndex
            dgv.Rows.Add()
            dgv.Rows(irow).Cells(1).Value = dt.Rows(j).Item(0)
            dgv.Rows(irow).Cells(2).Value = dt.Rows(j).Item(1)
            dgv.Rows(irow).Cells(4).Value = dt.Rows(j).Item(2)
            dgv.Rows(irow).Cells(3).Value = dt.Rows(j).Item(3)
            dgv.Rows(irow).Cells(5).Value = dt.Rows(j).Item(4)
            dgv.Rows(irow).Cells(6).Value = dt.Rows(j).Item(5)
            dgv.Rows(irow).Cells(7).Value = dt.Rows(j).Item(6)
            dgv.Rows(irow).Cells(8).Value = dt.Rows(j).Item(7)
            dgv.Rows(irow).Cells("colhsn").Value = dt.Rows(j).Item(8)
            dgv.Rows(irow).Cells("colwsellng").Value = dt.Rows(j).Item("wsper")
            dgv.Rows(irow).Cells("colreper").Value = dt.Rows(j).Item("rsper")
        Next
    End Sub
    Public Sub LoadGridduplicate()
        dgv.DataSource = Nothing
        dgv.Refresh()
        dgv.DataSource = item.loaddgvduplicate_BATCH
    End Sub

    ''' <summary>
    ''' Tells when the company already has an item of this name, before the entry is saved.
    ''' </summary>
    Sub Checkitem(ByVal company As String, ByVal itemname As String)
        If btnEnter.Enabled AndAlso item.CheckduplicateNew(company, itemname, cbocatagory.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, txtItemCode.Text.Trim) <> "" Then
            MsgBox("Item Already entered", MsgBoxStyle.Information, "Already Entered")
        End If
    End Sub

    ''' <summary>
    ''' The checks of an item's fields before it is saved or modified; the first field that fails
    ''' is named and gets the focus.
    ''' </summary>
    Private Function itemvalid() As Boolean
        Dim msg As String = ""
        Dim box As Control = Nothing
        If cbocatagory.Text.Trim = "" Then
            msg = "Please enter category" : box = cbocatagory
        ElseIf txtcompany.Text.Trim = "" Then
            msg = "Please enter company name" : box = txtcompany
        ElseIf cbosubcategory.Text.Trim = "" Then
            msg = "Please enter  Subcategory" : box = cbosubcategory
        ElseIf txtitem.Text.Trim = "" Then
            msg = "Please enter item name" : box = txtitem
        ElseIf txtwsper.Text.Trim = "" Or IsNumeric(txtwsper.Text) = False Then
            msg = "Please enter  wholesale selling percentage" : box = txtwsper
        ElseIf txtRsper.Text.Trim = "" Or IsNumeric(txtRsper.Text) = False Then
            msg = "Please enter RS percentage" : box = txtRsper
        ElseIf txtPunit.Text.Trim = "" Or IsNumeric(txtPunit.Text) = True Then
            msg = "Please enter  valid purcase unit" : box = txtPunit
        ElseIf txtSunit.Text.Trim = "" Or IsNumeric(txtSunit.Text) = True Then
            msg = "Please enter valid sales unit" : box = txtSunit
        ElseIf txtequatingqty.Text.Trim = "" Or IsNumeric(txtequatingqty.Text) = False Then
            msg = "Please enter valid equating unit" : box = txtequatingqty
        End If
        If msg = "" Then
            If item.CheckduplicateNew(txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, cbocatagory.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, txtItemCode.Text.Trim.ToUpper) <> "" Then
                msg = "Item Already entered" : box = txtitem
            End If
        End If
        If msg <> "" Then
            MsgBox(msg, MsgBoxStyle.Information)
            box.Focus()
            Return False
        End If
        sp_mode = IIf(chksell_mode.Checked, "amt", "per")
        Return True
    End Function

    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        If Usr.Right_To_Add_Mst = False Then
            MsgBox("You Have No Rights To Add Masters", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not itemvalid() Then Exit Sub
        Dim barcode As String = IIf(txtbarcode.Text.Trim = "", txtItemCode.Text.Trim, txtbarcode.Text.Trim)
        If item.Checkduplicate_barcodeupdate(barcode, txtItemCode.Text.Trim) = 1 Then
            MsgBox("The item with this Barcode is already entered for another Item", MsgBoxStyle.Information, "Invalid")
            txtbarcode.Focus()
            Exit Sub
        End If
        Dim n As Integer = item.insertitemmaster(txtItemCode.Text.Trim, txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, Val(txtTax.Text), Val(txtup.Text), Val(txtSPrice.Text), cbocatagory.Text.Trim.ToUpper, Val(txtcom.Text), Val(txtwcomm.Text), cbosubcategory.Text.Trim.ToUpper, txtSunit.Text.Trim, txtPunit.Text.Trim, txtequatingqty.Text.Trim, txthsn.Text.Trim.ToUpper, txtwsper.Text.Trim, txtRsper.Text.Trim, sp_mode, barcode, txtfyear.Text.Trim)
        If n = 1 Then
            MsgBox("Item saved Sucessfully!", MsgBoxStyle.Information, "Saved Sucessfully")
            rsa = act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, UniversalMaster.UserName, "Item Master", "Entry", txtItemCode.Text.Trim, 0.0, " ")
            ItemMaster_Load(sender, e)
            cbocatagory.Focus()
        End If
    End Sub

    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        If Usr.Right_To_Mod_Mst = False Then
            MsgBox("You Have No Rights To Modify Masters", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not itemvalid() Then Exit Sub
        Dim n As Integer = item.modifyitemmaster(txtItemCode.Text.Trim, txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, Val(txtTax.Text.Trim), Val(txtup.Text.Trim), Val(txtSPrice.Text.Trim), cbocatagory.Text.Trim.ToUpper, Val(txtcom.Text.Trim), txtSunit.Text.Trim, txtPunit.Text.Trim, txtequatingqty.Text.Trim, txthsn.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, txtwsper.Text.Trim, txtRsper.Text.Trim, sp_mode)
        item.modifystockduplicate(txtItemCode.Text.Trim, txtitem.Text.Trim.ToUpper, txtcompany.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, cbocatagory.Text.Trim.ToUpper)
        If n = 1 Then
            MsgBox("Item modified Sucessfully!", MsgBoxStyle.Information, "Modified Sucessfully")
            rsa = act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, UniversalMaster.UserName, txtitem.Text.Trim & " " & cbocatagory.Text & "- " & txtcompany.Text, "ItemMaster-Modified", txtItemCode.Text, 0.0, " ")
            ItemMaster_Load(sender, e)
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        clear()
        cbocatagory.Focus()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ItemMaster_Load(sender, e)
    End Sub

    ''' <summary>
    ''' Select puts the row's item in the entry for Modify or Delete.
    ''' </summary>
    Private Sub dgv_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse dgv.Rows(e.RowIndex).IsNewRow Then Exit Sub
        Dim itemcode As String = dgv.Rows(e.RowIndex).Cells(1).Value & ""
        If dgv.Columns(e.ColumnIndex).Name = "colbtnSelect" Then
            Dim dt As DataTable = fetchitem(itemcode)
            If dt.Rows.Count = 0 Then Exit Sub
            Dim r As DataRow = dt.Rows(0)
            txtItemCode.Text = itemcode
            cbocatagory.Text = r("category") & ""
            txtcompany.Text = r("company") & ""
            cbosubcategory.Text = r("subcategory") & ""
            txtitem.Text = r("item") & ""
            txtbarcode.Text = r("barcode1") & ""
            chksell_mode.Checked = (r("sp_mode") & "" = "amt")
            txtwsper.Text = Val(r("wsper") & "")
            txtRsper.Text = Val(r("rsper") & "")
            txtPunit.Text = r("punit") & ""
            txtSunit.Text = r("sunit") & ""
            txtequatingqty.Text = Val(r("equatingunit") & "")
            txthsn.Text = r("hsncode") & ""
            txtTax.Text = Val(r("tax") & "")
            txtup.Text = Val(r("up") & "")
            txtSPrice.Text = Val(r("sp") & "")
            txtcom.Text = Val(r("commission") & "")
            txtwcomm.Text = Val(r("wcommission") & "")
            btnEnter.Enabled = False
            btnModify.Enabled = True
            btnRemove.Enabled = True
            btndelete.Enabled = True
            txtcompany.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The item master row of an item code, with the columns the entry shows.
    ''' </summary>
    Function fetchitem(ByVal itemcode As String) As DataTable
        Dim da As New SqlDataAdapter("select category,company,subcategory,item,barcode1,sp_mode,wsper,rsper,punit,sunit,equatingunit,hsncode,tax,up,sp,commission,wcommission from itemmaster where itemcode=@itemcode and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = itemcode
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function
End Class
