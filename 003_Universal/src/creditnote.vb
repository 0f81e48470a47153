' Implements a stock line entry form. Item lookups by group or category fill the grid dgv.
' Validated entries for an item, batch, rack, prices, tax and MRP are appended to the same grid as
' new lines. Commission percentages are worked out from unit price, tax and selling prices when
' the price boxes lose focus. A search by transaction id reloads a stored header and its lines and
' switches the buttons into modify mode. The combo boxes cascade from category to company to
' subcategory to item, and Enter and Escape step focus forward and back through the entry fields.
Imports System.Data.SqlClient
Imports Universal.barcode
Imports System.Drawing.Printing
Imports Universal.NumberToEnglish
Imports OnBarcode.Barcode.WinForms
Partial Public Class creditnote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces the grid contents with the rows returned for the item group text. Result columns 0
    ''' to 4 go to item code, item, nos, category and subcategory. A database error sends the user
    ''' back to login. A null reference is swallowed, which leaves whatever rows were already added.
    ''' </summary>
    Sub LoadGridbygroupduplicate()
        Try
            Dim t1 As New DataTable
            dgv.Rows.Clear()
            Dim i As Integer
            ' Substring(0) returns the whole text, so typing SOAP passes the pattern SOAP% to the
            ' lookup.
            t1 = item.loaddgvbygroupduplicate_less(txtItemGroup.Text.Substring(0) & "%")

            For i = 0 To t1.Rows.Count - 1

                ' NewRowIndex is read before Add. Add inserts at the placeholder position, so n
                ' points at the row just created; this relies on the grid showing its new-row
                ' placeholder.
                Dim n As Integer = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(n).Cells("COLitemcode").Value = t1.Rows(i).Item(0)
                dgv.Rows(n).Cells("colItem").Value = t1.Rows(i).Item(1)
                dgv.Rows(n).Cells("colnos").Value = t1.Rows(i).Item(2)
                dgv.Rows(n).Cells("colcat").Value = t1.Rows(i).Item(3)
                dgv.Rows(n).Cells("colsubcategory").Value = t1.Rows(i).Item(4)
            Next
        Catch ex As SqlException
            ' A SqlException is handled as a lost session: the main menu is disabled, this form
            ' closes, and login opens with both fields blank and focus on the user name.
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
    ''' <summary>
    ''' cb1 picks the lookup. Unchecked runs the plain category load, and checked runs the duplicate
    ''' variant, which also fills subcategory. Only the checked path handles SqlException here,
    ''' because LoadGridbycategory catches only null references.
    ''' </summary>
    Private Sub txtsearchcategory_TextChanged(sender As Object, e As EventArgs) Handles txtsearchcategory.TextChanged
        If cb1.Checked = False Then
            LoadGridbycategory()
        Else
            Try
                LoadGridbycategoryduplicate()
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
    End Sub

    ''' <summary>
    ''' Same as the group loader but keyed on the category search text, and it fills four columns;
    ''' subcategory stays empty.
    ''' </summary>
    Public Sub LoadGridbycategory()
        Try
            Dim t1 As New DataTable
            dgv.Rows.Clear()
            Dim i As Integer
            t1 = item.loaddgvbycategory_less(txtsearchcategory.Text.Substring(0) & "%")
            For i = 0 To t1.Rows.Count - 1
                Dim n As Integer = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(n).Cells("COLitemcode").Value = t1.Rows(i).Item(0)
                dgv.Rows(n).Cells("colItem").Value = t1.Rows(i).Item(1)
                dgv.Rows(n).Cells("colnos").Value = t1.Rows(i).Item(2)
                dgv.Rows(n).Cells("colcat").Value = t1.Rows(i).Item(3)
            Next
        Catch ex As NullReferenceException
        End Try
    End Sub
    ''' <summary>
    ''' Category lookup that also fills subcategory from column 4, matching the layout of
    ''' LoadGridbygroupduplicate.
    ''' </summary>
    Public Sub LoadGridbycategoryduplicate()
        Try
            Dim t1 As New DataTable
            dgv.Rows.Clear()
            Dim i As Integer
            t1 = item.loaddgvbycategoryduplicate_less(txtsearchcategory.Text.Substring(0) & "%")
            For i = 0 To t1.Rows.Count - 1
                Dim n As Integer = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(n).Cells("COLitemcode").Value = t1.Rows(i).Item(0)
                dgv.Rows(n).Cells("colItem").Value = t1.Rows(i).Item(1)
                dgv.Rows(n).Cells("colnos").Value = t1.Rows(i).Item(2)
                dgv.Rows(n).Cells("colcat").Value = t1.Rows(i).Item(3)
                dgv.Rows(n).Cells("colsubcategory").Value = t1.Rows(i).Item(4)
            Next
        Catch ex As NullReferenceException
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves focus forward and Escape moves it back. The chain runs purpose, category,
    ''' company, subcategory, item, batch code, stock, unit price, tax, wholesale price, selling
    ''' price, rack.
    ''' </summary>
    Private Sub txtbcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtbcode.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtup.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtitem1.Focus()
        End If
    End Sub
    Private Sub txtpprice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtpprice.KeyDown
        If e.KeyCode = Keys.Enter Then
            txttax.Focus()

        End If
        If e.KeyCode = Keys.Escape Then
            txtup.Focus()
        End If
    End Sub

    Private Sub txtsprice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsprice.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtrack.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtwsp.Focus()
        End If
    End Sub
    Private Sub txttax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txttax.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtwsp.Focus()

        End If
        If e.KeyCode = Keys.Escape Then
            txtpprice.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Both selling prices and both commissions are derived from the unit price, so any edit to it
    ''' blanks the prices and resets the commissions to 0 until they are entered again.
    ''' </summary>
    Private Sub txtpprice_TextChanged(sender As Object, e As EventArgs) Handles txtpprice.TextChanged
        txtwsp.Text = ""
        txtsprice.Text = ""
        lblcomm.Text = 0
        lblwcomm.Text = 0
    End Sub
    ''' <summary>
    ''' Reads the Commission of an active item (status 0). If several rows match, the last one read
    ''' wins, and if none match the result is 0. The shared connection is opened only when closed
    ''' and is closed before returning.
    ''' </summary>
    Public Function getCommission(ByVal itemcode As String) As Double
        Dim rval As Double
        Dim cmd As New SqlCommand("select Commission from itemmaster where  status=0 and itemcode=@itemcode", con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 200).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim rd As SqlDataReader = cmd.ExecuteReader
        While rd.Read
            rval = rd.Item(0)
        End While
        rd.Close()
        con.dupcon.Close()
        Return rval
    End Function
    ''' <summary>
    ''' Same pattern as getCommission but reads wCommission.
    ''' </summary>
    Public Function wgetCommission(ByVal itemcode As String) As Double
        Dim rval As Double
        Dim cmd As New SqlCommand("select wCommission from itemmaster where  status=0 and itemcode=@itemcode", con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 200).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim rd As SqlDataReader = cmd.ExecuteReader
        While rd.Read
            rval = rd.Item(0)
        End While
        rd.Close()
        con.dupcon.Close()
        Return rval
    End Function
    Private Sub txttax_TextChanged(sender As Object, e As EventArgs) Handles txttax.TextChanged

    End Sub
    Private Sub txtbcode_Leave(sender As Object, e As EventArgs) Handles txtbcode.Leave
    End Sub
    ''' <summary>
    ''' Enter goes on to the selling price, and Escape goes back to tax.
    ''' </summary>
    Private Sub txtwsp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtwsp.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtsprice.Focus()

        End If
        If e.KeyCode = Keys.Escape Then
            txttax.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Wholesale commission is the margin over unit price plus tax, as a percent of unit price.
    ''' With price 100, tax 12 and wholesale 130, the tax is 12, the margin is 130 - 112 = 18, and
    ''' the result is 18. A negative margin shows as 0.
    ''' </summary>
    Private Sub txtwsp_Leave(sender As Object, e As EventArgs) Handles txtwsp.Leave

        Dim unitcost As Double = 0.0
        Dim comm As Double = 0.0
        Dim taxamount As Double = 0.0
        taxamount = (Val(txtpprice.Text.Trim) * Val(txttax.Text.Trim)) / 100
        unitcost = Val(txtwsp.Text.Trim) - (Val(txtpprice.Text.Trim) + taxamount)
        lblwcomm.Text = ""
        ' Val gives 0 for blank or non-numeric text, so this check catches a missing price before
        ' it is used as a divisor.
        If Val(txtpprice.Text.Trim) = 0 Or txtpprice.Text.Trim = "" Then
            MsgBox("Please enter unit price")
            txtpprice.Focus()
        Else
            comm = (unitcost / Val(txtpprice.Text.Trim)) * 100
            If comm < 0 Then
                lblwcomm.Text = 0
            Else
                lblwcomm.Text = comm
            End If
        End If
    End Sub
    ''' <summary>
    ''' Escape leaves focus on the MRP box itself, and Enter jumps to the add button.
    ''' </summary>
    Private Sub txtmrp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtmrp.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnadd.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtmrp.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Retail commission uses the same formula as the wholesale one. With price 50, tax 5 and
    ''' selling price 60, the tax is 2.5, the margin is 7.5, and lblcomm shows 15.
    ''' </summary>
    Private Sub txtsprice_Leave(sender As Object, e As EventArgs) Handles txtsprice.Leave
        Dim unitcost As Double = 0.0
        Dim comm As Double = 0.0
        Dim taxamount As Double = 0.0

        taxamount = (Val(txtpprice.Text.Trim) * Val(txttax.Text.Trim)) / 100
        unitcost = Val(txtsprice.Text.Trim) - (Val(txtpprice.Text.Trim) + taxamount)
        lblcomm.Text = ""

        If Val(txtpprice.Text.Trim) = 0 Or txtpprice.Text.Trim = "" Then
            MsgBox("Please enter unit price")
            txtpprice.Focus()
        Else
            comm = (unitcost / Val(txtpprice.Text.Trim)) * 100
            If comm < 0 Then
                lblcomm.Text = 0
            Else
                lblcomm.Text = comm
            End If
        End If
    End Sub


    ''' <summary>
    ''' Returns sunit for an active item. The last matching row wins, and unit stays Nothing when no
    ''' row matches.
    ''' </summary>
    Public Function getsaleUnit(ByVal itemcode As String) As String
        Dim unit As String
        Dim cmd As New SqlCommand("select sunit from itemmaster where  status=0 and itemcode=@itemcode", con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 200).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim rd As SqlDataReader = cmd.ExecuteReader
        While rd.Read
            unit = rd.Item(0)
        End While
        rd.Close()
        con.dupcon.Close()
        Return unit
    End Function


    ''' <summary>
    ''' Builds the next code as B followed by the largest StockReport slno plus one. An empty table
    ''' gives B1, and a maximum of 41 gives B42.
    ''' </summary>
    Function fetch_bcode_dup() As String
        Dim rval As String
        Dim Query As String
        Query = "select max(slno) from StockReport"
        Dim Sqlcom As New SqlClient.SqlCommand(Query, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim Result As Object = Sqlcom.ExecuteScalar
        If Result Is DBNull.Value Then
            rval = "B" & 1
        Else
            rval = "B" & Result + 1
        End If
        con.dupcon.Close()
        Return rval
    End Function
    ''' <summary>
    ''' Uses its own connection built from ss.cnstr rather than con.dupcon. It returns the macid,
    ''' uid and company rows for one active company in a filled DataTable.
    ''' </summary>
    Function fetch_mac_uid(company As String) As DataTable
        Dim dt As New DataTable

        Dim ss As New selectcom_name
        Dim dbconstr As New SqlClient.SqlConnection(ss.cnstr)
        Dim sqlcom As New SqlClient.SqlDataAdapter("SELECT   macid, uid, company FROM    dbpath  WHERE  (company = @company) and status=0", dbconstr)
        sqlcom.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        If dbconstr.State = ConnectionState.Closed Then dbconstr.Open()
        sqlcom.Fill(dt)
        dbconstr.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Selection cascade: a category change reloads companies, a company change reloads
    ''' subcategories, and a subcategory change reloads items.
    ''' </summary>
    Private Sub txtcategory1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtcategory1.SelectedIndexChanged
        loadcompanyduplicate()

    End Sub
    Private Sub txtcompany1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtcompany1.SelectedIndexChanged
        loadsubcat()

    End Sub
    Private Sub cbosubcat1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbosubcat1.SelectedIndexChanged
        loaditem()
    End Sub
    ''' <summary>
    ''' The checks run in a fixed order, and the first failure shows a message, focuses that field
    ''' and stops. Only when all pass does the duplicate scan run and the line get appended.
    ''' </summary>
    Private Sub btnadd_Click(sender As Object, e As EventArgs) Handles btnadd.Click
        Dim row As Integer
        Dim rowlimit As Integer = dgv.Rows.Count
        If txtItemCode.Text.Trim = "" Then
            MsgBox("Please choose an item", MsgBoxStyle.Information, "Choose item")
            txtItemCode.Focus()
        ElseIf txtup.Text.Trim.Trim = "" Or IsNumeric(txtup.Text.Trim) = False Then
            MsgBox("Please enter a valid stock value", MsgBoxStyle.Information, "Invalid")
            txtup.Clear()
            txtup.Focus()
        ElseIf txtrack.Text.Trim = "" Then
            MsgBox("Please enter rack details", MsgBoxStyle.Information, "Enter Rack Details")
            txtrack.Focus()
        ElseIf IsNumeric(txtpprice.Text.Trim) = False OrElse txtpprice.Text = 0 Then
            MsgBox("Please enter the unit price", MsgBoxStyle.Information, "Enter unit Price")
            txtpprice.Clear()
            txtpprice.Focus()
        ElseIf IsNumeric(txtsprice.Text) = False Or txtsprice.Text = "0" Then
            MsgBox("Please enter the selling price", MsgBoxStyle.Information, "Enter Selling Price")
            txtsprice.Clear()
            txtsprice.Focus()
        ElseIf txtwsp.Text.Trim = "" Or IsNumeric(txtwsp.Text.Trim) = False Then
            MsgBox("Please enter the whole sale selling price", MsgBoxStyle.Information, "Enter Selling Price")
            txtwsp.Clear()
            txtwsp.Focus()
        ElseIf txttax.Text.Trim = "" Or IsNumeric(txttax.Text.Trim) = False Then
            MsgBox("Please enter the tax", MsgBoxStyle.Information, "Enter Tax ")
            txttax.Clear()
            txttax.Focus()
        ElseIf txtbcode.Text.Trim = "" Then
            MsgBox("Please enter the batchcode", MsgBoxStyle.Information, "Enter batchcode")
            txtbcode.Clear()
            txtbcode.Focus()
        ElseIf txtmrp.Text.Trim = "" Or IsNumeric(txtmrp.Text.Trim) = False Then
            MsgBox("Please enter the MRP", MsgBoxStyle.Information, "Enter Selling Price")
            txtmrp.Clear()
            txtmrp.Focus()
        Else
            ' Count includes the new-row placeholder, so a value above 1 means at least one real
            ' line is already present.
            If rowlimit > 1 Then
                For row = 0 To dgv.Rows.Count - 1
                    ' A duplicate means company (kept in colItem), upper-cased batch code,
                    ' subcategory and item (kept in colnos) all match an existing row. A hit
                    ' clears the stock box and returns focus to category without adding anything.
                    If txtcompany1.Text = dgv.Rows(row).Cells("colitem").Value And txtbcode.Text.Trim.ToUpper = dgv.Rows(row).Cells("colbatchcode").Value And cbosubcat1.Text.Trim = dgv.Rows(row).Cells("colsubcategory").Value And txtitem1.Text.Trim = dgv.Rows(row).Cells("colnos").Value Then
                        MsgBox("Item already entered !", MsgBoxStyle.Information, "Duplicate Entry")
                        txtup.Clear()
                        txtcategory1.Focus()
                        Exit Sub

                    End If
                Next
            End If
            Dim x As Integer = 0


            ' Fields are copied as trimmed text. The batch code is upper-cased so later duplicate
            ' checks compare it the same way.
            x = dgv.NewRowIndex
            dgv.Rows.Add()
            dgv.Rows(x).Cells("COLitemcode").Value = txtItemCode.Text.Trim
            dgv.Rows(x).Cells("colItem").Value = txtcompany1.Text.Trim
            dgv.Rows(x).Cells("collblid").Value = lblid.Text.Trim
            dgv.Rows(x).Cells("colnos").Value = txtitem1.Text.Trim
            dgv.Rows(x).Cells("colcat").Value = txtcategory1.Text.Trim
            dgv.Rows(x).Cells("colsubcategory").Value = cbosubcat1.Text.Trim
            dgv.Rows(x).Cells("colrack").Value = txtrack.Text
            dgv.Rows(x).Cells("colbatchcode").Value = txtbcode.Text.Trim.ToUpper
            dgv.Rows(x).Cells("colop").Value = txtup.Text.Trim
            dgv.Rows(x).Cells("colup").Value = txtpprice.Text.Trim
            dgv.Rows(x).Cells("coltax").Value = txttax.Text.Trim
            dgv.Rows(x).Cells("colwsp").Value = txtwsp.Text.Trim
            dgv.Rows(x).Cells("colrsp").Value = txtsprice.Text.Trim
            dgv.Rows(x).Cells("colrack").Value = txtrack.Text.Trim
            dgv.Rows(x).Cells("colmrp").Value = txtmrp.Text.Trim

            ' The commission labels hold whatever the Leave handlers last computed, or 0 after a
            ' unit price edit, so they are stored as displayed.
            dgv.Rows(x).Cells("colcomm").Value = lblcomm.Text.Trim
            dgv.Rows(x).Cells("colwcomm").Value = lblwcomm.Text.Trim

            ' After appending, focus goes back to category for the next line.
            clear()
            txtcategory1.Focus()
        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' The batch code suggestions are keyed on txtItemCode as it stands after loaditemid runs, so
    ''' they follow whatever code that call leaves in the box.
    ''' </summary>
    Private Sub txtitem1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtitem1.SelectedIndexChanged
        loaditemid()
        Dim autobatch As New AutoCompleteStringCollection()
        autobatch = st.autocompletebcode(txtItemCode.Text.Trim)
        txtbcode.AutoCompleteCustomSource = autobatch

    End Sub
    ''' <summary>
    ''' Loads a stored transaction by id. The header lookup gets the upper-cased id with "S". An
    ''' empty result stops with a message; otherwise purpose and date come from header columns 0 and
    ''' 1 and the grid is rebuilt from the detail rows.
    ''' </summary>
    Private Sub btnsearch_Click(sender As Object, e As EventArgs) Handles btnsearch.Click
        Dim row As Integer
        If txtsearchpno.Text.Trim = "" Then
            MsgBox("Please enter the searching id", MsgBoxStyle.Information, "Information")
            txtsearchpno.Clear()
            txtsearchpno.Focus()
            Exit Sub
        End If
        Dim dt As New DataTable
        Dim dt1 As New DataTable
        dt = st.fetch_detals_master(txtsearchpno.Text.Trim.ToUpper, "S")

        If dt.Rows.Count = 0 Then
            MsgBox("Invalid transaction id")
            Exit Sub
        End If
        ' lblid keeps the id as typed (trimmed only), while both lookups use the upper-cased form.
        lblid.Text = txtsearchpno.Text.Trim
        ' Disabling Enter and enabling Modify marks the loaded lines as an existing transaction.
        btnEnter.Enabled = False
        btnmodify.Enabled = True
        txtpurpose.Text = dt.Rows(0).Item(0)
        dtppDate.Value = dt.Rows(0).Item(1)

        dt1 = st.fetch_detals_return(txtsearchpno.Text.Trim.ToUpper)
        dgv.Rows.Clear()
        ' Detail columns 11, 13 and 14 are not copied, and the commission columns stay empty for
        ' reloaded lines.
        For row = 0 To dt1.Rows.Count - 1
            Dim n As Integer = dgv.NewRowIndex
            dgv.Rows.Add()
            dgv.Rows(n).Cells("colitem").Value = dt1.Rows(row).Item(0)
            dgv.Rows(n).Cells("colnos").Value = dt1.Rows(row).Item(1)
            dgv.Rows(n).Cells("colbatchcode").Value = dt1.Rows(row).Item(2)
            dgv.Rows(n).Cells("colop").Value = dt1.Rows(row).Item(3)
            dgv.Rows(n).Cells("colrack").Value = dt1.Rows(row).Item(4)
            dgv.Rows(n).Cells("colsubcategory").Value = dt1.Rows(row).Item(5)
            dgv.Rows(n).Cells("COLitemcode").Value = dt1.Rows(row).Item(6)
            dgv.Rows(n).Cells("colup").Value = dt1.Rows(row).Item(7)
            dgv.Rows(n).Cells("colrsp").Value = dt1.Rows(row).Item(8)
            dgv.Rows(n).Cells("coltax").Value = dt1.Rows(row).Item(9)
            dgv.Rows(n).Cells("colcat").Value = dt1.Rows(row).Item(10)
            dgv.Rows(n).Cells("colwsp").Value = dt1.Rows(row).Item(12)
            dgv.Rows(n).Cells("colmrp").Value = dt1.Rows(row).Item(15)
            dgv.Rows(n).Cells("collblid").Value = dt1.Rows(row).Item(16)
        Next
        btnEnter.Enabled = False


    End Sub
    ''' <summary>
    ''' Enter starts line entry at category, and Escape is not handled here.
    ''' </summary>
    Private Sub txtpurpose_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtpurpose.KeyDown

        If e.KeyCode = Keys.Enter Then
            txtcategory1.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Escape from category returns to purpose.
    ''' </summary>
    Private Sub txtcategory1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcategory1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtcompany1.Focus()

        End If
        If e.KeyCode = Keys.Escape Then
            txtpurpose.Focus()
        End If
    End Sub

    Private Sub cbosubcat1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbosubcat1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtitem1.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtcompany1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter from company goes to subcategory, and Escape goes back to category.
    ''' </summary>
    Private Sub txtcompany1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcompany1.KeyDown
        If e.KeyCode = Keys.Enter Then

            cbosubcat1.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtcategory1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter from item goes to batch code, and Escape returns to subcategory.
    ''' </summary>
    Private Sub txtitem1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtitem1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtbcode.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            cbosubcat1.Focus()
        End If
    End Sub
End Class
