' Lists stock rows filtered by category, company, item and subcategory, and lets the user change
' quantities in bulk, export the list to Excel and print it. Every filter change and the load step
' go through btnsearch_Click to loadgrid_new, which binds dgvnew to a table from op. Ctrl+X adds
' an editable column at index 0; btnEditQty_Click counts rows and starts BackgroundWorker1, which
' writes each numeric entry through updateStock, logs it, and then reloads the form. The Excel
' export creates the sheet and its header row through Office interop, then fills the data rows
' through ODBC. Printing copies the rows of the dgv grid into the stockvalueprint table, and each
' SQL call opens and closes the shared con.dupcon.
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop

Public Class stockvaluenewINV

#Region "VARIABLE DECLARATION"

    ''' <summary>
    ''' Number of rows expected to be updated, set by btnEditQty_Click as RowCount - 1 - t1. The
    ''' worker uses it for its label and ProgressChanged uses it for the bar maximum (dgvnewcount +
    ''' 1). For example, 10 rows with 3 blank edit cells give 6, so the maximum is 7.
    ''' </summary>
    Private dgvnewcount As Integer
    ''' <summary>
    ''' Count of rows whose edit cell is empty or not numeric. It is reset to 0 on each Update Qty
    ''' click.
    ''' </summary>
    Private t1 As Integer
    Dim stk As New stockclass
    ''' <summary>
    ''' Source of every data table and autocomplete list used by the grids and text boxes.
    ''' </summary>
    Dim op As New StockValueClass
    Dim pur As New purchaseentryclass
    Dim st As New stockclass
    Dim act As New activityclass
    Dim op1 As New operations
    ''' <summary>
    ''' Supplies con.dupcon, the single connection shared by all direct SQL here. Each use opens it
    ''' only when it is closed and closes it afterwards.
    ''' </summary>
    Dim con As New connection
    Dim fc As New Finantialclass

    ''' <summary>
    ''' A single column object is reused for every edit session. It is inserted at index 0, so every
    ''' positional cell index in dgvnew moves up by one while it is present. The worker and
    ''' printxls_odbc depend on this shift.
    ''' </summary>
    Dim colEditQty As New DataGridViewTextBoxColumn

#End Region

#Region "KEY DOWN"
    Private Sub stockvaluenewINV_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Only Ctrl+X with no other modifier starts an edit session.
        If e.KeyCode = Keys.X And e.Modifiers = Keys.Control Then

            ' Resets the bar so a new session does not show the previous run's progress.
            ProgressBar1.Value = ProgressBar1.Minimum
            ' Removing the column first lets the same column object be inserted again when Ctrl+X
            ' is pressed twice.
            If dgvnew.Columns.Contains("colEditQty") = True Then
                dgvnew.Columns.Remove("colEditQty")
            End If

            dgvnew.ReadOnly = False
            btnEditQty.Visible = True
            ProgressBar1.Visible = True
            btnEditQty.Text = "Update Qty"

            ' Locks the data columns before the edit column is added, so the loop does not reach
            ' it. Only that column is made writable, on the last line of this block.
            For Each c As DataGridViewColumn In dgvnew.Columns
                c.ReadOnly = True
            Next

            Me.AutoSize = True
            dgvnew.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            colEditQty.HeaderText = "Edit"
            colEditQty.Name = "colEditQty"
            dgvnew.Columns.Insert(0, colEditQty)
            ' EditOnEnter lets a typed quantity start editing as soon as the cell receives focus.
            dgvnew.EditMode = DataGridViewEditMode.EditOnEnter
            dgvnew.Columns("colEditQty").ReadOnly = False

        End If

    End Sub

#End Region

#Region "USER CONTROLS"

    ''' <summary>
    ''' Captured on load and written into each activity record by the worker.
    ''' </summary>
    Private username As String
    ''' <summary>
    ''' Holds the table bound to dgvnew. Several methods declare a local dt that hides this field.
    ''' </summary>
    Private dt As DataTable

#End Region

#Region "LOAD"
    ''' <summary>
    ''' Also called from RunWorkerCompleted after a quantity update, which refreshes the lists,
    ''' resets the category to All and reruns the search.
    ''' </summary>
    Private Sub stockvalue_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        username = UniversalMaster.UserName

        ' Turns off the cross-thread check, so BackgroundWorker1_DoWork can read dgvnew and set
        ' the label and progress bar directly from its worker thread.
        Control.CheckForIllegalCrossThreadCalls = False
        cb1.Checked = True
        cb1.Enabled = False
        Dim dt As New DataTable
        autocompletecompany()
        autocompleteitem()

        dt.Rows.Clear()
        ' Setting DataSource and SelectedIndex can raise SelectedIndexChanged, which already runs
        ' the search. The explicit btnsearch_Click below still loads the grid when the index does
        ' not change. FindString is a prefix match and returns -1 when no entry starts with All.
        dt = op.loadcompany1
        cbcategory.DataSource = dt
        cbcategory.DisplayMember = "category"
        cbcategory.SelectedIndex = cbcategory.FindString("All")
        btnsearch_Click(sender, e)

    End Sub

#End Region

#Region "AUTOCOMPLETE"

    ''' <summary>
    ''' Replaces txtcompany's suggestion list with op's company list. The dup variants below fill
    ''' the same text boxes from op's dup methods, and whichever runs last wins.
    ''' </summary>
    Sub autocompletecompany()
        Dim acsc1 As New AutoCompleteStringCollection()
        acsc1 = op.autocompletecompany
        txtcompany.AutoCompleteCustomSource = acsc1
        txtcompany.AutoCompleteMode = AutoCompleteMode.Suggest
        txtcompany.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub
    Sub autocompleteitem()
        Dim acsc1 As New AutoCompleteStringCollection()
        acsc1 = op.autocompleteitem
        txtitem.AutoCompleteCustomSource = acsc1
        txtitem.AutoCompleteMode = AutoCompleteMode.Suggest
        txtitem.AutoCompleteSource = AutoCompleteSource.CustomSource

    End Sub
    Sub autocompletecompanydup()
        Dim acsc1 As New AutoCompleteStringCollection()
        acsc1 = op.autocompletecompanydup
        txtcompany.AutoCompleteCustomSource = acsc1
        txtcompany.AutoCompleteMode = AutoCompleteMode.Suggest
        txtcompany.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub
    Sub autocompleteitemdup()
        Dim acsc1 As New AutoCompleteStringCollection()
        acsc1 = op.autocompleteitemdup
        txtitem.AutoCompleteCustomSource = acsc1
        txtitem.AutoCompleteMode = AutoCompleteMode.Suggest
        txtitem.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub

#End Region

#Region "FUNCTIONS"



    ''' <summary>
    ''' Empties the grid and both totals before filling, because search appends rows and adds to
    ''' whatever the total boxes hold. Any exception is swallowed, which can leave the grid partly
    ''' filled.
    ''' </summary>
    Sub loadstockreportdup()
        Try
            Dim dt As New DataTable

            txttotalsv.Text = 0
            txttot_beforetax.Text = 0
            Me.dgv.Rows.Clear()

            dt = op.loadstockvalue_dup(cbcategory.Text.Trim)
            search(dt)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Appends one dgv row per table row by column position: 0 item code, 1 item, 2 company, 4 qty,
    ''' 5 unit price, 6 value before tax, 7 batch, 8 category, 9 subcategory, 10 value after tax, 11
    ''' tax. Each pass re-reads the total boxes with Val and adds to them. For example, after-tax
    ''' values 118 and 236 give txttotalsv "354", and before-tax 100 and 200 give "300.00". Only
    ''' txttotalsv is reset here, so callers clear txttot_beforetax.
    ''' </summary>
    Function search(ByVal dt As DataTable)
        Dim i, j As Integer

        Dim total As Double
        total = 0
        txttotalsv.Text = 0
        For i = 0 To dt.Rows.Count - 1

            ' The row added next lands at the index of the new-row placeholder, so this method
            ' relies on that placeholder being shown. Without it, NewRowIndex is -1.
            j = dgv.NewRowIndex

            dgv.Rows.Add()

            dgv.Rows(j).Cells("colno").Value = i + 1
            dgv.Rows(j).Cells("colcompany").Value = dt.Rows(i)(2)
            dgv.Rows(j).Cells("colitem").Value = dt.Rows(i)(1)
            dgv.Rows(j).Cells("colqty").Value = dt.Rows(i)(4)
            dgv.Rows(j).Cells("colup").Value = dt.Rows(i)(5)
            dgv.Rows(j).Cells("colstockvalue").Value = dt.Rows(i)(6)
            dgv.Rows(j).Cells("colbcode").Value = dt.Rows(i)(7)
            dgv.Rows(j).Cells("colSubcategory").Value = dt.Rows(i)(9)
            dgv.Rows(j).Cells("colCategory").Value = dt.Rows(i)(8)
            dgv.Rows(j).Cells("colitemcode").Value = dt.Rows(i)(0)
            dgv.Rows(j).Cells("colaftertax").Value = dt.Rows(i)(10)
            dgv.Rows(j).Cells("coltax").Value = dt.Rows(i)(11)

            txttotalsv.Text = Val(txttotalsv.Text) + Val(dt.Rows(i)(10))
            txttot_beforetax.Text = Format(Val(txttot_beforetax.Text) + Val(dt.Rows(i)(6)), "0.00")
        Next
    End Function
    ''' <summary>
    ''' Fills dgv with six columns and a running before-tax total (column 6), then dgv2 from
    ''' op.loadstockreport with item, qty and company. An exception in either loop is swallowed,
    ''' which leaves the rows already added in place.
    ''' </summary>
    Sub loadstockreport()
        Try
            Dim dt As New DataTable

            Dim total As Double
            total = 0

            Me.dgv.Rows.Clear()

            dt = op.loadstockvalue(cbcategory.Text.Trim)
            Dim i, j As Integer

            For i = 0 To dt.Rows.Count - 1

                j = dgv.NewRowIndex


                dgv.Rows.Add()

                dgv.Rows(j).Cells("colno").Value = i + 1
                dgv.Rows(j).Cells("colcompany").Value = dt.Rows(i)(2)
                dgv.Rows(j).Cells("colitem").Value = dt.Rows(i)(1)
                dgv.Rows(j).Cells("colqty").Value = dt.Rows(i)(4)
                dgv.Rows(j).Cells("colup").Value = dt.Rows(i)(5)
                dgv.Rows(j).Cells("colstockvalue").Value = dt.Rows(i)(6)

                total = total + dt.Rows(i)(6)

            Next
            txttotalsv.Text = total

            Dim dt1 As New DataTable
            dgv2.Rows.Clear()

            ' The same trimmed category text filters both queries, so the two grids cover the same
            ' category.
            dt1 = op.loadstockreport(cbcategory.Text.Trim)

            For i = 0 To dt1.Rows.Count - 1

                j = dgv2.NewRowIndex
                dgv2.Rows.Add()

                dgv2.Rows(j).Cells("item").Value = dt1.Rows(i)(0)
                dgv2.Rows(j).Cells("qty").Value = dt1.Rows(i)(1)
                dgv2.Rows(j).Cells("company").Value = dt1.Rows(i)(2)

            Next


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same two-grid fill as loadstockreport but without a category filter, using op's dup sources.
    ''' dgv2 reads item, qty and company from positions 0, 1 and 2 of its table.
    ''' </summary>
    Sub loadstockreport_Forallcategorydup()
        Try
            Dim dt As New DataTable

            Dim total As Double
            total = 0
            Me.dgv.Rows.Clear()

            dt = op.loadstockvalue_dup()
            Dim i, j As Integer

            For i = 0 To dt.Rows.Count - 1

                j = dgv.NewRowIndex


                dgv.Rows.Add()

                dgv.Rows(j).Cells("colno").Value = i + 1
                dgv.Rows(j).Cells("colcompany").Value = dt.Rows(i)(2)
                dgv.Rows(j).Cells("colitem").Value = dt.Rows(i)(1)
                dgv.Rows(j).Cells("colqty").Value = dt.Rows(i)(4)
                dgv.Rows(j).Cells("colup").Value = dt.Rows(i)(5)
                dgv.Rows(j).Cells("colstockvalue").Value = dt.Rows(i)(6)
                total = total + dt.Rows(i)(6)

            Next
            txttotalsv.Text = total

            Dim dt1 As New DataTable
            dgv2.Rows.Clear()

            dt1 = op.loadstockreportduplicate()

            For i = 0 To dt1.Rows.Count - 1

                j = dgv2.NewRowIndex
                dgv2.Rows.Add()

                dgv2.Rows(j).Cells("company").Value = dt1.Rows(i)(2)
                dgv2.Rows(j).Cells("item").Value = dt1.Rows(i)(0)
                dgv2.Rows(j).Cells("qty").Value = dt1.Rows(i)(1)

            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a condition string from the four filters and binds dgvnew to op.loadstockvalue_new's
    ''' result. Every fragment begins with " and ", and single quotes are doubled so the values stay
    ''' inside the SQL literals. Category is an exact match, while the other filters are prefix LIKE
    ''' matches. For example, category Oil and company Ab'c give " and category= 'Oil' and company
    ''' like 'Ab''c%'".
    ''' </summary>
    Sub loadgrid_new()

        dt = New DataTable
        Dim i, j As Integer
        Dim wh As String
        Dim total As Double

        wh = ""
        total = 0

        If cbcategory.Text <> "All" Then
            wh = " and category= '" & cbcategory.Text.Trim.Replace("'", "''") & "'"
        End If
        ' Emptiness is tested before trimming, so a single space still adds " like '%'", which
        ' matches any non-null value.
        If txtcompany.Text <> "" Then
            wh = wh & " and company like '" & txtcompany.Text.Trim.Replace("'", "''") & "%'"
        End If

        If txtitem.Text <> "" Then
            wh = wh & " and item like '" & txtitem.Text.Trim.Replace("'", "''") & "%'"
        End If

        If txtsubcat.Text <> "" Then
            wh = wh & " and subcategory like '" & txtsubcat.Text.Trim.Replace("'", "''") & "%'"
        End If

        dt = op.loadstockvalue_new(wh)
        ' Clearing DataSource before rebinding makes the grid rebuild its generated columns for
        ' the new table.
        dgvnew.DataSource = Nothing
        dgvnew.Refresh()
        dgvnew.DataSource = dt

        ' Any search ends an edit session by dropping the edit column. btnsearch_Click skips the
        ' search while the worker is busy, so this cannot happen during an update.
        If dgvnew.Columns.Contains("colEditQty") = True Then
            dgvnew.Columns.Remove("colEditQty")
        End If

    End Sub

    ''' <summary>
    ''' The full dgv fill for all categories, using a different column layout from search: category
    ''' is at 3, subcategory at 8, after tax at 9 and tax at 10. Any change to op.loadstockvalue's
    ''' column order must be mirrored here. dgv2 also receives a batch code from position 3.
    ''' </summary>
    Sub loadstockreport_Forallcategory()
        Try
            Dim dt As New DataTable

            Dim total As Double
            total = 0
            Me.dgv.Rows.Clear()

            dt = op.loadstockvalue()
            txttotalsv.Text = 0
            txttot_beforetax.Text = 0
            Dim i, j As Integer

            For i = 0 To dt.Rows.Count - 1

                j = dgv.NewRowIndex


                dgv.Rows.Add()

                dgv.Rows(j).Cells("colno").Value = i + 1
                dgv.Rows(j).Cells("colcompany").Value = dt.Rows(i)(2)
                dgv.Rows(j).Cells("colitem").Value = dt.Rows(i)(1)
                dgv.Rows(j).Cells("colqty").Value = dt.Rows(i)(4)
                dgv.Rows(j).Cells("colup").Value = dt.Rows(i)(5)
                dgv.Rows(j).Cells("colstockvalue").Value = dt.Rows(i)(6)
                dgv.Rows(j).Cells("colbcode").Value = dt.Rows(i)(7)
                dgv.Rows(j).Cells("colSubcategory").Value = dt.Rows(i)(8)
                dgv.Rows(j).Cells("colCategory").Value = dt.Rows(i)(3)
                dgv.Rows(j).Cells("colitemcode").Value = dt.Rows(i)(0)
                dgv.Rows(j).Cells("colaftertax").Value = dt.Rows(i)(9)
                dgv.Rows(j).Cells("coltax").Value = dt.Rows(i)(10)
                txttotalsv.Text = Format(Val(txttotalsv.Text) + Val(dt.Rows(i)(9)), "0.00")
                txttot_beforetax.Text = Format(Val(txttot_beforetax.Text) + Val(dt.Rows(i)(6)), "0.00")

            Next

            Dim dt1 As New DataTable

            dgv2.Rows.Clear()

            dt1 = op.loadstockreport_dup()

            For i = 0 To dt1.Rows.Count - 1

                j = dgv2.NewRowIndex
                dgv2.Rows.Add()

                dgv2.Rows(j).Cells("company").Value = dt1.Rows(i)(2)
                dgv2.Rows(j).Cells("item").Value = dt1.Rows(i)(0)
                dgv2.Rows(j).Cells("qty").Value = dt1.Rows(i)(1)
                dgv2.Rows(j).Cells("colbcode1").Value = dt1.Rows(i)(3)

            Next

        Catch ex As Exception

        End Try
    End Sub



    ''' <summary>
    ''' This handler and the three TextChanged handlers below rerun the query on every change,
    ''' including every keystroke, except while the quantity update is running.
    ''' </summary>
    Sub cbcategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbcategory.SelectedIndexChanged
        btnsearch_Click(sender, e)

    End Sub


    '------------------------------------ item count ------------------------------------

    Sub itemcount()

        Dim i As Integer

        ' Leaves txtnos at the last index, Rows.Count - 1. Five rows give "4", and with no rows
        ' the box keeps its previous text.
        For i = 0 To dgv.Rows.Count - 1
            txtnos.Text = i
        Next


    End Sub

    Private Sub txtcompany_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcompany.TextChanged
        btnsearch_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Matches the company text anywhere in the name, since it is wrapped in % on both sides and
    ''' not trimmed. txttotalsv is set from the after-tax column (10) and the before-tax total is
    ''' formatted to two decimals. Only NullReferenceException is caught; other exceptions reach the
    ''' caller.
    ''' </summary>
    Sub LoadGridbycompany()

        Try

            Dim dt As New DataTable
            Dim i, j As Integer

            Dim total As Double
            total = 0
            Me.dgv.Rows.Clear()
            txttot_beforetax.Text = 0
            dt = op.loaddgvbycompany("%" & txtcompany.Text.Substring(0) & "%")

            For i = 0 To dt.Rows.Count - 1

                j = dgv.NewRowIndex


                dgv.Rows.Add()

                dgv.Rows(j).Cells("colno").Value = i + 1
                dgv.Rows(j).Cells("colcompany").Value = dt.Rows(i)(2)
                dgv.Rows(j).Cells("colitem").Value = dt.Rows(i)(1)
                dgv.Rows(j).Cells("colqty").Value = dt.Rows(i)(4)
                dgv.Rows(j).Cells("colup").Value = dt.Rows(i)(5)
                dgv.Rows(j).Cells("colstockvalue").Value = dt.Rows(i)(6)
                dgv.Rows(j).Cells("colbcode").Value = dt.Rows(i)(7)
                dgv.Rows(j).Cells("colSubcategory").Value = dt.Rows(i)(9)
                dgv.Rows(j).Cells("colCategory").Value = dt.Rows(i)(8)
                dgv.Rows(j).Cells("colitemcode").Value = dt.Rows(i)(0)
                dgv.Rows(j).Cells("colaftertax").Value = dt.Rows(i)(10)
                dgv.Rows(j).Cells("coltax").Value = dt.Rows(i)(11)

                total = total + Val(dt.Rows(i)(10))
                txttot_beforetax.Text = Format(Val(txttot_beforetax.Text) + Val(dt.Rows(i)(6)), "0.00")

            Next

            txttotalsv.Text = total

        Catch exc As System.NullReferenceException

        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Trimmed contains-match on company from op's duplicate source, filled through search, which
    ''' also sums both totals.
    ''' </summary>
    Sub LoadGridbycompanyduplicate()

        Dim dt As DataTable


        Dim i, j As Integer

        Dim total As Double
        total = 0
        dt = New DataTable

        dgv.Rows.Clear()
        txttotalsv.Text = 0
        txttot_beforetax.Text = 0

        dt = op.loaddgvbycompanyduplicate("%" & txtcompany.Text.Trim & "%")
        search(dt)

    End Sub
    Private Sub txtitem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtitem.TextChanged
        btnsearch_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Contains-match on the trimmed item text, filling seven columns. Unlike the company loaders,
    ''' txttotalsv here receives the sum of column 6, the before-tax value.
    ''' </summary>
    Sub LoadGridbygroup()

        Dim i, j As Integer

        Try
            Dim dt As New DataTable
            Dim total As Double
            total = 0
            Me.dgv.Rows.Clear()

            dt = op.loaddgvbygroup("%" & txtitem.Text.Substring(0).Trim & "%")

            For i = 0 To dt.Rows.Count - 1

                j = dgv.NewRowIndex


                dgv.Rows.Add()

                dgv.Rows(j).Cells("colno").Value = i + 1
                dgv.Rows(j).Cells("colcompany").Value = dt.Rows(i)(2)
                dgv.Rows(j).Cells("colitem").Value = dt.Rows(i)(1)
                dgv.Rows(j).Cells("colqty").Value = dt.Rows(i)(4)
                dgv.Rows(j).Cells("colup").Value = dt.Rows(i)(5)
                dgv.Rows(j).Cells("colstockvalue").Value = dt.Rows(i)(6)
                dgv.Rows(j).Cells("colitemcode").Value = dt.Rows(i)(0)

                total = total + dt.Rows(i)(6)

            Next

            txttotalsv.Text = total

        Catch exc As System.NullReferenceException

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Item contains-match from the duplicate source. txttotalsv is reset inside search, so only
    ''' the before-tax box is cleared here.
    ''' </summary>
    Sub LoadGridbygroupduplicate()

        Dim dt As New DataTable


        Dim i, j As Integer

        Dim total As Double
        total = 0

        Me.dgv.Rows.Clear()
        txttot_beforetax.Text = 0

        dt = op.loaddgvbygroupduplicate("%" & txtitem.Text.Substring(0).Trim & "%")

        search(dt)

    End Sub

    Sub LoadGridbygroupduplicate_subcat()

        Dim dt As New DataTable


        Dim i, j As Integer

        Dim total As Double
        total = 0

        Me.dgv.Rows.Clear()
        txttot_beforetax.Text = 0

        ' The item text is passed trimmed with no wildcards, while the subcategory is wrapped in %
        ' for a contains-match.
        dt = op.loaddgvbygroupduplicate(txtitem.Text.Substring(0).Trim, "%" & txtsubcat.Text.Trim & "%")

        search(dt)

    End Sub

