Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' The item master with pictures: its start, the item lists (the named-column lists of the
''' duplicate database, which hold the pictures' names), a new item saved with its picture, the
''' picked item modified or removed, and its picture changed.
''' </summary>
Partial Public Class ItemMaster1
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
        loadcombo()
        LoadGrid()
    End Sub

    Private Sub ItemMaster1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        ElseIf e.KeyCode = Keys.Escape Then
            SendKeys.Send("+{TAB}")
        End If
    End Sub

    Sub LoadGrid()
        LoadGridbycompanyduplicate()
    End Sub
    Sub LoadGridduplicate()
        LoadGridbycompanyduplicate()
    End Sub
    Sub LoadGridbycategory()
        LoadGridbycategoryduplicate()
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

    Sub clear()
        txtItemCode.Text = item.newitem
        txtcompany.Text = ""
        cbosubcategory.Text = ""
        txtitem.Text = ""
        txthsn.Text = ""
        txtphoto.Text = ""
        PictureBox1.Image = Nothing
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
        btnimgmod.Enabled = False
    End Sub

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
        ElseIf Not IsNumeric(txtwsper.Text) Or Not IsNumeric(txtRsper.Text) Then
            msg = "Please enter the selling percentages" : box = txtwsper
        ElseIf txtPunit.Text.Trim = "" Or txtSunit.Text.Trim = "" Or Not IsNumeric(txtequatingqty.Text) Then
            msg = "Please enter the units" : box = txtPunit
        ElseIf item.CheckduplicateNew(txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, cbocatagory.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, txtItemCode.Text.Trim.ToUpper) <> "" Then
            msg = "Item Already entered" : box = txtitem
        End If
        If msg <> "" Then
            MsgBox(msg, MsgBoxStyle.Information)
            box.Focus()
            Return False
        End If
        sp_mode = IIf(chksell_mode.Checked, "amt", "per")
        Return True
    End Function

    ''' <summary>
    ''' The picture file named in the photo box goes into the item's row, with its name and path.
    ''' </summary>
    Private Function savephoto() As Integer
        If txtphoto.Text.Trim = "" OrElse Not File.Exists(txtphoto.Text.Trim) Then Return 0
        Dim cmd As New SqlCommand("update itemmaster set photo=@photo,imgpath=@imgpath,photo_name=@photo_name where itemcode=@itemcode and status=0", con.dupcon)
        cmd.Parameters.Add("@photo", SqlDbType.Image).Value = File.ReadAllBytes(txtphoto.Text.Trim)
        cmd.Parameters.Add("@imgpath", SqlDbType.VarChar, 550).Value = txtphoto.Text.Trim
        cmd.Parameters.Add("@photo_name", SqlDbType.VarChar, 550).Value = Path.GetFileName(txtphoto.Text.Trim)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = txtItemCode.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        savephoto = cmd.ExecuteNonQuery
        con.dupcon.Close()
    End Function

    Private Sub btnbrows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbrows.Click
        Dim dlg As New OpenFileDialog
        dlg.Filter = "Images|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtphoto.Text = dlg.FileName
            PictureBox1.Image = System.Drawing.Image.FromFile(dlg.FileName)
        End If
    End Sub

    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        If Usr.Right_To_Add_Mst = False Then
            MsgBox("You Have No Rights To Add Masters", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not itemvalid() Then Exit Sub
        If item.insertitemmaster(txtItemCode.Text.Trim, txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, Val(txtTax.Text), Val(txtup.Text), Val(txtSPrice.Text), cbocatagory.Text.Trim.ToUpper, Val(txtcom.Text), Val(txtwcomm.Text), cbosubcategory.Text.Trim.ToUpper, txtSunit.Text.Trim, txtPunit.Text.Trim, txtequatingqty.Text.Trim, txthsn.Text.Trim.ToUpper, txtwsper.Text.Trim, txtRsper.Text.Trim, sp_mode, txtItemCode.Text.Trim, txtfyear.Text.Trim) = 1 Then
            savephoto()
            MsgBox("Item saved Sucessfully!", MsgBoxStyle.Information, "Saved Sucessfully")
            rsa = act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, UniversalMaster.UserName, "Item Master", "Entry", txtItemCode.Text.Trim, 0.0, " ")
            ItemMaster_Load(sender, e)
        End If
    End Sub

    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        If Usr.Right_To_Mod_Mst = False Then
            MsgBox("You Have No Rights To Modify Masters", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not itemvalid() Then Exit Sub
        If item.modifyitemmaster(txtItemCode.Text.Trim, txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, Val(txtTax.Text), Val(txtup.Text), Val(txtSPrice.Text), cbocatagory.Text.Trim.ToUpper, Val(txtcom.Text), txtSunit.Text.Trim, txtPunit.Text.Trim, txtequatingqty.Text.Trim, txthsn.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, txtwsper.Text.Trim, txtRsper.Text.Trim, sp_mode) = 1 Then
            item.modifystockduplicate(txtItemCode.Text.Trim, txtitem.Text.Trim.ToUpper, txtcompany.Text.Trim.ToUpper, cbosubcategory.Text.Trim.ToUpper, cbocatagory.Text.Trim.ToUpper)
            MsgBox("Item modified Sucessfully!", MsgBoxStyle.Information, "Modified Sucessfully")
            ItemMaster_Load(sender, e)
        End If
    End Sub

    Private Sub btnimgmod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnimgmod.Click
        If savephoto() > 0 Then
            MsgBox("Image modified Sucessfully!", MsgBoxStyle.Information)
        Else
            MsgBox("Please browse the image", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' An item that was sold, bought or is in stock stays.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If Usr.Right_To_Del_Mst = False Then
            MsgBox("You Have No Rights To Delete Masters", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim code As String = txtItemCode.Text.Trim
        If item.Checksale("", "", "", code) = 1 Or item.Checkpurchse("", "", "", code) = 1 Or item.Checkstock("", "", "", code) = 1 Then
            MsgBox("Item already sold or purchased or still in stock,can't able to remove", MsgBoxStyle.Information, "Item Removed")
            Exit Sub
        End If
        If MsgBox("Do you want to remove this item", MsgBoxStyle.YesNo, "Item Master") = MsgBoxResult.Yes AndAlso item.deleteitemmasterduplicate(code) = 1 Then
            MsgBox("Item removed sucessfully !", MsgBoxStyle.Information, "Item Removed")
            ItemMaster_Load(sender, e)
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        clear()
        cbocatagory.Focus()
    End Sub

    ''' <summary>
    ''' Select puts the row's item and its picture in the entry.
    ''' </summary>
    Private Sub dgv_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse dgv.Rows(e.RowIndex).IsNewRow OrElse dgv.Columns(e.ColumnIndex).Name <> "colbtnSelect" Then Exit Sub
        Dim r As DataGridViewRow = dgv.Rows(e.RowIndex)
        txtItemCode.Text = r.Cells("COLitemcode").Value & ""
        cbocatagory.Text = r.Cells("colcategory").Value & ""
        txtcompany.Text = r.Cells("colItem").Value & ""
        txtitem.Text = r.Cells("colnos").Value & ""
        cbosubcategory.Text = r.Cells("colSubCategory").Value & ""
        txtup.Text = Val(r.Cells("colup").Value & "")
        txtcom.Text = Val(r.Cells("colcom").Value & "")
        txtwcomm.Text = Val(r.Cells("colwcomm").Value & "")
        txtTax.Text = Val(r.Cells("colTaxPercent").Value & "")
        txtSunit.Text = r.Cells("colSunit").Value & ""
        txtPunit.Text = r.Cells("colPunit").Value & ""
        txtequatingqty.Text = Val(r.Cells("colequatingunit").Value & "")
        txthsn.Text = r.Cells("colhsn").Value & ""
        txtwsper.Text = Val(r.Cells("Colwsellng").Value & "")
        txtRsper.Text = Val(r.Cells("colreper").Value & "")
        txtphoto.Text = r.Cells("image").Value & ""
        Dim cmd As New SqlCommand("select photo from itemmaster where itemcode=@itemcode and status=0", con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = txtItemCode.Text
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim o As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        PictureBox1.Image = If(o Is Nothing OrElse IsDBNull(o), Nothing, System.Drawing.Image.FromStream(New MemoryStream(CType(o, Byte()))))
        btnEnter.Enabled = False
        btnModify.Enabled = True
        btnRemove.Enabled = True
        btnimgmod.Enabled = True
    End Sub
End Class
