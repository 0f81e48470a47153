' Builds a filtered report of service sales on a form and exports it to Excel. At load, the filter
' combos are filled from distinct values in SERVICE_HEADER and StateMaster, and the company state
' is read once. A change to any date picker or filter combo reruns LoadHeader, which builds one
' parameterised query over SERVICE_HEADER joined to CUSTOMERRECORDS and writes the result into
' dgvH with a running total. There are two export paths, and both read dgvH back. One writes every
' cell through Excel interop. The other writes a header row through interop, then appends the data
' rows through the ODBC Excel driver.
Imports Universal.connection
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class service_report
    Dim SoftType As String
    Public Trn_Type As String
    Dim con As New connection
    Dim con1 As New SqlConnection(con.dupconstr)
    Dim com As New companyregisteration
    Dim op As New operations

    ''' <summary>
    ''' Company state returned by fetchcompanystate at load. LoadHeader compares it with h.STATE for
    ''' the Intra State and Inter State filters, and uses it as the combo text in the intra case.
    ''' </summary>
    Dim state As String
    ''' <summary>
    ''' Clears and refills dgvH. The base WHERE clause always keeps status 0 rows inside the date
    ''' range. Optional clauses collect in comi and are spliced in before the GROUP BY tail, so they
    ''' must stay between qu and qu1.
    ''' </summary>
    Private Sub LoadHeader()
        dgvH.Rows.Clear()
        Dim adp As SqlDataAdapter, dt As DataTable

        Dim comi As String
        Dim total As Double = 0
        Dim pay As Double = 0
        Dim v As String

        Dim qu = " select h.CMP_NO, h.ENTRY_DATE, h.NAME, h.MODE, h.REMARKS, h.CUST_ADDRESS, h.CUST_ID, h.SERVICE_NAME, h.SRV_CHARGE, h.SRV_TAX, h.TOT_TAX,h.QUANTITY, h.CGSTPER, h.CGSTAMT, h.SGSTPER, h.SGSTAMT, h.DISCOUNT, h.TAXABLE, h.STATE, h.NET_AMT, h.QUANTITY AS qty, c.PHONE AS phone FROM SERVICE_HEADER as h  INNER JOIN  CUSTOMERRECORDS AS c ON h.CUST_ID = c.CustomerID WHERE (h.status = 0) and  h.entry_date between @sdATE and @edate "
        ' Grouping by every selected column collapses identical rows. ORDER BY CMP_NO keeps the
        ' lines of one number next to each other, and the v comparison in the fill loop depends on
        ' that.
        Dim qu1 = " GROUP BY h.CMP_NO, h.ENTRY_DATE, h.NAME, h.CUST_ADDRESS, h.CUST_ID, h.MODE, h.REMARKS, h.SRV_CHARGE, h.SERVICE_NAME, h.SRV_TAX, h.TOT_TAX,   h.QUANTITY, h.CGSTPER, h.CGSTAMT, h.SGSTPER, h.SGSTAMT, h.DISCOUNT, h.TAXABLE, h.STATE, h.NET_AMT, c.PHONE ORDER BY h.CMP_NO"
        ' Index 0 of these combos is the "< ALL>" entry, so any other index adds a clause. comi
        ' starts as Nothing, which concatenates as an empty string when no filter applies.
        If cboCustomer.SelectedIndex <> 0 Then
            comi = " and h.NAME=@NAME"
        End If
        If cmbservice.SelectedIndex <> 0 Then
            comi = comi & " and h.service_name=@service"
        End If

        If cmbTax.SelectedIndex <> 0 Then
            ' The tax rate is written into the SQL as the number Val parses from the combo text,
            ' not as a parameter.
            comi = comi & " and h.SRV_TAX=" & Val(cmbTax.Text)
        End If

        ' Intra State locks the state combo to the company state. Inter State excludes the company
        ' state and may narrow to one other state. Any other choice resets the combo to "All" and
        ' adds no state clause.
        If cmbTin.Text = "Intra State" Then
            cmbstate.Enabled = False
            comi = comi & " and h.STATE=@com_state"
            ' The handler is detached while the text is set, because cmbstate_SelectedIndexChanged
            ' would otherwise rerun the search from inside this one.
            RemoveHandler cmbstate.SelectedIndexChanged, AddressOf cmbstate_SelectedIndexChanged
            cmbstate.Text = state.ToUpper
            AddHandler cmbstate.SelectedIndexChanged, AddressOf cmbstate_SelectedIndexChanged
        ElseIf cmbTin.Text = "Inter State" Then
            comi = comi & " and h.STATE<>@com_state"
            cmbstate.Enabled = True
            ' Both clauses apply together. Picking the company's own state under Inter State
            ' therefore returns no rows.
            If cmbstate.Text <> "All" Then
                comi = comi & " and h.STATE=@cu_state"
            End If
        Else
            cmbstate.SelectedIndex = 0
            cmbstate.Enabled = False
        End If
        qu = qu & comi & qu1
        adp = New SqlDataAdapter(qu, con.dupcon)
        ' ToShortDateString drops the time of day, so each bound reaches the DateTime parameter as
        ' midnight of the picked day.
        adp.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpfrom.Value.ToShortDateString
        adp.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpro.Value.ToShortDateString
        ' All six parameters are added on every run. Those not referenced by the appended clauses
        ' go unused in the query.
        adp.SelectCommand.Parameters.Add("@com_state", SqlDbType.VarChar, 200).Value = state
        adp.SelectCommand.Parameters.Add("@cu_state", SqlDbType.VarChar, 200).Value = cmbstate.Text
        adp.SelectCommand.Parameters.Add("@NAME", SqlDbType.VarChar, 200).Value = cboCustomer.Text
        adp.SelectCommand.Parameters.Add("@service", SqlDbType.VarChar, 200).Value = cmbservice.Text.Trim
        dt = New DataTable
        adp.Fill(dt)
        v = ""
        total = 0
        txtTotal.Text = 0
        ' Grid row i always mirrors result row i. Serial, number, date, name, state, net, mode,
        ' remarks and phone are written only when CMP_NO differs from the previous row. For
        ' example, CMP_NO 5, 5, 6 gives serials 1 and 3, with row 1 showing only the line columns.
        For i = 0 To dt.Rows.Count - 1
            dgvH.Rows.Add()

            If v <> dt.Rows(i).Item(0) Then
                dgvH.Rows(i).Cells(0).Value = i + 1
                dgvH.Rows(i).Cells(1).Value = dt.Rows(i).Item(0)
                dgvH.Rows(i).Cells(2).Value = dt.Rows(i).Item(1)
                dgvH.Rows(i).Cells(3).Value = dt.Rows(i).Item(2)
                dgvH.Rows(i).Cells("colstate").Value = dt.Rows(i).Item("STATE")
                ' The net column comes from a separate SERVICE_MASTER lookup keyed on CMP_NO, not
                ' from the query's NET_AMT.
                dgvH.Rows(i).Cells("colnet").Value = fetchnet(dt.Rows(i).Item(0))
                dgvH.Rows(i).Cells("colmode").Value = dt.Rows(i).Item("MODE")
                dgvH.Rows(i).Cells("colrema").Value = dt.Rows(i).Item("REMARKS")
                dgvH.Rows(i).Cells("colphone").Value = dt.Rows(i).Item("phone")
            End If
            dgvH.Rows(i).Cells("colser").Value = dt.Rows(i).Item("service_name")
            dgvH.Rows(i).Cells("colcharge").Value = dt.Rows(i).Item("SRV_CHARGE")
            dgvH.Rows(i).Cells("coltaxable").Value = dt.Rows(i).Item("TAXABLE")
            dgvH.Rows(i).Cells("colcgstper").Value = dt.Rows(i).Item("CGSTPER")
            dgvH.Rows(i).Cells("colcgstamt").Value = dt.Rows(i).Item("CGSTAMT")
            dgvH.Rows(i).Cells("colsgstpe").Value = dt.Rows(i).Item("SGSTPER")
            dgvH.Rows(i).Cells("colsgstamt").Value = dt.Rows(i).Item("SGSTAMT")
            dgvH.Rows(i).Cells("coldiscount").Value = dt.Rows(i).Item("DISCOUNT")
            dgvH.Rows(i).Cells("coltotal").Value = dt.Rows(i).Item("NET_AMT")
            dgvH.Rows(i).Cells("colquantity").Value = dt.Rows(i).Item("quantity")
            ' Rows that repeat a number leave colnet as Nothing, which adds as 0. With the example
            ' 5, 5, 6, the total is fetchnet(5) + fetchnet(6).
            total += dgvH.Rows(i).Cells("colnet").Value
            v = dt.Rows(i).Item(0)
        Next
        txtTotal.Text = total
    End Sub
    ''' <summary>
    ''' Returns charge from the first SERVICE_MASTER row whose SID equals the argument. With no
    ''' matching row the Double keeps its default of 0.
    ''' </summary>
    Public Function fetchnet(ByVal invoiceno As String) As Double
        Dim adpt As SqlDataAdapter
        adpt = New SqlDataAdapter("select   charge from    SERVICE_MASTER  where SID=@invoiceno", con.dupcon)
        adpt.SelectCommand.Parameters.Add("@invoiceno", SqlDbType.VarChar, 300).Value = invoiceno
        Dim tbl As New DataTable
        Dim str As Double
        adpt.Fill(tbl)
        If tbl.Rows.Count > 0 Then
            str = tbl.Rows(0).Item(0)
        End If
        Return str

    End Function
    ''' <summary>
    ''' Every filter handler routes through here, so LoadHeader is the single refresh path.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        LoadHeader()
    End Sub
    ''' <summary>
    ''' Fills the tax combo with "&lt; All&gt;" followed by each distinct SRV_TAX on status 0
    ''' headers. That puts "&lt; All&gt;" at index 0, which LoadHeader treats as no tax filter.
    ''' </summary>
    Private Sub FillPercentage()
        Dim adp As SqlDataAdapter, dt As DataTable, str As String
        str = "select distinct SRV_TAX from SERVICE_HEADER where status=0 "
        dt = New DataTable
        adp = New SqlDataAdapter(str, con.dupcon)
        adp.Fill(dt)
        cmbTax.Items.Clear()
        cmbTax.Items.Add("< All>")
        cmbTax.Text = cmbTax.Items(0)
        For i As Integer = 0 To dt.Rows.Count - 1
            cmbTax.Items.Add(dt.Rows(i).Item(0))
        Next
    End Sub
    ''' <summary>
    ''' Opens con.dupcon if it is closed and leaves it open after closing its reader. Loadservices
    ''' depends on that open connection.
    ''' </summary>
    Private Sub LoadCustomer()
        Dim cmd5 As SqlCommand
        Dim dr5 As SqlDataReader
        cmd5 = New SqlCommand("select distinct NAME from SERVICE_HEADER where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr5 = cmd5.ExecuteReader
        cboCustomer.Items.Clear()
        cboCustomer.Items.Add("< ALL>")
        While dr5.Read = True
            cboCustomer.Items.Add(dr5.Item(0))
        End While
        dr5.Close()

    End Sub
    Private Sub Loadservices()
        Dim cmd5 As SqlCommand
        Dim dr5 As SqlDataReader
        cmd5 = New SqlCommand("select distinct SERVICE_NAME from SERVICE_HEADER where status=0", con.dupcon)
        ' No Open call here. The reader works only because LoadCustomer left con.dupcon open and
        ' closed its own reader first.
        dr5 = cmd5.ExecuteReader
        cmbservice.Items.Clear()
        cmbservice.Items.Add("< ALL>")
        While dr5.Read = True
            cmbservice.Items.Add(dr5.Item(0))
        End While
        dr5.Close()

    End Sub
    ''' <summary>
    ''' Each SelectedIndex assignment that changes an index raises that combo's handler and reruns
    ''' the search. The explicit btnSearch_Click at the end runs it once with every filter set.
    ''' </summary>
    Private Sub service_report_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' LoadCustomer opens con.dupcon and Loadservices reads on it; they come before
        ' fetchcompanystate, which closes that connection.
        LoadCustomer()
        Loadservices()
        state = fetchcompanystate()
        fetchstate()
        cboCustomer.SelectedIndex = 0
        FillPercentage()
        cmbservice.SelectedIndex = 0
        cmbTax.SelectedIndex = 0
        cmbTin.SelectedIndex = 0
        btnSearch_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Refills cmbstate with "All" followed by each state from fetch_stateall, then selects "All".
    ''' It is declared as a Function but returns nothing.
    ''' </summary>
    Public Function fetchstate()
        Dim statetable As New DataTable
        statetable = fetch_stateall()
        cmbstate.Items.Clear()
        cmbstate.Items.Add("All")
        If statetable.Rows.Count > 0 Then
            ' Only the first row is checked for DBNull. If it is null, no states are added at all.
            If IsDBNull(statetable.Rows(0).Item(0)) = False Then
                For ic As Integer = 0 To statetable.Rows.Count - 1
                    cmbstate.Items.Add(statetable.Rows(ic).Item(0))
                Next
            End If
        End If
        cmbstate.Text = "All"
    End Function
    ''' <summary>
    ''' Reads distinct active states over con.sqlcon, a different connection from the report
    ''' queries. A SqlException is swallowed, and the empty table leaves cmbstate with only "All".
    ''' </summary>
    Public Function fetch_stateall() As DataTable
        Dim dttble As New DataTable
        Dim adpter As SqlDataAdapter
        Try
            adpter = New SqlDataAdapter("select distinct(state) from  StateMaster where status=0", con.sqlcon)
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            adpter.Fill(dttble)
            con.sqlcon.Close()
        Catch ex As SqlException
        End Try
        Return dttble
    End Function
    ''' <summary>
    ''' Reads the state column of active companymaster rows, and the last non-null value wins. A
    ''' null shows a message and stops the loop, keeping any value read before it.
    ''' </summary>
    Public Function fetchcompanystate() As String
        Dim com As New SqlCommand("select state from companymaster where status=0", con.dupcon)
        Dim r As SqlDataReader
        Dim companystate As String = ""
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        r = com.ExecuteReader
        While r.Read
            If r.Item(0) Is DBNull.Value Then
                MsgBox("Company GST No is not inserted", MsgBoxStyle.Information)
                Exit While
            Else
                companystate = r.Item(0)
            End If
        End While
        r.Close()
        ' Closing con.dupcon here means later SqlDataAdapter.Fill calls on it open and close the
        ' connection themselves.
        con.dupcon.Close()
        Return companystate
    End Function

    Private Sub dtpfrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpfrom.ValueChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub dtpro_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpro.ValueChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub cboCustomer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomer.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub cmbservice_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbservice.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub
    Private Sub cmbTin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTin.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub cmbstate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbstate.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub cmbTax_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTax.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Asks for the target file first and checks for data second, so cancelling the dialog exits
    ''' before the check.
    ''' </summary>
    Private Sub btnPrintNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintNew.Click
        SaveFileDialog1.Filter = "(Excel)|*.xls|All files (*.*)|*.*"
        Dim path As String
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            path = SaveFileDialog1.FileName.Trim
        Else
            Exit Sub
        End If
        ' In VB an unset cell (Nothing) compares equal to "", so an empty first number cell counts
        ' as no record.
        If dgvH.Rows(0).Cells(1).Value = "" Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        printxlsnew_sales(path)
    End Sub
    ''' <summary>
    ''' Copies dgvH cell by cell into a new workbook. Headers go in row 1, grid row i goes to sheet
    ''' row i+2, and grid column j goes to sheet column j+1, hidden columns included.
    ''' </summary>
    Sub printxlsnew_sales(ByVal path As String)
        Dim misValue As Object = System.Reflection.Missing.Value
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorkSheet As New Microsoft.Office.Interop.Excel.Worksheet
        Dim style As Microsoft.Office.Interop.Excel.Style
        xlApp = New Microsoft.Office.Interop.Excel.ApplicationClass
        Try
        xlWorkBook = xlApp.Workbooks.Add(misValue)
        xlWorkSheet = CType(xlWorkBook.Sheets("sheet1"), Microsoft.Office.Interop.Excel.Worksheet)
        style = xlWorkSheet.Application.ActiveWorkbook.Styles.Add("NewStyle")
        ' The row bound stops one short of RowCount, so the grid's last row is not written.
        For i As Integer = 0 To dgvH.RowCount - 2
            For j As Integer = 0 To dgvH.ColumnCount - 1
                ' The header row and its bold PowderBlue "NewStyle" are rewritten on every cell
                ' pass. The sheet ends up with one header per grid column.
                For k As Integer = 1 To dgvH.Columns.Count
                    xlWorkSheet.Cells(1, k) = dgvH.Columns(k - 1).HeaderText
                    style.Font.Bold = True
                    style.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.PowderBlue)
                    xlWorkSheet.Cells(1, k).style = "NewStyle"
                    ' A Nothing cell is written as a single space.
                    If dgvH(j, i).Value Is Nothing Then
                        xlWorkSheet.Cells(i + 2, j + 1) = " "
                    Else
                        xlWorkSheet.Cells(i + 2, j + 1) = dgvH(j, i).Value
                    End If
                Next
            Next
        Next
        xlWorkSheet.Rows.AutoFit()
        xlWorkSheet.Columns.AutoFit()
        ' .xls paths are saved in the Excel 8 format. Any other extension passes Missing, so Excel
        ' picks its default format.
        xlWorkSheet.SaveAs(path, If(path.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8, misValue))
        Finally
            ' The workbook is closed without saving again and Excel is quit, whether or not the
            ' export threw. Then each COM object is released.
            If xlWorkBook IsNot Nothing Then xlWorkBook.Close(False)
            xlApp.Quit()
            releaseObject(xlApp)
            releaseObject(xlWorkBook)
            releaseObject(xlWorkSheet)
        End Try

        ' Opens the saved file with its associated program.
        System.Diagnostics.Process.Start(path)
        MsgBox("You can find the file " & path, MsgBoxStyle.Information)

    End Sub
    ''' <summary>
    ''' Releases one COM reference. GC.Collect runs in Finally, so a collection is forced even when
    ''' the release throws.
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

    ''' <summary>
    ''' Creates the file with a header row only, then hands the path to printxls_odbc for the data
    ''' rows. The header texts become the column names the ODBC inserts target.
    ''' </summary>
    Private Sub btnexprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexprint.Click
        SaveFileDialog1.Filter = "(Excel)|*.xls|All files (*.*)|*.*"
        Dim path As String


        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            path = SaveFileDialog1.FileName.Trim
        Else
            Exit Sub
        End If

        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorkSheet As New Microsoft.Office.Interop.Excel.Worksheet

        Dim misValue As Object = System.Reflection.Missing.Value
        Dim style As Microsoft.Office.Interop.Excel.Style
        xlWorkSheet = New Microsoft.Office.Interop.Excel.WorksheetClass
        xlApp = New Microsoft.Office.Interop.Excel.ApplicationClass
        Try
        xlWorkBook = xlApp.Workbooks.Add(misValue)
        xlWorkSheet = CType(xlWorkBook.Sheets("sheet1"), Microsoft.Office.Interop.Excel.Worksheet)
        style = xlWorkSheet.Application.ActiveWorkbook.Styles.Add("NewStyle")

        ' z counts only visible columns, so headers pack leftward. With columns A visible, B
        ' hidden and C visible, the headers land in sheet columns 1 and 2.
        Dim z As Integer = 1
        For i As Integer = 1 To dgvH.Columns.Count
            If dgvH.Columns(i - 1).Visible = True Then
                xlWorkSheet.Cells(1, z) = dgvH.Columns(i - 1).HeaderText
                style.Font.Bold = True
                style.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.PowderBlue)
                xlWorkSheet.Cells(1, z).style = "NewStyle"
                z = z + 1
            End If
        Next
        ' Autofits the first 42 columns, A to AP.
        xlWorkSheet.Range("A1:AP1").EntireColumn.AutoFit()
        xlWorkSheet.SaveAs(path, If(path.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8, misValue))
        Finally
            If xlWorkBook IsNot Nothing Then xlWorkBook.Close(False)
            xlApp.Quit()
            releaseObject(xlApp)
            releaseObject(xlWorkBook)
            releaseObject(xlWorkSheet)
        End Try
        ' The workbook must be closed and Excel released before this point, because the ODBC
        ' driver opens the same file.
        printxls_odbc(path)
        System.Diagnostics.Process.Start(path)
    End Sub
    ''' <summary>
    ''' Appends one row per grid row to Sheet1 of the saved workbook through the ODBC Excel driver,
    ''' using a single connection that is closed and disposed in Finally.
    ''' </summary>
    Sub printxls_odbc(ByVal path As String)
        ' The path must contain a backslash. SaveFileDialog supplies a full path.
        Dim folder As String = path.Substring(0, path.LastIndexOf("\"))
        Dim constr As String = "Dsn=Excel Files;dbq=" & path & ";defaultdir=" & folder & ";driverid=1046;maxbuffersize=2048;pagetimeout=5"
        Dim conn As New Odbc.OdbcConnection(constr)
        Dim insertcmd As Odbc.OdbcCommand
        Dim query As String, a As Integer = 0


        conn.Open()
        Try
        ' Unlike printxlsnew_sales, this loop covers every grid row, including the last.
        For i As Integer = 0 To dgvH.Rows.Count - 1
            Dim g As String = dgvH.Rows(i).Cells("Column6").Value
            Dim na As String
            ' A Nothing cell makes g <> "" False in VB, so the value becomes an empty string.
            ' Otherwise single quotes are stripped before the insert.
            If g <> "" Then
                na = g.Replace("'", "")
            Else
                na = ""
            End If

            Dim g1 As String = dgvH.Rows(i).Cells("colstate").Value
            Dim sta As String
            If g1 <> "" Then
                sta = g1.Replace("'", "")
            Else
                sta = ""
            End If

            Dim g2 As String = dgvH.Rows(i).Cells("colser").Value
            Dim serc As String
            If g2 <> "" Then
                serc = g2.Replace("'", "")
            Else
                serc = ""
            End If

            Dim g4 As String = dgvH.Rows(i).Cells("colrema").Value
            Dim [rem] As String
            If g4 <> "" Then
                [rem] = g4.Replace("'", "")
            Else
                [rem] = ""
            End If

            ' The listed names must match header texts written by btnexprint_Click, since the
            ' driver resolves [Sheet1$] columns from row 1.
            query = "INSERT INTO [Sheet1$] (ServiceID,Ser_Date,Name,State,Service,Charge,Quantity,Taxable,CGSTPer,CGSTAmt,SGSTPer,SGSTAmt,Discount,Subtotal,NetAmount,Remarks,phone) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            insertcmd = New Odbc.OdbcCommand(query, conn)
            ' ODBC parameters are positional, so these additions must follow the column list
            ' order. Prefixing "" turns a Nothing cell into an empty string.
            insertcmd.Parameters.AddWithValue("?", "" & dgvH.Rows(i).Cells("Column4").Value)
            insertcmd.Parameters.AddWithValue("?", "" & dgvH.Rows(i).Cells("Column5").Value)
            insertcmd.Parameters.AddWithValue("?", na)
            insertcmd.Parameters.AddWithValue("?", sta)
            insertcmd.Parameters.AddWithValue("?", serc)
            insertcmd.Parameters.AddWithValue("?", "" & dgvH.Rows(i).Cells("colcharge").Value)
            insertcmd.Parameters.AddWithValue("?", "" & dgvH.Rows(i).Cells("colquantity").Value)
            insertcmd.Parameters.AddWithValue("?", "" & dgvH.Rows(i).Cells("coltaxable").Value)
            insertcmd.Parameters.AddWithValue("?", "" & dgvH.Rows(i).Cells("colcgstper").Value)
            insertcmd.Parameters.AddWithValue("?", "" & dgvH.Rows(i).Cells("colcgstamt").Value)
            insertcmd.Parameters.AddWithValue("?", "" & dgvH.Rows(i).Cells("colsgstpe").Value)
            insertcmd.Parameters.AddWithValue("?", "" & dgvH.Rows(i).Cells("colsgstamt").Value)
            insertcmd.Parameters.AddWithValue("?", "" & dgvH.Rows(i).Cells("coldiscount").Value)
            ' Subtotal receives coltotal, the query's NET_AMT, while NetAmount receives colnet,
            ' the fetchnet value.
            insertcmd.Parameters.AddWithValue("?", "" & dgvH.Rows(i).Cells("coltotal").Value)
            insertcmd.Parameters.AddWithValue("?", "" & dgvH.Rows(i).Cells("colnet").Value)
            insertcmd.Parameters.AddWithValue("?", [rem])
            insertcmd.Parameters.AddWithValue("?", "" & dgvH.Rows(i).Cells("colphone").Value)
            a = insertcmd.ExecuteNonQuery()
            insertcmd.Dispose()
        Next
        Finally
            ' Runs even if an insert throws. Rows inserted before the failure are already in the
            ' file.
            conn.Close()
            conn.Dispose()
        End Try
    End Sub

End Class
