' Fills the item grid from search boxes, loads autocomplete and category lists, keeps the selling
' price and equating quantity in step with their input boxes, and moves focus between inputs on
' Enter and Escape. The cb1 check box picks between two grid modes. Unchecked, each LoadGridby
' method clears dgv and copies rows from the item object's DataTable cell by cell. Checked, the
' duplicate methods bind the returned DataTable straight to dgv.DataSource. Most checked-mode
' paths treat a SqlException as an ended session: they disable the main menu, close this form and
' return the user to a blank login form.
Imports MySql.Data.MySqlClient
Imports System.Drawing
Partial Public Class ItemsMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unchecked-mode search by item group. Cells 1 to 8 get the first eight result columns in
    ''' order and cell 0 is never written. Column 8 and the wsper and rsper columns go to the named
    ''' HSN and percentage cells. Only NullReferenceException is caught, so a result without a wsper
    ''' or rsper column raises an ArgumentException that leaves this method.
    ''' </summary>
    Sub LoadGridbygroup()
        Try

            Dim dt As New DataTable()
            Dim ROW As Integer
            dgv.Rows.Clear()
            ' Substring(0) returns the whole text, so typing tools sends %tools% to the item
            ' layer, and an empty box sends %%.
            dt = item.loaddgvbygroup("%" & txtItemGroup.Text.Substring(0) & "%")

            For i As Integer = 0 To dt.Rows.Count - 1
                ' NewRowIndex is the index of the blank new-row placeholder, and Rows.Add inserts
                ' just above it, so the added row takes that index and ROW addresses it. This
                ' needs the grid to allow user-added rows, because otherwise NewRowIndex is -1.
                ROW = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(ROW).Cells(1).Value = dt.Rows(i)(0)
                dgv.Rows(ROW).Cells(2).Value = dt.Rows(i)(1)
                dgv.Rows(ROW).Cells(3).Value = dt.Rows(i)(2)
                dgv.Rows(ROW).Cells(4).Value = dt.Rows(i)(3)
                dgv.Rows(ROW).Cells(5).Value = dt.Rows(i)(4)
                dgv.Rows(ROW).Cells(6).Value = dt.Rows(i)(5)
                dgv.Rows(ROW).Cells(7).Value = dt.Rows(i)(6)
                dgv.Rows(ROW).Cells(8).Value = dt.Rows(i)(7)
                dgv.Rows(ROW).Cells("colhsn").Value = dt.Rows(i)(8)
                dgv.Rows(ROW).Cells("colwsellng").Value = dt.Rows(i)("wsper")
                dgv.Rows(ROW).Cells("colreper").Value = dt.Rows(i)("rsper")

            Next
        Catch ex As System.NullReferenceException
        End Try
    End Sub
    ''' <summary>
    ''' Same cell-by-cell fill as LoadGridbygroup, but the category search box is passed to
    ''' loaddgvbycategory.
    ''' </summary>
    Sub LoadGridbycategory()
        Try
            Dim dt As New DataTable()
            Dim ROW As Integer

            dgv.Rows.Clear()
            dt = item.loaddgvbycategory("%" & txtsearchcategory.Text.Substring(0) & "%")

            For i As Integer = 0 To dt.Rows.Count - 1
                ROW = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(ROW).Cells(1).Value = dt.Rows(i)(0)
                dgv.Rows(ROW).Cells(2).Value = dt.Rows(i)(1)
                dgv.Rows(ROW).Cells(3).Value = dt.Rows(i)(2)
                dgv.Rows(ROW).Cells(4).Value = dt.Rows(i)(3)
                dgv.Rows(ROW).Cells(5).Value = dt.Rows(i)(4)
                dgv.Rows(ROW).Cells(6).Value = dt.Rows(i)(5)
                dgv.Rows(ROW).Cells(7).Value = dt.Rows(i)(6)
                dgv.Rows(ROW).Cells(8).Value = dt.Rows(i)(7)

                dgv.Rows(ROW).Cells("colhsn").Value = dt.Rows(i)(8)
                dgv.Rows(ROW).Cells("colwsellng").Value = dt.Rows(i)("wsper")
                dgv.Rows(ROW).Cells("colreper").Value = dt.Rows(i)("rsper")

            Next
        Catch ex As System.NullReferenceException
        End Try
    End Sub
    ''' <summary>
    ''' Checked-mode category search. The batch table is bound instead of copied, so the grid's
    ''' columns follow that table rather than the fixed cell positions.
    ''' </summary>
    Sub LoadGridbycategoryduplicate()
        Try
            Dim dt As New DataTable()
            dt = item.loaddgvbycategoryduplicate_BATCH("%" & txtsearchcategory.Text.Substring(0) & "%")

            ' Setting DataSource to Nothing and refreshing detaches the previous table and
            ' repaints the grid before the new table is attached.
            dgv.DataSource = Nothing
            dgv.Refresh()
            dgv.DataSource = dt
        Catch ex As System.NullReferenceException
        End Try
    End Sub
    ''' <summary>
    ''' Same cell-by-cell fill as LoadGridbygroup, driven by the company search box through
    ''' loaddgvbycompany.
    ''' </summary>
    Sub LoadGridbycompany()
        Try
            Dim dt As New DataTable()
            Dim ROW As Integer

            dgv.Rows.Clear()
            dt = item.loaddgvbycompany("%" & txtsearchcompany.Text.Substring(0) & "%")

            For i As Integer = 0 To dt.Rows.Count - 1
                ROW = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(ROW).Cells(1).Value = dt.Rows(i)(0)
                dgv.Rows(ROW).Cells(2).Value = dt.Rows(i)(1)
                dgv.Rows(ROW).Cells(3).Value = dt.Rows(i)(2)
                dgv.Rows(ROW).Cells(4).Value = dt.Rows(i)(3)
                dgv.Rows(ROW).Cells(5).Value = dt.Rows(i)(4)
                dgv.Rows(ROW).Cells(6).Value = dt.Rows(i)(5)
                dgv.Rows(ROW).Cells(7).Value = dt.Rows(i)(6)
                dgv.Rows(ROW).Cells(8).Value = dt.Rows(i)(7)

                dgv.Rows(ROW).Cells("colhsn").Value = dt.Rows(i)(8)
                dgv.Rows(ROW).Cells("colwsellng").Value = dt.Rows(i)("wsper")
                dgv.Rows(ROW).Cells("colreper").Value = dt.Rows(i)("rsper")


            Next
        Catch ex As System.NullReferenceException
        End Try
    End Sub
    ''' <summary>
    ''' Checked-mode group search. A SqlException is handled here, so callers never see one from
    ''' this method.
    ''' </summary>
    Sub LoadGridbygroupduplicate()
        Try
            Dim dt As New DataTable()
            dt = item.loaddgvbygroupduplicate_BATCH("%" & txtItemGroup.Text.Substring(0) & "%")

            dgv.DataSource = Nothing
            dgv.Refresh()
            dgv.DataSource = dt
        Catch ex As System.Data.SqlClient.SqlException
            ' Disabling the main form's menu strip stops other screens from opening until the user
            ' signs in again. The login boxes are blanked and the user name box takes focus, so
            ' the next keystrokes go there.
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()

        Catch ex As System.NullReferenceException

        End Try
    End Sub
    ''' <summary>
    ''' Checked-mode company search. It is bound in the same way as the other duplicate loads.
    ''' </summary>
    Sub LoadGridbycompanyduplicate()
        Try
            Dim dt As New DataTable()
            ' Only this search upper-cases its text before adding the wildcards, so typing acme
            ' sends %ACME%.
            dt = item.loaddgvbycompanyduplicate_BATCH("%" & txtsearchcompany.Text.ToUpper.Substring(0) & "%")

            dgv.DataSource = Nothing
            dgv.Refresh()
            dgv.DataSource = dt

        Catch ex As System.Data.SqlClient.SqlException
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()

        Catch ex As System.NullReferenceException

        End Try
    End Sub
    ''' <summary>
    ''' Runs LoadGrid when cb1 is unchecked and LoadGridduplicate when it is checked. Only the
    ''' checked path turns a SqlException into a return to login.
    ''' </summary>
    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click


        If cb1.Checked = False Then
            LoadGrid()
        Else
            Try
                LoadGridduplicate()

            Catch ex As System.Data.SqlClient.SqlException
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

    ''' <summary>
    ''' Always uses the unchecked-mode fill, whatever the state of cb1.
    ''' </summary>
    Private Sub btnSearch1_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch1.Click
        LoadGridbyitem()
    End Sub

    ''' <summary>
    ''' Picking an item reloads the grid for the current mode, with the same SqlException handling
    ''' as btnSearch_Click.
    ''' </summary>
    Private Sub cboITem_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboITem.SelectedIndexChanged
        If cb1.Checked = False Then
            LoadGridbyitem()
        Else
            Try
                LoadGridbyitemduplicate()
            Catch ex As System.Data.SqlClient.SqlException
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
    ''' <summary>
    ''' Passes the combo text as it is, without % wildcards, and copies only the first eight
    ''' columns. The HSN and percentage cells stay empty for these rows.
    ''' </summary>
    Sub LoadGridbyitem()

        Try
            Dim dt As New DataTable()
            Dim ROW As Integer

            ' DataSource is cleared first because Rows.Clear throws while the grid is data-bound,
            ' which it is after any checked-mode load.
            dgv.DataSource = Nothing
            dgv.Rows.Clear()
            dt = item.loaddgvbyitem(cboITem.Text)

            For i As Integer = 0 To dt.Rows.Count - 1
                ROW = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(ROW).Cells(1).Value = dt.Rows(i)(0)
                dgv.Rows(ROW).Cells(2).Value = dt.Rows(i)(1)
                dgv.Rows(ROW).Cells(3).Value = dt.Rows(i)(2)
                dgv.Rows(ROW).Cells(4).Value = dt.Rows(i)(3)
                dgv.Rows(ROW).Cells(5).Value = dt.Rows(i)(4)
                dgv.Rows(ROW).Cells(6).Value = dt.Rows(i)(5)
                dgv.Rows(ROW).Cells(7).Value = dt.Rows(i)(6)
                dgv.Rows(ROW).Cells(8).Value = dt.Rows(i)(7)

            Next
        Catch ex As System.NullReferenceException
        End Try

    End Sub
    ''' <summary>
    ''' Checked-mode lookup by the exact combo text. Rows left by an unchecked-mode load are cleared
    ''' before the table is bound.
    ''' </summary>
    Sub LoadGridbyitemduplicate()

        Try
            Dim dt As New DataTable()


            dgv.DataSource = Nothing
            dgv.Rows.Clear()
            dt = item.loaddgvbyitemduplicate(cboITem.Text)

            dgv.DataSource = Nothing
            dgv.Refresh()
            dgv.DataSource = dt
        Catch ex As System.Data.SqlClient.SqlException
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()

        Catch ex As System.NullReferenceException
        End Try
    End Sub
    ''' <summary>
    ''' End stops the whole application at once, not just this form.
    ''' </summary>
    Private Sub Label11_Click(sender As System.Object, e As System.EventArgs) Handles Label11.Click
        End
    End Sub



    ''' <summary>
    ''' Selling price is the unit price plus tax percent of it plus commission percent of it. With
    ''' txtup 200, txtTax 5 and txtcom 10: 200 + 200*5/100 + 10*200/100 = 200 + 10 + 20 = 230. Val
    ''' reads only a leading number, so an empty tax or commission box counts as 0 and the price
    ''' equals the unit price.
    ''' </summary>
    Private Sub txtTax_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTax.TextChanged
        txtSPrice.Text = ""
        txtSPrice.Text = (Val(txtup.Text.Trim)) + ((Val(txtup.Text.Trim)) * (Val(txtTax.Text.Trim)) / 100) + ((Val(txtcom.Text.Trim)) * (Val(txtup.Text.Trim)) / 100)
    End Sub

    ''' <summary>
    ''' Enter jumps to the save button and Escape goes back to the tax box.
    ''' </summary>
    Private Sub txtSPrice_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSPrice.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnEnter.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtTax.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Switching mode reloads the item combo and the grid for the new mode. The combo text is
    ''' cleared first so an old item filter does not carry over. In the checked path a SqlException
    ''' disables the menu and shows login, but unlike the other handlers it leaves this form open.
    ''' </summary>
    Private Sub cb1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb1.CheckedChanged
        cboITem.Text = ""
        If cb1.Checked = False Then
            loadcombo()

            LoadGrid()
        Else
            Try
                loadcomboduplicate()
                LoadGridduplicate()
            Catch ex As System.Data.SqlClient.SqlException
                UniversalMaster.MenuStrip.Enabled = False
                login.Show()
                login.Txt_pwd.Text = ""
                login.Txt_user.Text = ""
                login.Focus()
                login.Txt_user.Focus()

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Suggest mode lists matches in a drop-down without completing the text in the box. The empty
    ''' collection created on the declaring line is replaced by the one op returns.
    ''' </summary>
    Sub autocompletehsn()
        Dim st As New AutoCompleteStringCollection
        st = op.autocompletehsn
        txthsn.AutoCompleteCustomSource = st
        txthsn.AutoCompleteMode = AutoCompleteMode.Suggest
        txthsn.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub
    Sub autocompletecompany()
        Dim st As New AutoCompleteStringCollection
        st = op.autocompletecompany
        txtcompany.AutoCompleteCustomSource = st
        txtcompany.AutoCompleteMode = AutoCompleteMode.Suggest
        txtcompany.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub
    ''' <summary>
    ''' Does the same as autocompleteitem: both attach op.autocompleteitem to txtitem.
    ''' </summary>
    Sub autocompleteitem1()
        Dim st As New AutoCompleteStringCollection
        st = op.autocompleteitem
        txtitem.AutoCompleteCustomSource = st
        txtitem.AutoCompleteMode = AutoCompleteMode.Suggest
        txtitem.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub

    ''' <summary>
    ''' Adds category entries to cbocatagory one at a time. Every exception is swallowed, so a
    ''' failed load leaves the list empty or partly filled after Clear.
    ''' </summary>
    Sub loadcategory()
        Dim category As New ArrayList
        Try
            category = New ArrayList
            cbocatagory.Items.Clear()
            category = op.loadcategory()

            For i As Integer = 0 To category.Count - 1
                cbocatagory.Items.Add(category(i))

            Next

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Binds the list instead of adding items. DisplayMember Category makes the combo show each
    ''' entry's Category property, or the entry's own text when there is no such property. Every
    ''' exception is swallowed.
    ''' </summary>
    Sub loadcategoryduplicate()
        Dim category As New ArrayList
        Try
            category = New ArrayList
            cbocatagory.Items.Clear()
            category = op.loadcategoryduplicate()
            cbocatagory.DataSource = category
            cbocatagory.DisplayMember = "Category"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same binding as loadcategoryduplicate, shown through the SubCategory property in
    ''' cbosubcategory.
    ''' </summary>
    Sub loadsubcategoryduplicate()
        Dim subcategory As New ArrayList
        Try
            subcategory = New ArrayList
            cbosubcategory.Items.Clear()
            subcategory = op.loadsubcategoryduplicate()
            cbosubcategory.DataSource = subcategory
            cbosubcategory.DisplayMember = "SubCategory"
        Catch ex As Exception

        End Try
    End Sub
    Sub autocompleteitem()
        Dim st As New AutoCompleteStringCollection
        st = op.autocompleteitem
        txtitem.AutoCompleteCustomSource = st
        txtitem.AutoCompleteMode = AutoCompleteMode.Suggest
        txtitem.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub

    Private Sub txtopeningstock_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            btnEnter.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves on to the company box.
    ''' </summary>
    Private Sub cbocatagory_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cbocatagory.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtcompany.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Runs on every keystroke, so each change re-queries the company search in the current mode.
    ''' </summary>
    Private Sub txtsearchcompany_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtsearchcompany.TextChanged
        If cb1.Checked = False Then
            LoadGridbycompany()
        Else
            Try
                LoadGridbycompanyduplicate()
            Catch ex As System.Data.SqlClient.SqlException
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

    ''' <summary>
    ''' Runs on every keystroke in the category box, with the same mode choice and SqlException
    ''' handling as the company search.
    ''' </summary>
    Private Sub txtsearchcategory_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtsearchcategory.TextChanged
        If cb1.Checked = False Then
            LoadGridbycategory()
        Else
            Try
                LoadGridbycategoryduplicate()
            Catch ex As System.Data.SqlClient.SqlException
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

    ''' <summary>
    ''' Escape on the save button returns to the item box.
    ''' </summary>
    Private Sub btnEnter_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles btnEnter.KeyDown
        If e.KeyCode = Keys.Escape Then
            txtitem.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to txtwcomm and recomputes the price with the same formula as
    ''' txtTax_TextChanged. The price is refreshed even if no text changed.
    ''' </summary>
    Private Sub txtcom_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtcom.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtwcomm.Focus()
            txtSPrice.Text = ""
            txtSPrice.Text = (Val(txtup.Text)) + (Val(txtcom.Text) * (Val(txtup.Text)) / 100) + ((Val(txtTax.Text)) * (Val(txtup.Text)) / 100)
        End If
        If e.KeyCode = Keys.Escape Then
            txtitem.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Recomputes on every edit of the unit price, so txtSPrice follows txtup, txtcom and txtTax
    ''' whichever one changes.
    ''' </summary>
    Private Sub txtup_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtup.TextChanged
        txtSPrice.Text = (Val(txtup.Text)) + (Val(txtcom.Text) * (Val(txtup.Text)) / 100) + ((Val(txtTax.Text)) * (Val(txtup.Text)) / 100)
    End Sub

    ''' <summary>
    ''' Same recalculation when the commission text changes.
    ''' </summary>
    Private Sub txtcom_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtcom.TextChanged
        txtSPrice.Text = ""
        txtSPrice.Text = (Val(txtup.Text)) + (Val(txtcom.Text) * (Val(txtup.Text)) / 100) + ((Val(txtTax.Text)) * (Val(txtup.Text)) / 100)
    End Sub

    ''' <summary>
    ''' Enter jumps to the save button and Escape goes back to the item box.
    ''' </summary>
    Private Sub txtwcomm_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtwcomm.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnEnter.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtitem.Focus()
        End If
    End Sub

    Private Sub btnModify_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles btnModify.KeyDown
        If e.KeyCode = Keys.Escape Then
            txtitem.Focus()
        End If
    End Sub

    Private Sub Label2_Click(sender As System.Object, e As System.EventArgs) Handles Label2.Click

    End Sub

    ''' <summary>
    ''' Enter moves forward to the item box and Escape goes back to company.
    ''' </summary>
    Private Sub cbosubcategory_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cbosubcategory.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtitem.Focus()

        End If
        If e.KeyCode = Keys.Escape Then
            txtcompany.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter walks forward from txtPunit to txtSunit to txtequatingqty to txthsn, and Escape walks
    ''' back the same way. Escape here goes to txtRsper.
    ''' </summary>
    Private Sub txtPunit_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPunit.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSunit.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtRsper.Focus()

        End If
    End Sub

    Private Sub txtSunit_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSunit.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtequatingqty.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtPunit.Focus()

        End If
    End Sub

    Private Sub txtequatingqty_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtequatingqty.KeyDown
        If e.KeyCode = Keys.Enter Then
            txthsn.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtSunit.Focus()

        End If
    End Sub

    ''' <summary>
    ''' When both unit boxes match, ignoring case and surrounding spaces, the equating quantity is
    ''' set to 1 and locked. For example, kg and " KG " both become KG, so the box shows 1 and turns
    ''' read-only. Two empty boxes also count as matching. Different units unlock the box but keep
    ''' whatever was typed.
    ''' </summary>
    Private Sub txtPunit_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPunit.TextChanged
        If txtSunit.Text.Trim.ToUpper <> txtPunit.Text.Trim.ToUpper Then
            txtequatingqty.ReadOnly = False
        Else
            txtequatingqty.Text = 1
            txtequatingqty.ReadOnly = True

        End If
    End Sub

    ''' <summary>
    ''' Mirrors txtPunit_TextChanged, so the rule holds whichever unit box changes last.
    ''' </summary>
    Private Sub txtSunit_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSunit.TextChanged
        If txtSunit.Text.Trim.ToUpper <> txtPunit.Text.Trim.ToUpper Then
            txtequatingqty.ReadOnly = False
        Else
            txtequatingqty.Text = 1
            txtequatingqty.ReadOnly = True
        End If
    End Sub

    Private Sub ItemsMaster_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    End Sub

    ''' <summary>
    ''' Shows ItemMaster1 as an MDI child of UniversalMaster, placed in its Panel1 at x 0 and y 25,
    ''' and then closes this form.
    ''' </summary>
    Private Sub btnitemimage_Click(sender As System.Object, e As System.EventArgs) Handles btnitemimage.Click
        ItemMaster1.MdiParent = UniversalMaster
        UniversalMaster.Panel1.Controls.Add(ItemMaster1)
        ItemMaster1.Location = New Point(0, 25)
        ItemMaster1.Show()
        Me.Close()
    End Sub
End Class
