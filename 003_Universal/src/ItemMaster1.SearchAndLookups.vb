' Searches and fills the item grid Dgv, loads the category and subcategory combo boxes and
' autocomplete lists, and works out the selling price on the form. Each grid loader clears Dgv,
' gets a DataTable from one of the item object's loaddgv methods using a search box or cboITem,
' and adds one grid row per table row. The search handlers read cb1 on every call: when unchecked
' they use the plain loaders, and when checked they use the duplicate loaders. On those duplicate
' paths, a SqlClient.SqlException closes this form and sends the user back to the login form with
' the menu disabled. Key handlers move focus between the entry fields and btnEnter.
Imports MySql.Data.MySqlClient
Partial Public Class ItemMaster1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills Dgv from the duplicate category search. The text in txtsearchcategory is put between
    ''' percent signs, and Substring(0) returns the whole string. Table columns 7 and 15 are never
    ''' read. Columns 10 and 11 go to the sale and purchase unit cells in reverse order. The columns
    ''' named wsper and rsper must exist in the returned table, or the lookup throws.
    ''' </summary>
    Sub LoadGridbycategoryduplicate()
        Try

            Dim dtgrid As New DataTable
            Dim F(), b, C, count As Integer
            Dgv.Rows.Clear()
            dtgrid = item.loaddgvbycategoryduplicate("%" + txtsearchcategory.Text.Substring(0) + "%")
            For b = 0 To dtgrid.Rows.Count - 1
                ' NewRowIndex is the index of the grid's blank new row. Rows.Add puts the added
                ' row at that index, so C points at the row just added. This needs the grid to
                ' show its new row, because NewRowIndex is -1 when it does not.
                C = Dgv.NewRowIndex
                Dgv.Rows.Add()
                Dgv.Rows(C).Cells("COLitemcode").Value = dtgrid.Rows(b)(0)
                Dgv.Rows(C).Cells("colcategory").Value = dtgrid.Rows(b)(1)
                Dgv.Rows(C).Cells("colItem").Value = dtgrid.Rows(b)(2)
                Dgv.Rows(C).Cells("colnos").Value = dtgrid.Rows(b)(3)
                Dgv.Rows(C).Cells("colup").Value = dtgrid.Rows(b)(4)
                Dgv.Rows(C).Cells("colcom").Value = dtgrid.Rows(b)(5)
                Dgv.Rows(C).Cells("colTaxPercent").Value = dtgrid.Rows(b)(6)
                Dgv.Rows(C).Cells("colwcomm").Value = dtgrid.Rows(b)(8)
                Dgv.Rows(C).Cells("colSubCategory").Value = dtgrid.Rows(b)(9)
                Dgv.Rows(C).Cells("colPunit").Value = dtgrid.Rows(b)(11)
                Dgv.Rows(C).Cells("colSunit").Value = dtgrid.Rows(b)(10)
                Dgv.Rows(C).Cells("colequatingunit").Value = dtgrid.Rows(b)(12)
                Dgv.Rows(C).Cells("image").Value = dtgrid.Rows(b)(14)
                Dgv.Rows(C).Cells("name").Value = dtgrid.Rows(b)(13)
                Dgv.Rows(C).Cells("colhsn").Value = dtgrid.Rows(b)(16)
                Dgv.Rows(C).Cells("colwsellng").Value = dtgrid.Rows(b)("wsper")
                Dgv.Rows(C).Cells("colreper").Value = dtgrid.Rows(b)("rsper")

            Next
        Catch vk As NullReferenceException
            ' A null result from the item object stops the fill here, and the rows added so far
            ' stay in the grid.
            Exit Sub

        End Try
    End Sub
    ''' <summary>
    ''' Fills Dgv from the plain company search. Unlike the named-cell loaders, it writes table
    ''' columns 0 to 7 into grid cells 1 to 8 by position, so grid column 0 stays empty. It reads
    ''' HSN from column 8 and needs columns named wsper and rsper. If the grid's column order
    ''' changes, these values land in the wrong cells.
    ''' </summary>
    Sub LoadGridbycompany()
        Try

            Dim dtgrid As New DataTable
            Dim F(), b, C, count As Integer
            Dgv.Rows.Clear()
            dtgrid = item.loaddgvbycompany("%" + txtsearchcompany.Text.Substring(0) + "%")
            For b = 0 To dtgrid.Rows.Count - 1
                C = Dgv.NewRowIndex
                Dgv.Rows.Add()
                Dgv.Rows(C).Cells(1).Value = dtgrid.Rows(b)(0)
                Dgv.Rows(C).Cells(2).Value = dtgrid.Rows(b)(1)
                Dgv.Rows(C).Cells(3).Value = dtgrid.Rows(b)(2)
                Dgv.Rows(C).Cells(4).Value = dtgrid.Rows(b)(3)
                Dgv.Rows(C).Cells(5).Value = dtgrid.Rows(b)(4)
                Dgv.Rows(C).Cells(6).Value = dtgrid.Rows(b)(5)
                Dgv.Rows(C).Cells(7).Value = dtgrid.Rows(b)(6)
                Dgv.Rows(C).Cells(8).Value = dtgrid.Rows(b)(7)
                Dgv.Rows(C).Cells("colhsn").Value = dtgrid.Rows(b)(8)
                Dgv.Rows(C).Cells("colwsellng").Value = dtgrid.Rows(b)("wsper")
                Dgv.Rows(C).Cells("colreper").Value = dtgrid.Rows(b)("rsper")

            Next
        Catch vk As NullReferenceException
            Exit Sub

        End Try
    End Sub
    ''' <summary>
    ''' Fills Dgv from the duplicate group search on txtItemGroup. It uses the same column mapping
    ''' as the category loader: column 9 goes to subcategory, column 13 goes to name, and column 16
    ''' goes to HSN.
    ''' </summary>
    Sub LoadGridbygroupduplicate()
        Try
            Dim dtgrid As New DataTable
            Dim F(), b, C, count As Integer
            Dgv.Rows.Clear()
            dtgrid = item.loaddgvbygroupduplicate("%" + txtItemGroup.Text.Substring(0) + "%")
            For b = 0 To dtgrid.Rows.Count - 1
                C = Dgv.NewRowIndex
                Dgv.Rows.Add()
                Dgv.Rows(C).Cells("COLitemcode").Value = dtgrid.Rows(b)(0)
                Dgv.Rows(C).Cells("colcategory").Value = dtgrid.Rows(b)(1)
                Dgv.Rows(C).Cells("colItem").Value = dtgrid.Rows(b)(2)
                Dgv.Rows(C).Cells("colnos").Value = dtgrid.Rows(b)(3)
                Dgv.Rows(C).Cells("colSubCategory").Value = dtgrid.Rows(b)(9)

                Dgv.Rows(C).Cells("colup").Value = dtgrid.Rows(b)(4)
                Dgv.Rows(C).Cells("colcom").Value = dtgrid.Rows(b)(5)
                Dgv.Rows(C).Cells("colTaxPercent").Value = dtgrid.Rows(b)(6)
                Dgv.Rows(C).Cells("colwcomm").Value = dtgrid.Rows(b)(8)

                Dgv.Rows(C).Cells("colPunit").Value = dtgrid.Rows(b)(11)
                Dgv.Rows(C).Cells("colSunit").Value = dtgrid.Rows(b)(10)
                Dgv.Rows(C).Cells("colequatingunit").Value = dtgrid.Rows(b)(12)
                Dgv.Rows(C).Cells("image").Value = dtgrid.Rows(b)(14)
                Dgv.Rows(C).Cells("name").Value = dtgrid.Rows(b)(13)
                Dgv.Rows(C).Cells("colhsn").Value = dtgrid.Rows(b)(16)
                Dgv.Rows(C).Cells("colwsellng").Value = dtgrid.Rows(b)("wsper")
                Dgv.Rows(C).Cells("colreper").Value = dtgrid.Rows(b)("rsper")
            Next
        Catch vv As System.Data.SqlClient.SqlException
            ' On a SQL error the session ends for the user. The main menu is disabled, this form
            ' closes, and the login form opens with both fields cleared and focus in the user name
            ' box. The same block appears in every duplicate path of this class.
            Universal.UniversalMaster.MenuStrip.Enabled = False
            Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()

            login.Txt_user.Focus()
        Catch vkf As NullReferenceException

        End Try
    End Sub

    ''' <summary>
    ''' Fills Dgv from the duplicate company search. The search text is upper-cased before the
    ''' percent signs are added. This loader is the only one here that fills colSellingPrice, from
    ''' column 7, and it takes name from column 15, not column 13.
    ''' </summary>
    Sub LoadGridbycompanyduplicate()
        Try
            Dim dtgrid As New DataTable
            Dim F(), b, C, count As Integer
            Dgv.Rows.Clear()
            dtgrid = item.loaddgvbycompanyduplicate("%" + txtsearchcompany.Text.ToUpper.Substring(0) + "%")
            For b = 0 To dtgrid.Rows.Count - 1
                C = Dgv.NewRowIndex
                Dgv.Rows.Add()
                Dgv.Rows(C).Cells("COLitemcode").Value = dtgrid.Rows(b)(0)
                Dgv.Rows(C).Cells("colcategory").Value = dtgrid.Rows(b)(1)
                Dgv.Rows(C).Cells("colItem").Value = dtgrid.Rows(b)(2)
                Dgv.Rows(C).Cells("colnos").Value = dtgrid.Rows(b)(3)

                Dgv.Rows(C).Cells("colup").Value = dtgrid.Rows(b)(4)
                Dgv.Rows(C).Cells("colcom").Value = dtgrid.Rows(b)(5)
                Dgv.Rows(C).Cells("colTaxPercent").Value = dtgrid.Rows(b)(6)
                Dgv.Rows(C).Cells("colSellingPrice").Value = dtgrid.Rows(b)(7)
                Dgv.Rows(C).Cells("colwcomm").Value = dtgrid.Rows(b)(8)
                Dgv.Rows(C).Cells("colSubCategory").Value = dtgrid.Rows(b)(9)
                Dgv.Rows(C).Cells("colPunit").Value = dtgrid.Rows(b)(11)
                Dgv.Rows(C).Cells("colSunit").Value = dtgrid.Rows(b)(10)
                Dgv.Rows(C).Cells("colequatingunit").Value = dtgrid.Rows(b)(12)
                Dgv.Rows(C).Cells("image").Value = dtgrid.Rows(b)(14)
                Dgv.Rows(C).Cells("name").Value = dtgrid.Rows(b)(15)
                Dgv.Rows(C).Cells("colhsn").Value = dtgrid.Rows(b)(16)
                Dgv.Rows(C).Cells("colwsellng").Value = dtgrid.Rows(b)("wsper")
                Dgv.Rows(C).Cells("colreper").Value = dtgrid.Rows(b)("rsper")

            Next
        Catch vv As System.Data.SqlClient.SqlException
            Universal.UniversalMaster.MenuStrip.Enabled = False
            Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()

            login.Txt_user.Focus()
        Catch vkf As NullReferenceException

        End Try
    End Sub

    ''' <summary>
    ''' cb1 picks the data set. Unchecked runs LoadGrid, and checked runs LoadGridduplicate, with a
    ''' SQL error sending the user back to login.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If cb1.Checked = False Then
            LoadGrid()
        Else
            Try
                LoadGridduplicate()
            Catch vk As System.Data.SqlClient.SqlException
                Universal.UniversalMaster.MenuStrip.Enabled = False
                Close()
                login.Show()
                login.Txt_pwd.Text = ""
                login.Txt_user.Text = ""
                login.Focus()

                login.Txt_user.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Always uses the plain item loader, whatever the state of cb1.
    ''' </summary>
    Private Sub btnSearch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch1.Click
        LoadGridbyitem()
    End Sub

    ''' <summary>
    ''' Reloads the grid each time the chosen item changes, picking the plain or duplicate loader
    ''' from cb1.
    ''' </summary>
    Private Sub cboITem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboITem.SelectedIndexChanged
        If cb1.Checked = False Then
            LoadGridbyitem()
        Else
            Try
                LoadGridbyitemduplicate()
            Catch zvv As System.Data.SqlClient.SqlException
                Universal.UniversalMaster.MenuStrip.Enabled = False
                Close()
                login.Show()
                login.Txt_pwd.Text = ""
                login.Txt_user.Text = ""
                login.Focus()

                login.Txt_user.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Passes cboITem.Text to the query unchanged, without percent signs. It writes table columns 0
    ''' to 7 into grid cells 1 to 8 by position.
    ''' </summary>
    Sub LoadGridbyitem()
        Try
            Dim dtgrid As New DataTable
            Dim F(), b, C, count As Integer
            Dgv.Rows.Clear()
            dtgrid = item.loaddgvbyitem(cboITem.Text)
            For b = 0 To dtgrid.Rows.Count - 1
                C = Dgv.NewRowIndex
                Dgv.Rows.Add()
                Dgv.Rows(C).Cells(1).Value = dtgrid.Rows(b)(0)
                Dgv.Rows(C).Cells(2).Value = dtgrid.Rows(b)(1)
                Dgv.Rows(C).Cells(3).Value = dtgrid.Rows(b)(2)
                Dgv.Rows(C).Cells(4).Value = dtgrid.Rows(b)(3)
                Dgv.Rows(C).Cells(5).Value = dtgrid.Rows(b)(4)
                Dgv.Rows(C).Cells(6).Value = dtgrid.Rows(b)(5)
                Dgv.Rows(C).Cells(7).Value = dtgrid.Rows(b)(6)
                Dgv.Rows(C).Cells(8).Value = dtgrid.Rows(b)(7)

            Next
        Catch vk As NullReferenceException
            Exit Sub

        End Try
    End Sub
    ''' <summary>
    ''' Does the same as LoadGridbyitem but for the duplicate data set. It has its own SQL error
    ''' handling, so the handler's outer Try only sees errors raised outside this method.
    ''' </summary>
    Sub LoadGridbyitemduplicate()
        Try
            Dim dtgrid As New DataTable
            Dim F(), b, C, count As Integer
            Dgv.Rows.Clear()
            dtgrid = item.loaddgvbyitemduplicate(cboITem.Text)
            For b = 0 To dtgrid.Rows.Count - 1
                C = Dgv.NewRowIndex
                Dgv.Rows.Add()
                Dgv.Rows(C).Cells(1).Value = dtgrid.Rows(b)(0)
                Dgv.Rows(C).Cells(2).Value = dtgrid.Rows(b)(1)
                Dgv.Rows(C).Cells(3).Value = dtgrid.Rows(b)(2)
                Dgv.Rows(C).Cells(4).Value = dtgrid.Rows(b)(3)
                Dgv.Rows(C).Cells(5).Value = dtgrid.Rows(b)(4)
                Dgv.Rows(C).Cells(6).Value = dtgrid.Rows(b)(5)
                Dgv.Rows(C).Cells(7).Value = dtgrid.Rows(b)(6)
                Dgv.Rows(C).Cells(8).Value = dtgrid.Rows(b)(7)

            Next
        Catch vv As System.Data.SqlClient.SqlException
            Universal.UniversalMaster.MenuStrip.Enabled = False
            Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()

            login.Txt_user.Focus()
        Catch vkf As NullReferenceException

        End Try

    End Sub
    ''' <summary>
    ''' End stops the whole application at once, without closing the forms one by one.
    ''' </summary>
    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click
        End
    End Sub
    ''' <summary>
    ''' Selling price is the unit price plus tax and commission, each a percentage of the unit
    ''' price. For example, unit price 100, tax 5 and commission 10 give 100 + 5 + 10 = 115. Val
    ''' turns empty or non-numeric text into 0, so a blank tax box gives the unit price plus
    ''' commission only.
    ''' </summary>
    Private Sub txtTax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTax.TextChanged
        txtSPrice.Text = ""
        txtSPrice.Text = Val(txtup.Text.Trim) + Val(txtup.Text.Trim) * Val(txtTax.Text.Trim) / 100 + (Val(txtcom.Text.Trim) * Val(txtup.Text.Trim)) / 100
    End Sub

    ''' <summary>
    ''' Enter moves on to btnEnter, and Escape steps back to the tax box.
    ''' </summary>
    Private Sub txtSPrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSPrice.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnEnter.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtTax.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Switching cb1 clears the item filter. It then reloads the item combo and the grid from the
    ''' data set now chosen: plain when unchecked, duplicate when checked.
    ''' </summary>
    Private Sub cb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb1.CheckedChanged
        cboITem.Text = ""
        If cb1.Checked = False Then
            loadcombo()
            LoadGrid()
        Else

            Try
                loadcomboduplicate()
                LoadGridduplicate()
            Catch ec As System.Data.SqlClient.SqlException
                Universal.UniversalMaster.MenuStrip.Enabled = False
                Close()
                login.Show()
                login.Txt_pwd.Text = ""
                login.Txt_user.Text = ""
                login.Focus()

                login.Txt_user.Focus()
            End Try


        End If

    End Sub
    ''' <summary>
    ''' Binds the company text box to suggestions from op. Suggest mode shows a drop-down list
    ''' without filling in the text. The CustomSource setting is needed for the box to use the bound
    ''' collection.
    ''' </summary>
    Sub autocompletecompany()
        Dim autocompletecoll As New AutoCompleteStringCollection()
        autocompletecoll = op.autocompletecompany
        txtcompany.AutoCompleteCustomSource = autocompletecoll
        txtcompany.AutoCompleteMode = AutoCompleteMode.Suggest
        txtcompany.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub
    ''' <summary>
    ''' Refills cbocatagory with the list from op.loadcategory, keeping its order. Any exception is
    ''' swallowed, so the combo may be left empty or part filled.
    ''' </summary>
    Sub loadcategory()
        Try
            Dim dt As New ArrayList
            Dim dtrow As DataRow
            Dim i As Integer
            cbocatagory.Items.Clear()
            dt = op.loadcategory

            For i = 0 To dt.Count - 1
                cbocatagory.Items.Add(dt.Item(i))
            Next
        Catch ve As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Does the same as loadcategory but reads op.loadcategoryduplicate.
    ''' </summary>
    Sub loadcategoryduplicate()
        Try
            Dim dt As New ArrayList
            Dim dtrow As DataRow
            Dim i As Integer
            cbocatagory.Items.Clear()
            dt = op.loadcategoryduplicate

            For i = 0 To dt.Count - 1
                cbocatagory.Items.Add(dt.Item(i))
            Next
        Catch ve As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Refills cbosubcategory from op.loadsubcategoryduplicate. Any exception is swallowed, as in
    ''' the category loaders.
    ''' </summary>
    Sub loadsubcategoryduplicate()
        Try
            Dim dt As New ArrayList
            Dim dtrow As DataRow
            Dim i As Integer
            cbosubcategory.Items.Clear()
            dt = op.loadsubcategoryduplicate

            For i = 0 To dt.Count - 1
                cbosubcategory.Items.Add(dt.Item(i))
            Next
        Catch ve As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sets up suggest-style autocomplete on txtitem. It fills the list from
    ''' op.autocompletecompany.
    ''' </summary>
    Sub autocompleteitem()
        Dim autocompletecoll As New AutoCompleteStringCollection()
        autocompletecoll = op.autocompletecompany
        txtitem.AutoCompleteCustomSource = autocompletecoll
        txtitem.AutoCompleteMode = AutoCompleteMode.Suggest
        txtitem.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub

    ''' <summary>
    ''' This has no Handles clause, so it runs only if it is attached somewhere else. Enter moves
    ''' focus to btnEnter.
    ''' </summary>
    Private Sub txtopeningstock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            btnEnter.Focus()
        End If

    End Sub


    ''' <summary>
    ''' Enter in the category combo moves on to the company box.
    ''' </summary>
    Private Sub cbocatagory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbocatagory.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtcompany.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Runs a new query on every keystroke in the company search box. A checked cb1 selects the
    ''' duplicate loader.
    ''' </summary>
    Private Sub txtsearchcompany_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsearchcompany.TextChanged
        If cb1.Checked = False Then
            LoadGridbycompany()
        Else
            Try
                LoadGridbycompanyduplicate()
            Catch zvv As System.Data.SqlClient.SqlException
                Universal.UniversalMaster.MenuStrip.Enabled = False
                Close()
                login.Show()
                login.Txt_pwd.Text = ""
                login.Txt_user.Text = ""
                login.Focus()

                login.Txt_user.Focus()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Requeries on every keystroke in the category search box. It picks LoadGridbycategory or its
    ''' duplicate version from cb1.
    ''' </summary>
    Private Sub txtsearchcategory_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsearchcategory.TextChanged
        If cb1.Checked = False Then
            LoadGridbycategory()
        Else
            Try
                LoadGridbycategoryduplicate()
            Catch ck As System.Data.SqlClient.SqlException
                Universal.UniversalMaster.MenuStrip.Enabled = False
                Close()
                login.Show()
                login.Txt_pwd.Text = ""
                login.Txt_user.Text = ""
                login.Focus()

                login.Txt_user.Focus()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Escape on btnEnter sends focus back to the item box, so the user can start the next entry.
    ''' </summary>
    Private Sub btnEnter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnEnter.KeyDown
        If e.KeyCode = Keys.Escape Then
            txtitem.Focus()
        End If

    End Sub

End Class