#End Region

#Region "KEY PREDD COMBOBOX -> TEXT BOX"

    ''' <summary>
    ''' Enter moves focus from category to txtnos, then to txtitem, then to txtcompany.
    ''' </summary>
    Private Sub cbcategory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbcategory.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtnos.Focus()
        End If

    End Sub

    Private Sub txtnos_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtnos.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtitem.Focus()
        End If

    End Sub

    Private Sub txtitem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtitem.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtcompany.Focus()
        End If

    End Sub

#End Region

#Region "BUTTON1 PRINT"

    ''' <summary>
    ''' Prints the dgv grid, not the dgvnew search grid. It empties the stockvalueprint table,
    ''' inserts each data row with the company header details repeated, then opens the print form.
    ''' The first row of fetchcompanydetails is read, so at least one active companymaster row must
    ''' exist.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim i, k, l As Integer
        Dim cmd1, cmd2 As SqlCommand
        Dim dt As New DataTable
        Dim dt1 As New DataTable
        Dim dtIcode As String = ""

        dt = fetchcompanydetails()

        cmd1 = New SqlCommand("truncate table stockvalueprint", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        k = cmd1.ExecuteNonQuery()
        con.dupcon.Close()

        ' The loop stops at Count - 2 to skip the new-row placeholder. A grid holding only that
        ' row inserts nothing.
        For i = 0 To dgv.Rows.Count - 2
            cmd2 = New SqlCommand("insert into stockvalueprint(company,item,qty,up,stockvalue,totalstockvalue,batchcode,subcategory,category,ccompany,caption,caddress,cphone,cmobile)values(@company,@item,@qty,@up,@stockvalue,@totalstockvalue,@batchcode,@subcategory,@category,@ccompany,@caption,@caddress,@cphone,@cmobile)", con.dupcon)

            cmd2.Parameters.Add("@ccompany", SqlDbType.VarChar, 500).Value = dt.Rows(0)(0)
            cmd2.Parameters.Add("@caption", SqlDbType.VarChar, 500).Value = dt.Rows(0)(1)
            cmd2.Parameters.Add("@caddress", SqlDbType.VarChar, 500).Value = dt.Rows(0)(2)
            cmd2.Parameters.Add("@cphone", SqlDbType.VarChar, 500).Value = dt.Rows(0)(3)
            cmd2.Parameters.Add("@cmobile", SqlDbType.VarChar, 500).Value = dt.Rows(0)(4)
            ' Positions 1 to 5 are read as company, item, qty, unit price and stock value,
            ' following the parameter names. Position 0 holds the row number.
            cmd2.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgv.Rows(i).Cells(1).Value

            cmd2.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dgv.Rows(i).Cells(2).Value

            cmd2.Parameters.Add("@qty", SqlDbType.Float, 500).Value = dgv.Rows(i).Cells(3).Value

            cmd2.Parameters.Add("@up", SqlDbType.Money, 500).Value = dgv.Rows(i).Cells(4).Value

            cmd2.Parameters.Add("@stockvalue", SqlDbType.Money, 500).Value = dgv.Rows(i).Cells(5).Value

            cmd2.Parameters.Add("@totalstockvalue", SqlDbType.Money, 500).Value = dgv.Rows(i).Cells("colaftertax").Value

            cmd2.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = dgv.Rows(i).Cells("colbcode").Value

            cmd2.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgv.Rows(i).Cells("colSubcategory").Value
            ' The item's HSN code is stored in the staging table's category column, and NULL
            ' becomes an empty string. Row 0 is read, so the item code must exist in itemmaster.
            dt1 = fetchhsn(dgv.Rows(i).Cells("colitemcode").Value)

            If IsDBNull(dt1.Rows(0)(0)) Then
                dtIcode = ""
            Else
                dtIcode = dt1.Rows(0)(0)
            End If
            cmd2.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = dtIcode

            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            l = cmd2.ExecuteNonQuery()
            con.dupcon.Close()
        Next

        Dim dt2 As New DataTable
        Dim st As New operations
        Dim ff2 As New companyregisteration
        dt2 = st.selecttype(ff2.fetch_company())
        ' l holds only the last insert's row count, so the form opens only when that insert wrote
        ' a row.
        If l > 0 Then
            ' FormType must be set before Show so the print form knows which layout to use.
            stockvalueprint.FormType = "Value"
            stockvalueprint.Show()
        End If

    End Sub

    ''' <summary>
    ''' Returns the active company's details (status=0). Callers here read only columns 0 to 4 of
    ''' the first row.
    ''' </summary>
    Public Function fetchcompanydetails() As DataTable
        Dim dt As New DataTable
        Dim da As SqlDataAdapter
        Dim qry As String
        qry = "select company,caption,address,phone,mobile,email,cst,tin from companymaster where status=0"
        da = New SqlDataAdapter(qry, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Looks up one item's HSN code with a parameterised query. The table comes back empty when the
    ''' code is not found.
    ''' </summary>
    Public Function fetchhsn(ByVal itemcode As String) As DataTable
        Dim dt As New DataTable
        Dim da As SqlDataAdapter
        Dim qry As String
        qry = "select hsncode from itemmaster where     itemcode=@itemcode"
        da = New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function

#End Region

#Region "TEXT BOX COMPANY -> SEARCH BUTTON"

    Private Sub txtsubcat_TextChanged(sender As Object, e As EventArgs) Handles txtsubcat.TextChanged
        btnsearch_Click(sender, e)
    End Sub

    Private Sub btnsearch_Click(sender As Object, e As EventArgs) Handles btnsearch.Click
        ' Skipping the search while the update runs stops a rebind from removing the edit column
        ' and replacing the rows the worker is reading.
        If BackgroundWorker1.IsBusy Then Exit Sub
        loadgrid_new()
    End Sub

#End Region

#Region "EXCEL PRINTOUT"

    ''' <summary>
    ''' Appends dgvnew's rows to a file that btnexprint_Click has already created with its header
    ''' row. The path must contain a backslash, because the directory is cut at the last one. Each
    ''' row becomes one text INSERT.
    ''' </summary>
    Public Sub printxls_odbc(ByVal path As String)
        Dim sp As String
        sp = path.Substring(0, path.LastIndexOf("\"))
        Dim ExcelCon As New Odbc.OdbcConnection("Dsn=Excel Files;dbq=" & path & ";defaultdir=" & sp & ";driverid=1046;maxbuffersize=2048;pagetimeout=5")
        Dim regno As String
        Dim qty As Integer
        qty = 0
        ' The edit column, when present, sits at index 0 ahead of the data columns.
        Dim colOffset As Integer = If(dgvnew.Columns.Contains("colEditQty"), 1, 0)
        ExcelCon.Open()
        Try

        For i As Integer = 0 To dgvnew.Rows.Count - 1

            regno = dgvnew.Rows(i).Cells(2 + colOffset).Value
            ' The company text has its quotes removed rather than doubled, unlike the other values
            ' that pass through xlsText.
            If regno <> "" Then
                regno = regno.Replace("'", "")
            Else
                regno = ""
            End If
            ' The column names here must equal the header texts that btnexprint_Click writes in
            ' row 1, because the Excel driver treats that row as the field names. Indexes 0 to 10
            ' are shifted by colOffset when the edit column is present.
            Dim SQL As String = "INSERT INTO [Sheet1$] (ItemCode,category,company,Item,subcategory,batchcode,taxper,qty,p_price,sv_before_tax,sv_after_tax) VALUES ('" & xlsText(dgvnew.Rows(i).Cells(0 + colOffset).Value) & "','" & xlsText(dgvnew.Rows(i).Cells(1 + colOffset).Value) & "','" & regno & "','" & xlsText(dgvnew.Rows(i).Cells(3 + colOffset).Value) & "','" & xlsText(dgvnew.Rows(i).Cells(4 + colOffset).Value) & "','" & xlsText(dgvnew.Rows(i).Cells(5 + colOffset).Value) & "','" & xlsText(dgvnew.Rows(i).Cells(6 + colOffset).Value) & "','" & xlsText(dgvnew.Rows(i).Cells(7 + colOffset).Value) & "','" & xlsText(dgvnew.Rows(i).Cells(8 + colOffset).Value) & "','" & xlsText(dgvnew.Rows(i).Cells(9 + colOffset).Value) & "','" & xlsText(dgvnew.Rows(i).Cells(10 + colOffset).Value) & "')"
            Dim cmd As New Odbc.OdbcCommand(SQL, ExcelCon)
            qty = cmd.ExecuteNonQuery()
            cmd.Dispose()

        Next

        Finally
        ' Runs even when an insert fails, so the file is released before the exception reaches the
        ' caller.
        ExcelCon.Close()
        ExcelCon.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Concatenating with "" turns Nothing into an empty string and other values into text, then
    ''' each single quote is doubled. For example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Function xlsText(ByVal value As Object) As String
        Return ("" & value).Replace("'", "''")
    End Function
#End Region

#Region "RELEASE OBJECT"

    ''' <summary>
    ''' Asks for a path, creates a workbook whose first row holds every dgvnew header (including
    ''' Edit when present) in a bold powder-blue style, and saves it. Excel is then closed, and
    ''' printxls_odbc appends the data.
    ''' </summary>
    Private Sub btnexprint_Click(sender As Object, e As EventArgs) Handles btnexprint.Click

        Me.SaveFileDialog1.Filter = "(Excel)|*.xls|All files (*.*)|*.*"
        Dim path As String
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            path = SaveFileDialog1.FileName.Trim
        Else
            Exit Sub
        End If
        Dim oExcel2 As Excel.Application
        Dim xlWorkBook2 As Excel.Workbook
        Dim xlWorkSheet2 As Excel.Worksheet
        Dim misValue2 As Object
        Dim style As Excel.Style

        xlWorkSheet2 = New Excel.WorksheetClass
        misValue2 = System.Reflection.Missing.Value
        oExcel2 = New Excel.Application
        xlWorkBook2 = oExcel2.Workbooks.Add(misValue2)
        Try

        xlWorkSheet2 = xlWorkBook2.Sheets("sheet1")

        ' The style name only has to be unique within this new workbook, so each export can add it
        ' again.
        style = xlWorkBook2.Styles.Add("NewStyle")

        For i As Integer = 0 To dgvnew.Columns.Count - 1
            xlWorkSheet2.Cells(1, i + 1) = dgvnew.Columns(i).HeaderText
            style.Font.Bold = True
            style.Interior.Color = Drawing.ColorTranslator.ToOle(Drawing.Color.PowderBlue)
            xlWorkSheet2.Cells(1, i + 1).style = "NewStyle"
        Next

        xlWorkSheet2.Range("A1:k1").EntireColumn.AutoFit()

        ' .xls is saved as Excel 8 format. Any other extension passes Missing, which leaves
        ' Excel's default format.
        xlWorkSheet2.SaveAs(path, If(path.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), Excel.XlFileFormat.xlExcel8, misValue2))
        Finally
        ' Runs even when saving fails. The workbook closes without a second save, Excel quits and
        ' the COM references are released. An exception still stops the method before the ODBC
        ' step.
        xlWorkBook2.Close(False)

        oExcel2.Quit()
        releaseObject(oExcel2)
        releaseObject(xlWorkBook2)
        releaseObject(xlWorkSheet2)
        End Try

        ' The ODBC fill comes after Excel has quit, so the driver opens a file that no other
        ' process holds.
        printxls_odbc(path)

        System.Diagnostics.Process.Start(path)

    End Sub

    ''' <summary>
    ''' Releases one COM reference and forces a garbage collection on each call. Setting obj to
    ''' Nothing clears only this ByVal copy, not the caller's variable.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

#End Region

#Region "BACK GROUND WORKER"

    ''' <summary>
    ''' Runs on a worker thread. Each row whose edit cell is numeric has its quantity written by
    ''' updateStock and an activity record logged. Positions follow the edit column at index 0: 0 is
    ''' the new quantity, 1 the item code and 6 the batch.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim updated As Integer
        Try
            ProgressBar1.Visible = True
            ProgressBar1.Show()
            For pb1 = 0 To dgvnew.RowCount - 1
                ' Or does not short-circuit, so all three tests run on every row. Rows failing any
                ' of them are skipped by the empty branch, using the same test as
                ' btnEditQty_Click.
                If dgvnew.Rows(pb1).Cells("colEditQty").Value = "" Or dgvnew.Rows(pb1).Cells("colEditQty").Value = Nothing Or Not IsNumeric(dgvnew.Rows(pb1).Cells("colEditQty").Value) Then
                ElseIf IsNumeric(dgvnew.Rows(pb1).Cells("colEditQty").Value) Then
                    updateStock(dgvnew.Rows(pb1).Cells(1).Value.ToString, dgvnew.Rows(pb1).Cells(6).Value.ToString, Convert.ToDouble(dgvnew.Rows(pb1).Cells(0).Value))

                    ' The log text joins cell 8 with the new value, for example "X => Qty Changed
                    ' to =>12".
                    act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, username, dgvnew.Rows(pb1).Cells(4).Value & "  " & dgvnew.Rows(pb1).Cells(5).Value, " Stock Qty Changed using STOCKVALUE EDIT ", dgvnew.Rows(pb1).Cells(1).Value, 0, dgvnew.Rows(pb1).Cells(8).Value & " => Qty Changed to =>" & dgvnew.Rows(pb1).Cells("colEditQty").Value)

                    updated = updated + 1
                    ' The update count is passed as the progress value, not a percentage.
                    ' ReportProgress needs the worker's WorkerReportsProgress to be True.
                    BackgroundWorker1.ReportProgress(updated)
                    ' With dgvnewcount 6, the label reads "Updating...3 of 7" after the third
                    ' update.
                    Me.Label11.Text = "Updating..." & updated & " of " & dgvnewcount + 1
                End If
            Next
            Threading.Thread.Sleep(1000)
        Catch ex As Exception
            ' Rethrowing sends the error to RunWorkerCompleted as e.Error. Updates made before the
            ' failure remain, because each runs as its own command.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the UI thread. The maximum equals the number of rows with a numeric edit cell when
    ''' the grid has a new-row placeholder, so the value stays within range. For example, 10 rows
    ''' with 3 blank cells give a maximum of 7.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Me.ProgressBar1.Maximum = dgvnewcount + 1
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ProgressBar1.Hide()

        If e.Error IsNot Nothing Then
            Me.Label11.Text = "Update stopped"
            MsgBox("Update stopped: " & e.Error.Message)
        Else
            Me.Label11.Text = "Updates Completed !"
            MsgBox("Updates Completed")
        End If

        ' Ends the edit session before the form reloads with the updated quantities.
        dgvnew.Columns.Remove("colEditQty")
        stockvalue_Load(sender, e)
        btnEditQty.Visible = False
        ProgressBar1.Visible = False

        ' A timer returns the label to "." after five seconds, so the UI thread is not held.
        Dim resetTimer As New System.Windows.Forms.Timer With {.Interval = 5000}
        ' The handler stops and disposes its own timer, so it fires only once.
        AddHandler resetTimer.Tick, Sub(s As Object, a As EventArgs)
                                        resetTimer.Stop()
                                        resetTimer.Dispose()
                                        Me.Label11.Text = "."
                                    End Sub
        resetTimer.Start()
    End Sub

#End Region

#Region "UPDATE STOCK"

    ''' <summary>
    ''' Sets the quantity on stockreport rows for one item and batch that have status 0 and a
    ''' positive quantity, and returns the number of rows changed. Once a batch is set to 0, later
    ''' edits to it match no rows and return 0.
    ''' </summary>
    Public Function updateStock(itemcode As String, batch As String, newqty As Double) As Integer
        Dim k As Integer = 0
        Dim cmdUpdate As New SqlCommand("update stockreport set qty=@qty where status=0 and qty>0 and itemcode=@itemcode and batchcode=@batchcode", con.dupcon)
        cmdUpdate.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        cmdUpdate.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = batch
        cmdUpdate.Parameters.Add("@qty", SqlDbType.Float, 100).Value = newqty
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        ' If the command throws, the Close below is skipped. The state check above then reuses the
        ' open connection on the next call.
        k = cmdUpdate.ExecuteNonQuery

        con.dupcon.Close()

        Return k
    End Function

#End Region

#Region "EDIT QTY"

    ''' <summary>
    ''' Counts the rows the worker will skip, derives dgvnewcount and starts the worker.
    ''' RunWorkerAsync throws InvalidOperationException while a run is in progress, and that case
    ''' shows the wait message.
    ''' </summary>
    Private Sub btnEditQty_Click(sender As Object, e As EventArgs) Handles btnEditQty.Click

        Try
            t1 = 0
            For b As Integer = 0 To dgvnew.RowCount - 1

                If dgvnew.Rows(b).Cells("colEditQty").Value = "" Or dgvnew.Rows(b).Cells("colEditQty").Value = Nothing Or Not IsNumeric(dgvnew.Rows(b).Cells("colEditQty").Value) Then
                    t1 = t1 + 1
                End If
            Next

            ' For example, RowCount 10 and t1 3 give 10 - 1 - 3 = 6.
            dgvnewcount = Val(dgvnew.RowCount - 1) - Val(t1)

            BackgroundWorker1.RunWorkerAsync()

        Catch exc As InvalidOperationException

            MsgBox("Please wait....")

        End Try

    End Sub

#End Region

End Class
