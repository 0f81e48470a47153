Imports System.Data.SqlClient

Partial Public Class ItemsMasterBarcode
    Inherits System.Windows.Forms.Form

    Public Sub LoadGridbygroup()
        Dim i As Int32
        Dim icount As Integer
        Try
            Dim dt As New DataTable
            dgv.Rows.Clear()
            dt = item.loaddgvbygroup("%" + txtItemGroup.Text.Substring(0) + "%")
            For i = 0 To dt.Rows.Count - 1
                icount = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows.Item(i).Cells(1).Value = dt.Rows(i).Item(0)
                dgv.Rows.Item(i).Cells(2).Value = dt.Rows(i).Item(1)
                dgv.Rows.Item(i).Cells(3).Value = dt.Rows(i).Item(2)
                dgv.Rows.Item(i).Cells(4).Value = dt.Rows(i).Item(3)
                dgv.Rows.Item(i).Cells(5).Value = dt.Rows(i).Item(4)
                dgv.Rows.Item(i).Cells(6).Value = dt.Rows(i).Item(5)
                dgv.Rows.Item(i).Cells(7).Value = dt.Rows(i).Item(6)
                dgv.Rows.Item(i).Cells(8).Value = dt.Rows(i).Item(7)
                dgv.Rows.Item(icount).Cells("colhsn").Value = dt.Rows(i).Item(8)
                dgv.Rows.Item(icount).Cells("colwsellng").Value = dt.Rows(i).Item("wsper")
                dgv.Rows.Item(icount).Cells("colreper").Value = dt.Rows(i).Item("rsper")
            Next
        Catch ex As NullReferenceException
        End Try
    End Sub
    Public Sub LoadGridbycategory()
        Dim i As Int32
        Dim icount As Integer
        Try
            Dim dt As New DataTable
            dgv.Rows.Clear()
            dt = item.loaddgvbycategory("%" + txtsearchcategory.Text.Substring(0) + "%")
            For i = 0 To dt.Rows.Count - 1
                icount = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows.Item(i).Cells(1).Value = dt.Rows(i).Item(0)
                dgv.Rows.Item(i).Cells(2).Value = dt.Rows(i).Item(1)
                dgv.Rows.Item(i).Cells(3).Value = dt.Rows(i).Item(2)
                dgv.Rows.Item(i).Cells(4).Value = dt.Rows(i).Item(3)
                dgv.Rows.Item(i).Cells(5).Value = dt.Rows(i).Item(4)
                dgv.Rows.Item(i).Cells(6).Value = dt.Rows(i).Item(5)
                dgv.Rows.Item(i).Cells(7).Value = dt.Rows(i).Item(6)
                dgv.Rows.Item(i).Cells(8).Value = dt.Rows(i).Item(7)
                dgv.Rows.Item(icount).Cells("colhsn").Value = dt.Rows(i).Item(8)
                dgv.Rows.Item(icount).Cells("colwsellng").Value = dt.Rows(i).Item("wsper")
                dgv.Rows.Item(icount).Cells("colreper").Value = dt.Rows(i).Item("rsper")
            Next
        Catch ex As NullReferenceException
        End Try
    End Sub
    Public Sub LoadGridbycategoryduplicate()
        Try
            Dim category As New DataTable
            category = item.loaddgvbycategoryduplicate("%" + txtsearchcategory.Text.Substring(0) + "%")
            dgv.DataSource = Nothing
            dgv.Refresh()
            dgv.DataSource = category
        Catch ex As NullReferenceException
        End Try
    End Sub
    Public Sub LoadGridbycompany()
        Dim i As Int32
        Dim icount As Integer
        Try
            Dim dt As New DataTable
            dgv.Rows.Clear()
            dt = item.loaddgvbycompany("%" + txtsearchcompany.Text.Substring(0) + "%")
            For i = 0 To dt.Rows.Count - 1
                icount = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows.Item(i).Cells(1).Value = dt.Rows(i).Item(0)
                dgv.Rows.Item(i).Cells(2).Value = dt.Rows(i).Item(1)
                dgv.Rows.Item(i).Cells(3).Value = dt.Rows(i).Item(2)
                dgv.Rows.Item(i).Cells(4).Value = dt.Rows(i).Item(3)
                dgv.Rows.Item(i).Cells(5).Value = dt.Rows(i).Item(4)
                dgv.Rows.Item(i).Cells(6).Value = dt.Rows(i).Item(5)
                dgv.Rows.Item(i).Cells(7).Value = dt.Rows(i).Item(6)
                dgv.Rows.Item(i).Cells(8).Value = dt.Rows(i).Item(7)
                dgv.Rows.Item(icount).Cells("colhsn").Value = dt.Rows(i).Item(8)
                dgv.Rows.Item(icount).Cells("colwsellng").Value = dt.Rows(i).Item("wsper")
                dgv.Rows.Item(icount).Cells("colreper").Value = dt.Rows(i).Item("rsper")
            Next
        Catch ex As NullReferenceException
        End Try
    End Sub
    Public Sub LoadGridbygroupduplicate()
        Try
            Dim itemGroup As New DataTable
            If chkbyItem.Checked = False Then
                itemGroup = item.loaddgvbygroupduplicate(" item like  '%" + txtItemGroup.Text.Substring(0).Replace("'", "''") + "%'")
            Else
                itemGroup = item.loaddgvbygroupduplicate(" barcode1 like  '%" + txtItemGroup.Text.Substring(0).Replace("'", "''") + "%'")
            End If
            dgv.DataSource = Nothing
            dgv.Refresh()
            dgv.DataSource = itemGroup
        Catch myerror As SqlException
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()
        Catch ex As NullReferenceException
        End Try
    End Sub
    Public Sub LoadGridbycompanyduplicate()
        Try
            Dim company As New DataTable
            company = item.loaddgvbycompanyduplicate("%" + txtsearchcompany.Text.ToUpper.Substring(0) + "%")
            dgv.DataSource = Nothing
            dgv.Refresh()
            dgv.DataSource = company
        Catch myerror As SqlException
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()
        Catch ex As NullReferenceException
        End Try
    End Sub
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If cb1.Checked = False Then
            LoadGrid()
        Else
            Try
                LoadGridduplicate()
            Catch myerror As SqlException
                UniversalMaster.MenuStrip.Enabled = False
                Me.Close()
                login.Show()
                login.Txt_pwd.Text = ""
                login.Txt_user.Text = ""
                login.Focus()
                login.Txt_user.Focus()
            End Try
        End If
    End Sub
    Private Sub btnSearch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch1.Click
        LoadGridbyitem()
    End Sub
    Private Sub cboITem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboITem.SelectedIndexChanged
        If cb1.Checked = False Then
            LoadGridbyitem()
        Else
            Try
                LoadGridbyitemduplicate()
            Catch myerror As SqlException
                UniversalMaster.MenuStrip.Enabled = False
                Me.Close()
                login.Show()
                login.Txt_pwd.Text = ""
                login.Txt_user.Text = ""
                login.Focus()
                login.Txt_user.Focus()
            End Try
        End If

    End Sub
    Public Sub LoadGridbyitem()
        Dim i As Int32
        Dim icount As Integer
        Try
            Dim dt As New DataTable
            dgv.Rows.Clear()
            dt = item.loaddgvbyitem(cboITem.Text)
            For i = 0 To dt.Rows.Count - 1
                icount = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows.Item(i).Cells(1).Value = dt.Rows(i).Item(0)
                dgv.Rows.Item(i).Cells(2).Value = dt.Rows(i).Item(1)
                dgv.Rows.Item(i).Cells(3).Value = dt.Rows(i).Item(2)
                dgv.Rows.Item(i).Cells(4).Value = dt.Rows(i).Item(3)
                dgv.Rows.Item(i).Cells(5).Value = dt.Rows(i).Item(4)
                dgv.Rows.Item(i).Cells(6).Value = dt.Rows(i).Item(5)
                dgv.Rows.Item(i).Cells(7).Value = dt.Rows(i).Item(6)
                dgv.Rows.Item(i).Cells(8).Value = dt.Rows(i).Item(7)
            Next
        Catch ex As NullReferenceException
        End Try
    End Sub
    Public Sub LoadGridbyitemduplicate()
        Try
            Dim company As New DataTable
            dgv.Rows.Clear()
            company = item.loaddgvbyitemduplicate(cboITem.Text)
            dgv.DataSource = Nothing
            dgv.Refresh()
            dgv.DataSource = company
        Catch myerror As SqlException
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()
        Catch ex As NullReferenceException
        End Try
    End Sub
    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click
        End
    End Sub
    Private Sub txtTax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTax.TextChanged
        txtSPrice.Text = ""
        txtSPrice.Text = (Val(txtup.Text.Trim)) + ((Val(txtup.Text.Trim)) * Val(txtTax.Text.Trim) / 100) + ((Val(txtcom.Text.Trim)) * Val(txtup.Text.Trim) / 100)
    End Sub
    Private Sub txtSPrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSPrice.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnEnter.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtTax.Focus()
        End If
    End Sub

    Private Sub cb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb1.CheckedChanged
        cboITem.Text = ""
        If cb1.Checked = False Then
            loadcombo()
            LoadGrid()
        Else
            loadcomboduplicate()
            LoadGridduplicate()
        End If
    End Sub
    Public Sub autocompletecompany()
        Dim coll As New AutoCompleteStringCollection()
        coll = op.autocompletecompany()
        txtcompany.AutoCompleteCustomSource = coll
        txtcompany.AutoCompleteMode = AutoCompleteMode.Suggest
        txtcompany.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub
    Public Sub loadcategory()
        Try
            Dim i As Integer
            Dim arl As New ArrayList
            cbocatagory.Items.Clear()
            arl = op.loadcategory()
            For i = 0 To arl.Count - 1
                cbocatagory.Items.Add(arl(i))
            Next
        Catch ex As Exception

        End Try
    End Sub
    Public Sub loadcategoryduplicate()
        Try
            Dim arl As New ArrayList
            cbocatagory.DataSource = Nothing
            cbocatagory.Items.Clear()
            arl = op.loadcategoryduplicate()
            cbocatagory.DataSource = arl
            cbocatagory.DisplayMember = "CATEGORY"
        Catch ex As Exception

        End Try
    End Sub
    Public Sub loadsubcategoryduplicate()
        Try
            Dim arl As New ArrayList
            cbosubcategory.DataSource = Nothing
            cbosubcategory.Items.Clear()
            arl = op.loadsubcategoryduplicate()
            cbosubcategory.DataSource = arl
            cbosubcategory.DisplayMember = "SUBCATEGORY"
        Catch ex As Exception

        End Try
    End Sub
    Public Sub autocompleteitem()
        Dim coll As New AutoCompleteStringCollection()
        coll = op.autocompleteitem()
        txtitem.AutoCompleteCustomSource = coll
        txtitem.AutoCompleteMode = AutoCompleteMode.Suggest
        txtitem.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub

    Private Sub txtopeningstock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            btnEnter.Focus()
        End If
    End Sub

    Private Sub cbocatagory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbocatagory.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtcompany.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtbarcode.Focus()
        End If
    End Sub

    Private Sub txtsearchcompany_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsearchcompany.TextChanged
        If cb1.Checked = False Then
            LoadGridbycompany()
        Else
            Try
                LoadGridbycompanyduplicate()
            Catch myerror As SqlException
                UniversalMaster.MenuStrip.Enabled = False
                Me.Close()
                login.Show()
                login.Txt_pwd.Text = ""
                login.Txt_user.Text = ""
                login.Focus()
                login.Txt_user.Focus()
            End Try
        End If
    End Sub
    Private Sub txtsearchcategory_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsearchcategory.TextChanged
        If cb1.Checked = False Then
            LoadGridbycategory()
        Else
            Try
                LoadGridbycategoryduplicate()
            Catch myerror As SqlException
                UniversalMaster.MenuStrip.Enabled = False
                Me.Close()
                login.Show()
                login.Txt_pwd.Text = ""
                login.Txt_user.Text = ""
                login.Focus()
                login.Txt_user.Focus()
            End Try
        End If
    End Sub

    Private Sub btnEnter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnEnter.KeyDown
        If e.KeyCode = Keys.Escape Then
            txtequatingqty.Focus()
        End If
    End Sub

    Private Sub txtcom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcom.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtwcomm.Focus()
            txtSPrice.Text = ""
            txtSPrice.Text = (Val(txtup.Text)) + ((Val(txtcom.Text)) * Val(txtup.Text) / 100) + ((Val(txtTax.Text)) * Val(txtup.Text) / 100)
        End If
        If e.KeyCode = Keys.Escape Then
            txtitem.Focus()
        End If
    End Sub

    Private Sub txtup_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtup.TextChanged
        txtSPrice.Text = (Val(txtup.Text)) + ((Val(txtcom.Text)) * Val(txtup.Text) / 100) + ((Val(txtTax.Text)) * Val(txtup.Text) / 100)
    End Sub

    Private Sub txtcom_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcom.TextChanged
        txtSPrice.Text = ""
        txtSPrice.Text = (Val(txtup.Text)) + ((Val(txtcom.Text)) * Val(txtup.Text) / 100) + ((Val(txtTax.Text)) * Val(txtup.Text) / 100)
    End Sub

    Private Sub txtwcomm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtwcomm.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnEnter.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtitem.Focus()
        End If
    End Sub

    Private Sub btnModify_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnModify.KeyDown
        If e.KeyCode = Keys.Escape Then
            txtequatingqty.Focus()
        End If
    End Sub
    Private Sub Label2_Click(sender As System.Object, e As System.EventArgs) Handles Label2.Click
    End Sub
    Private Sub cbosubcategory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbosubcategory.KeyDown

        If e.KeyCode = Keys.Enter Then
            txtitem.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtcompany.Focus()
        End If
    End Sub
    Private Sub btnupdate_Click(sender As System.Object, e As System.EventArgs) Handles btnupdate.Click
        If Usr.Right_To_Mod_Mst = False Then
            MsgBox("You Have No Rights To Modify Masters", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim barcode As String
        If txtbarcode.Text = "" Then
            barcode = txtItemCode.Text.Trim
        Else
            barcode = txtbarcode.Text.Trim
        End If
        If MsgBox("Are you sure to change the barcode", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
            Dim value1 As Integer = 0
            value1 = item.Checkduplicate_barcodeupdate(barcode, txtItemCode.Text.Trim)
            If value1 = 1 Then
                MsgBox("The item with this Barcode is already entered for another Item", MsgBoxStyle.Information, "Invalid")
                txtbarcode.Text = ""
                txtbarcode.Focus()
                Exit Sub
            Else
                Dim value As Integer = 0
                value = updatebarcode(barcode.Trim, txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, cbocatagory.Text.Trim.ToUpper, txtItemCode.Text.Trim.ToUpper)
                If value > 0 Then
                    Dim value3 As Integer = 0
                    value3 = updatestockbarcode(barcode.Trim, txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, cbocatagory.Text.Trim.ToUpper, txtItemCode.Text.Trim.ToUpper)
                End If
                If value > 0 Then
                End If
            End If
        Else
            Exit Sub
        End If
    End Sub
    Public Function updatebarcode(ByVal barcode As String, ByVal company As String, ByVal item As String, ByVal category As String, ByVal icode As String) As Integer
        'update barcode in itemmaster
        Dim qry As String
        qry = "Update Itemmaster set barcode1=@barcode1 where  ItemCode=@ItemCode"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = category
        cmd.Parameters.Add("@barcode1", SqlDbType.VarChar, 500).Value = barcode
        cmd.Parameters.Add("@Itemcode", SqlDbType.VarChar, 500).Value = icode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim value1 As Integer
        Try
            value1 = cmd.ExecuteNonQuery()
        Finally
            con.dupcon.Close()
        End Try
        Return value1
    End Function
    Public Function updatestockbarcode(ByVal barcode As String, ByVal company As String, ByVal item As String, ByVal category As String, ByVal icode As String) As Integer
        Dim qry As String
        qry = "Update stockreport set barcode=@barcode where ItemCode=@ItemCode"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = category
        cmd.Parameters.Add("@barcode", SqlDbType.VarChar, 500).Value = barcode
        cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 500).Value = icode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim value2 As Integer
        Try
            value2 = cmd.ExecuteNonQuery()
        Finally
            con.dupcon.Close()
        End Try
        Return value2
    End Function
    Private Sub txtbarcode_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtbarcode.KeyDown
        If e.KeyCode = Keys.Enter Then
            cbocatagory.Focus()
        End If
    End Sub
    Private Sub txtequatingqty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtequatingqty.KeyDown
        If e.KeyCode = Keys.Enter Then
            txthsn.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtSunit.Focus()
        End If
    End Sub
End Class
