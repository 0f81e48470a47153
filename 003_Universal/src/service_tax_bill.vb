' Builds a date-ranged report of active service bills, summed per service, date, address, state
' and remarks, and shows it in the grid followed by an underline row, a totals row and a blank
' row. Bills in the company's own state show CGST and SGST in separate columns; bills from other
' states show them combined in one column. Load reads the company state first, fills the customer,
' tax-rate and state filters, then runs the search, and every filter change runs it again. The
' grid feeds three outputs: a workbook written cell by cell through Excel interop, a file whose
' header row is written by interop and whose data rows are added through the ODBC Excel driver,
' and a report preview fed from a refilled All_Bill_Master table. Readers open the shared
' connection con.dupcon only when it is closed and close it again afterwards.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports OnBarcode.Barcode.WinForms
Imports System.Data.Odbc

Public Class service_tax_bill
    ''' <summary>
    ''' Supplies both connections used here: dupcon for bill, customer and company queries, and
    ''' sqlcon for the state list.
    ''' </summary>
    Dim con As New connection
    Dim con1 As New SqlConnection(con.dupconstr)
    Dim com As New companyregisteration
    Public Trn_Type As String
    Dim op As New operations
    Dim co As New companyregisterationclass
    ''' <summary>
    ''' Company state, read once on load. A grid row whose STATE equals it counts as intra-state,
    ''' and the Intra State and Inter State filters compare against it.
    ''' </summary>
    Dim state As String
    ''' <summary>
    ''' Set by print according to whether the state filter text matches the company state.
    ''' </summary>
    Dim Type As String

    ''' <summary>
    ''' Rebuilds the grid from scratch on every call: it builds the SQL from the filters, adds one
    ''' grid row per result row, then adds the three summary rows. Load and every filter change
    ''' handler call it, so clearing the grid first keeps rows from piling up.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        dgvH.Rows.Clear()
        Dim sdp As SqlDataAdapter
        Dim dt As DataTable
        Dim billType As String
        Dim dt1 As New DataTable
        Dim cgst As Double
        Dim sgst As Double
        Dim discount As Double
        Dim Total As Double
        Dim grant As Double
        Dim taxable As Double
        Dim tottax As Double
        ' Company settings row. Column 31 of its first row decides whether service IDs keep their
        ' first two characters when shown.
        dt1 = op.selecttype(com.fetch_company)


        Dim i As Integer
        Dim Total1 As Double = 0
        Dim cank As String

        cgst = 0
        sgst = 0
        Total = 0
        discount = 0


        Dim Str As String
        ' Result columns are read by position below: 0 SID, 1 service name, 2 net total, 4
        ' taxable, 5 discount, 6 entry date, 7 CGST, 8 SGST, 9 address, 10 state. REMARKS is read
        ' by name, so reordering the select list shifts every other read.
        Str = "SELECT  sm.SID, sm.SERVICENAME as customer, sum(sh.NET_AMT) AS total, sm.TAX,sum(sh.TAXABLE),sum(sh.discount), sh.ENTRY_DATE, SUM(sh.CGSTAMT) AS CGST, SUM(sh.SGSTAMT) AS SGST, sh.CUST_ADDRESS, sh.STATE, sh.REMARKS FROM  SERVICE_MASTER AS sm INNER JOIN SERVICE_HEADER AS sh ON sm.SID = sh.CMP_NO WHERE   (sh.STATUS = 0) and     (sm.STATUS = 0) and  entry_date between @sdATE and @edate "
        Dim gs As String
        Dim s As String
        ' Must list every non-aggregated select column. The filter clauses collected in s are
        ' placed between the WHERE text and this GROUP BY.
        gs = " GROUP BY sm.SID, sm.SERVICENAME, sm.CHARGE, sm.TAX, sm.TAXABLE, sm.COMMISION, sh.ENTRY_DATE, sh.CUST_ADDRESS, sh.STATE, sh.REMARKS"

        ' Index 0 is the '< ALL>' entry added by LoadCustomer, so any other index narrows the
        ' results to that NAME.
        If (cboCustomer.SelectedIndex <> 0) Then
            s = s & " and NAME=@NAME"
        End If


        ' Intra State keeps bills whose state equals the company state and locks the state combo
        ' on that state. Inter State keeps all other states and can be narrowed to one chosen
        ' state. Any other choice adds no state filter.
        If cmbTin.Text = "Intra State" Then
            cmbstate.Enabled = False
            s = s & " and STATE=@com_state"
            ' Setting the text can raise cmbstate_SelectedIndexChanged. That handler skips the
            ' search while Intra State is selected, so the search does not run twice.
            cmbstate.Text = state.ToUpper
        ElseIf cmbTin.Text = "Inter State" Then
            s = s & " and STATE<>@com_state"
            cmbstate.Enabled = True
            If cmbstate.Text <> "All" Then
                s = s & " and STATE=@cu_state"
            End If
        Else
            cmbstate.Enabled = False
        End If
        ' Index 0 is '< All>' from FillPercentage; any other index filters on that exact SRV_TAX
        ' rate.
        If cmbTax.SelectedIndex <> 0 Then
            s = s & " and sh.SRV_TAX=@tax"
        Else
            s = s & " "
        End If
        ' The ORDER BY sorts on the number formed by the SID characters after the first two, so
        ' IDs whose tails are 9 and 10 come out as 9 then 10, not in text order. Every active SID
        ' must therefore be numeric from its third character on.
        Str = Str + s + gs + " order by  CAST(SUBSTRING(sm.SID, 3, LEN(sm.SID)) AS int)"
        sdp = New SqlDataAdapter(Str, con.dupcon)

        ' Both bounds become midnight of the chosen days, because the time part is dropped before
        ' the value is converted to DateTime.
        sdp.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtfrom.Value.ToShortDateString
        sdp.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtTo.Value.ToShortDateString
        sdp.SelectCommand.Parameters.Add("@com_state", SqlDbType.VarChar, 200).Value = state


        ' These two parameters are always added. When their clause is not in the query text, they
        ' are sent but not referenced.
        sdp.SelectCommand.Parameters.Add("@cu_state", SqlDbType.VarChar, 200).Value = cmbstate.Text
        sdp.SelectCommand.Parameters.Add("@NAME", SqlDbType.VarChar, 200).Value = cboCustomer.Text

        ' Added only together with its clause; the combo text must convert to a float rate.
        If cmbTax.SelectedIndex <> 0 Then
            sdp.SelectCommand.Parameters.Add("@tax", SqlDbType.Float).Value = cmbTax.Text
        End If
        dt = New DataTable
        sdp.Fill(dt)
        billType = ""
        Total1 = 0
        For i = 0 To dt.Rows.Count - 1
            dgvH.Rows.Add()
            dgvH.Rows(i).Cells(0).Value = i + 1
            ' When the column-31 flag is False, the first two characters are removed, so a
            ' six-character SID shows its last four.
            dgvH.Rows(i).Cells(1).Value = IIf(dt1.Rows(0)(31) = True, dt.Rows(i)(0), dt.Rows(i)(0).ToString.Remove(0, 2))
            dgvH.Rows(i).Cells(2).Value = dt.Rows(i)(6)

            dgvH.Rows(i).Cells(3).Value = dt.Rows(i)(1)
            dgvH.Rows(i).Cells(4).Value = dt.Rows(i)(9)
            dgvH.Rows(i).Cells(5).Value = dt.Rows(i)(10)

            dgvH.Rows(i).Cells("coltaxable").Value = dt.Rows(i)(4)
            dgvH.Rows(i).Cells("colrema").Value = dt.Rows(i)("REMARKS")

            ' The GST number is looked up through op using the name in result column 1.
            dgvH.Rows(i).Cells("colgstno").Value = op.Customergst(dt.Rows(i)(1))
            ' Same-state rows keep CGST and SGST in their own columns with 0 in coltotal; other
            ' rows put 0 in both and their sum in coltotal. For CGST 9 and SGST 9, an inter-state
            ' row shows 0, 0 and 18, and coltottax is 18 in either case.
            If state = dt.Rows(i)(10) Then
                dgvH.Rows(i).Cells("colcgstamt").Value = dt.Rows(i)(7)
                dgvH.Rows(i).Cells("colsgstamt").Value = dt.Rows(i)(8)
                dgvH.Rows(i).Cells("coltotal").Value = 0
            Else
                dgvH.Rows(i).Cells("colcgstamt").Value = 0
                dgvH.Rows(i).Cells("colsgstamt").Value = 0
                dgvH.Rows(i).Cells("coltotal").Value = (Val(dt.Rows(i)(7)) + Val(dt.Rows(i)(8)))
            End If

            dgvH.Rows(i).Cells("coltottax").Value = (Val(dt.Rows(i)(7)) + Val(dt.Rows(i)(8)))
            dgvH.Rows(i).Cells("coldiscount").Value = dt.Rows(i)(5)

            dgvH.Rows(i).Cells("colnet").Value = dt.Rows(i)(2)

            ' Total1 sums the same net amounts as grant and is the value shown in txtTotal.
            Total1 = Total1 + Val(dt.Rows(i)(2))

            ' Totals are summed from the cells just written, so inter-state tax is counted in
            ' Total and not in cgst or sgst.
            cgst = cgst + Val(dgvH.Rows(i).Cells("colcgstamt").Value)
            sgst = sgst + Val(dgvH.Rows(i).Cells("colsgstamt").Value)
            discount = discount + Val(dgvH.Rows(i).Cells("coldiscount").Value)
            Total = Total + Val(dgvH.Rows(i).Cells("coltotal").Value)
            grant = grant + Val(dgvH.Rows(i).Cells("colnet").Value)
            taxable = taxable + Val(dgvH.Rows(i).Cells("coltaxable").Value)
            tottax = tottax + Val(dgvH.Rows(i).Cells("coltottax").Value)
        Next
        ' The underline, totals and blank rows are addressed from the end, so they land after the
        ' data even when the query returned nothing.
        dgvH.Rows.Add(3)
        dgvH.Rows(dgvH.Rows.Count - 3).Cells("colcgstamt").Value = "_____________________"
        dgvH.Rows(dgvH.Rows.Count - 3).Cells("colsgstamt").Value = "_____________________"
        dgvH.Rows(dgvH.Rows.Count - 3).Cells("coldiscount").Value = "_____________________"
        dgvH.Rows(dgvH.Rows.Count - 3).Cells("coltotal").Value = "_____________________"
        dgvH.Rows(dgvH.Rows.Count - 3).Cells("colnet").Value = "_____________________"
        dgvH.Rows(dgvH.Rows.Count - 3).Cells("coltaxable").Value = "_____________________"
        dgvH.Rows(dgvH.Rows.Count - 3).Cells("coltottax").Value = "_____________________"

        ' Column 4 holds the label and column 1 stays unset on these rows. Print and btnPrintNew
        ' rely on that unset column 1 to tell summary rows from data rows.
        dgvH.Rows(dgvH.Rows.Count - 2).Cells(4).Value = "Total =====>"

        dgvH.Rows(dgvH.Rows.Count - 2).Cells("colcgstamt").Value = (cgst)
        dgvH.Rows(dgvH.Rows.Count - 2).Cells("colsgstamt").Value = (sgst)
        dgvH.Rows(dgvH.Rows.Count - 2).Cells("coldiscount").Value = (discount)
        dgvH.Rows(dgvH.Rows.Count - 2).Cells("coltotal").Value = (Total)
        dgvH.Rows(dgvH.Rows.Count - 2).Cells("colnet").Value = (grant)
        dgvH.Rows(dgvH.Rows.Count - 2).Cells("coltaxable").Value = (taxable)
        dgvH.Rows(dgvH.Rows.Count - 2).Cells("coltottax").Value = (tottax)

        txtTotal.Text = Total1
    End Sub

    ''' <summary>
    ''' Order matters here: state must be set before any search runs, and each combo must be filled
    ''' before its index is set. Setting the indexes can raise the change handlers, each of which
    ''' reruns the search. The final call makes sure the grid is filled with all filters on their
    ''' first entry.
    ''' </summary>
    Private Sub service_tax_bill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        state = fetchcompanystate()

        LoadCustomer()
        FillPercentage()

        fetchstate()

        cmbstate.SelectedIndex = 0
        cboCustomer.SelectedIndex = 0
        cmbTin.SelectedIndex = 0

        btnSearch_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Fills the tax filter with '&lt; All&gt;' followed by each distinct rate on active bills.
    ''' </summary>
    Private Sub FillPercentage()
        Dim str As String
        str = "select distinct SRV_TAX from SERVICE_HEADER where status=0 "
        Dim sdp As SqlDataAdapter
        Dim dt As DataTable
        dt = New DataTable
        sdp = New SqlDataAdapter(str, con.dupcon)
        sdp.Fill(dt)
        cmbTax.Items.Clear()
        cmbTax.Items.Add("< All>")
        ' Setting the text selects index 0, which can raise cmbTax_SelectedIndexChanged and run a
        ' search. This is why state is read earlier in Load.
        cmbTax.Text = cmbTax.Items(0)
        Dim i As Integer
        For i = 0 To dt.Rows.Count - 1
            cmbTax.Items.Add(dt.Rows(i)(0))
        Next
    End Sub
    ''' <summary>
    ''' Fills the customer filter with '&lt; ALL&gt;' followed by each distinct NAME on active
    ''' bills; the search treats index 0 as no filter.
    ''' </summary>
    Private Sub LoadCustomer()


        Dim reader As SqlDataReader
        Dim sql As SqlCommand

        sql = New SqlCommand("select distinct NAME from SERVICE_HEADER where status=0", con.dupcon)
        ' The connection is opened only when closed and is closed again after the reader. The data
        ' adapters used elsewhere therefore find it closed and open and close it themselves.
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        reader = sql.ExecuteReader
        cboCustomer.Items.Clear()
        cboCustomer.Items.Add("< ALL>")
        While reader.Read
            cboCustomer.Items.Add(reader(0))
        End While

        reader.Close()
        con.dupcon.Close()
    End Sub
    ''' <summary>
    ''' Fills the state combo with 'All' followed by every active state in StateMaster. An empty
    ''' table, or a null in the first row, leaves only 'All'.
    ''' </summary>
    Function fetchstate()
        Dim dt As New DataTable
        dt = fetch_stateall()
        cmbstate.Items.Clear()
        cmbstate.Items.Add("All")
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0)(0)) Then
                Dim i As Integer
                For i = 0 To dt.Rows.Count - 1
                    cmbstate.Items.Add(dt.Rows(i)(0))
                Next
            End If
        End If

        cmbstate.Text = "All"
    End Function
    ''' <summary>
    ''' Uses con.sqlcon, not dupcon. A SqlException is swallowed and the table is still returned,
    ''' possibly empty.
    ''' </summary>
    Function fetch_stateall() As DataTable

        Dim dt As New DataTable
        Try


            Dim sdp As New SqlClient.SqlDataAdapter("select distinct(state) from  StateMaster where status=0", con.sqlcon)
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            sdp.Fill(dt)
            con.sqlcon.Close()
        Catch ex As SqlClient.SqlException

        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Returns the state of the last active companymaster row. If a null is met, it shows a message
    ''' and stops reading; with no state read, the result is empty.
    ''' </summary>
    Function fetchcompanystate() As String
        Dim reader As SqlDataReader
        Dim reader1 As SqlDataReader
        Dim command As SqlCommand
        Dim staten As String = ""
        command = New SqlCommand("select state from companymaster where status=0", con.dupcon)

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = command.ExecuteReader
        While reader.Read
            If reader(0) Is DBNull.Value Then
                MsgBox("Company GST No is not inserted", MsgBoxStyle.Information)
                Exit While
            Else
                staten = reader(0)
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return staten
    End Function

    ''' <summary>
    ''' Each filter change reruns the full search with the current filter values.
    ''' </summary>
    Private Sub cboCustomer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomer.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub cmbTin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTin.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub cmbstate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbstate.SelectedIndexChanged
        ' While Intra State is chosen, the search itself sets this combo to the company state, so
        ' changes are ignored here to avoid running the search again.
        If cmbTin.Text <> "Intra State" Then
            btnSearch_Click(sender, e)
        End If

    End Sub

    Private Sub dtfrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtfrom.ValueChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub dtTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtTo.ValueChanged
        btnSearch_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Asks for the path first, then refuses to export when column 1 of the first grid row is
    ''' empty. After a search with no results, that first row is the underline row, whose column 1
    ''' is unset and so compares equal to an empty string.
    ''' </summary>
    Private Sub btnPrintNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintNew.Click
        Dim path As String
        SaveFileDialog1.Filter = "(Excel)|*.xls|All files (*.*)|*.*"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            path = SaveFileDialog1.FileName.Trim
        Else
            Exit Sub
        End If
        If dgvH.Rows(0).Cells(1).Value = "" Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        printxlsnew_sales(path)
    End Sub

    ''' <summary>
    ''' Writes the grid into a new workbook through Excel interop. Row 1 holds every column header,
    ''' styled bold on PowderBlue through a workbook style named NewStyle. Grid row i goes to sheet
    ''' row i + 2, with unset cells written as a single space. Only rows up to RowCount - 2 are
    ''' copied, so the last grid row is left out.
    ''' </summary>
    Sub printxlsnew_sales(ByVal path As String)

        Dim oExcel As Microsoft.Office.Interop.Excel.Application
        Dim misValue As Object
        Dim oBook As Microsoft.Office.Interop.Excel.Workbook
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
        oSheet = New Microsoft.Office.Interop.Excel.Worksheet
        misValue = System.Reflection.Missing.Value
        oExcel = New Microsoft.Office.Interop.Excel.Application
        Try
        oBook = oExcel.Workbooks.Add(misValue)

        'Add table headers going cell by cell
        oSheet = oBook.Sheets("sheet1")
        Dim rang As Microsoft.Office.Interop.Excel.Style
        rang = oSheet.Application.ActiveWorkbook.Styles.Add("NewStyle")


        For i As Integer = 0 To dgvH.RowCount - 2
            For j As Integer = 0 To dgvH.ColumnCount - 1
                For k As Integer = 1 To dgvH.Columns.Count

                    oSheet.Cells(1, k) = dgvH.Columns(k - 1).HeaderText
                    rang.Font.Bold = True
                    rang.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.PowderBlue)
                    oSheet.Cells(1, k).style = ("NewStyle")
                    If dgvH.Item(j, i).Value Is Nothing Then

                        oSheet.Cells(i + 2, j + 1) = " "
                    Else
                        oSheet.Cells(i + 2, j + 1) = dgvH.Item(j, i).Value

                    End If
                Next
            Next
        Next


        oSheet.Rows.AutoFit()
        oSheet.Columns.AutoFit()

        ' A name ending in .xls is saved in the xlExcel8 format; any other extension uses Excel's
        ' default format.
        oSheet.SaveAs(path, If(path.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8, misValue))
        Finally
            ' The workbook is closed without saving again, and Excel is quit and its objects
            ' released, even when writing throws.
            If oBook IsNot Nothing Then oBook.Close(False)
            oExcel.Quit()
            releaseObject(oExcel)
            releaseObject(oBook)
            releaseObject(oSheet)
        End Try

        ' Reached only when the save succeeded. The saved file is opened with the program
        ' associated with its extension.
        Process.Start(path)
        MsgBox("You can find the file " & path, MsgBoxStyle.Information)

    End Sub
    ''' <summary>
    ''' Releases the COM reference and forces a garbage collection. A failure to release is ignored.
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

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        print()
    End Sub
    ''' <summary>
    ''' Rebuilds All_Bill_Master from the grid for the report. The table is truncated, then one row
    ''' is inserted for each data row with the company details repeated on it, and report8dprint
    ''' reads the table back.
    ''' </summary>
    Function print()
        Dim f As Integer = dgvH.RowCount
        Dim cd As DataTable
        Dim com As DataTable
        Dim i As Integer
        ' After any search RowCount is at least 3, because the summary rows are always added.
        If dgvH.RowCount = 0 Then
            MsgBox("No service in list")
            Exit Function
        End If
        If cmbstate.Text.Trim.ToUpper = state Then
            Type = "Intra State"
        Else
            Type = "Inter State"
        End If

        com = New DataTable
        cd = New DataTable

        com = co.fetchcompanydetails

        ' Truncating clears the previous print's rows, so the report shows only the current grid.
        Dim cmdp As New SqlCommand("truncate table All_Bill_Master", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        cmdp.ExecuteNonQuery()
        Dim cg As Double = 0
        Dim sg As Double = 0
        For i = 0 To dgvH.Rows.Count - 1

            ' Summary rows leave column 1 unset, which makes both tests False for them, so only
            ' data rows are inserted.
            If dgvH.Rows(i).Cells(1).Value <> "" Or dgvH.Rows(i).Cells(1).Value <> Nothing Then

                Dim cmd As New SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Cst, Bill_Date ,Grant_Total,address,Tax,Tax_amt,Discount,taxable,total) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @sl_no, @Cus_name,@Cus_Cst, @Bill_Date,@Grant_Total,@address,@Tax,@Tax_amt,@Discount,@taxable,@total)", con.dupcon)

                ' Company fields come from the first row of fetchcompanydetails, read by column
                ' position.
                cmd.Parameters.Add("@company1", SqlDbType.VarChar, 900).Value = com.Rows(0)(0)
                cmd.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = com.Rows(0)(7)
                cmd.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = com.Rows(0)(8)
                cmd.Parameters.Add("@address1", SqlDbType.VarChar, 1000).Value = com.Rows(0)(1)
                cmd.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = com.Rows(0)(2)
                cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = com.Rows(0)(3)
                cmd.Parameters.Add("@email", SqlDbType.VarChar, 100).Value = com.Rows(0)(4)
                cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = com.Rows(0)(6)
                cmd.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = com.Rows(0)(5)
                ' Sl_No is the grid index plus one, the same value the search wrote into column 0.
                cmd.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = i + 1
                cmd.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = dgvH.Rows(i).Cells("Column6").Value
                cmd.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = dgvH.Rows(i).Cells("colgstno").Value
                cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = dgvH.Rows(i).Cells("Column4").Value
                cmd.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dgvH.Rows(i).Cells("Column5").Value

                cmd.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = dgvH.Rows(i).Cells("colser").Value
                ' With '< All>' selected the Tax column gets 0; otherwise it gets the selected
                ' rate.
                If cmbTax.SelectedIndex = 0 Then
                    cmd.Parameters.Add("@Tax", SqlDbType.Money, 100).Value = 0
                Else
                    cmd.Parameters.Add("@Tax", SqlDbType.Money, 100).Value = cmbTax.Text
                End If
                cmd.Parameters.Add("@Tax_amt", SqlDbType.Money, 100).Value = dgvH.Rows(i).Cells("coltottax").Value
                cmd.Parameters.Add("@Grant_Total", SqlDbType.Money, 100).Value = dgvH.Rows(i).Cells("colnet").Value
                cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = dgvH.Rows(i).Cells("coldiscount").Value

                cmd.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(dgvH.Rows(i).Cells("coltaxable").Value)

                cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(dgvH.Rows(i).Cells("colnet").Value)

                ' Reopened here because the previous insert closed it. The connection ends closed
                ' after the loop.
                If con.dupcon.State = ConnectionState.Closed Then
                    con.dupcon.Open()
                End If
                cmd.ExecuteNonQuery()
                con.dupcon.Close()
            End If
        Next
        If dgvH.RowCount > 0 Then
            report8dprint()
        End If
    End Function
    ''' <summary>
    ''' Reads All_Bill_Master back using the column aliases the preview expects. It then passes the
    ''' table and the label text "18" to PrintPriview before showing it. The method uses its own
    ''' connection object, which hides the con field.
    ''' </summary>
    Sub report8dprint()

        Dim con As New connection
        Dim sdpsa As SqlDataAdapter
        Dim ds As DataTable
        Dim dtt As DataTable
        Dim cri As New ReportDocument
        sdpsa = New SqlDataAdapter
        dtt = New DataTable
        ds = New DataTable

        dtt = op.selecttype(com.fetch_company)
        Dim str As String

        str = "select company1 as company,Caption,address1 as batch,phone1,mobile,email,tin,cst,Bill_No as Invoiceno, Sl_No, Cus_name as distributor, Cus_Cst as TIN, Bill_Date as date ,Grant_Total,address as place,Tax as total_tax,Tax_amt as taxamt,Discount as tot_discount,taxable,total as grandTotal from All_Bill_Master"

        sdpsa = New SqlDataAdapter(str, con.dupcon)

        sdpsa.Fill(ds)

        PrintPriview.lblprint.Text = "18"
        PrintPriview.dtSal = ds

        PrintPriview.Show()

    End Sub

    ''' <summary>
    ''' Returns Print_size8 from the last active company row. On a null it shows a message, closes
    ''' the reader and connection, and returns 0.
    ''' </summary>
    Function fetchwidth8() As Double
        Dim reader As SqlDataReader
        Dim reader1 As SqlDataReader
        Dim command As SqlCommand
        Dim width As Double
        command = New SqlCommand("select Print_size8 from companymaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = command.ExecuteReader
        While reader.Read
            If reader(0) Is DBNull.Value Then
                MsgBox("Please set the paper width to print", MsgBoxStyle.Information)
                reader.Close()
                con.dupcon.Close()
                Exit Function
            Else
                width = reader(0)
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return width

    End Function
    ''' <summary>
    ''' Returns topmargin8 from the last active company row with a non-null value, or 0 when there
    ''' is none.
    ''' </summary>
    Function fetchtopmargin8() As Double
        Dim reader As SqlDataReader
        Dim reader1 As SqlDataReader
        Dim command As SqlCommand
        Dim margin As Double

        command = New SqlCommand("select topmargin8 from companymaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = command.ExecuteReader
        While reader.Read
            If reader(0) Is DBNull.Value Then

            Else
                margin = reader(0)
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return margin
    End Function

    ''' <summary>
    ''' Returns leftmargin8 the same way: nulls are skipped, the last non-null value wins, and the
    ''' result is 0 when there is none.
    ''' </summary>
    Function fetchleftmargin8() As Double
        Dim reader As SqlDataReader
        Dim reader1 As SqlDataReader
        Dim command As SqlCommand
        Dim margin As Double

        command = New SqlCommand("select leftmargin8 from companymaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = command.ExecuteReader
        While reader.Read
            If reader(0) Is DBNull.Value Then

            Else
                margin = reader(0)
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return margin
    End Function

    ''' <summary>
    ''' Returns bottommargin8 the same way: nulls are skipped, the last non-null value wins, and the
    ''' result is 0 when there is none.
    ''' </summary>
    Function fetchbottommargin8() As Double
        Dim reader As SqlDataReader
        Dim reader1 As SqlDataReader
        Dim command As SqlCommand
        Dim margin As Double

        command = New SqlCommand("select bottommargin8 from companymaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = command.ExecuteReader
        While reader.Read
            If reader(0) Is DBNull.Value Then

            Else
                margin = reader(0)
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return margin
    End Function

    ''' <summary>
    ''' Returns rightmargin8 the same way: nulls are skipped, the last non-null value wins, and the
    ''' result is 0 when there is none.
    ''' </summary>
    Function fetchrightmargin8() As Double
        Dim reader As SqlDataReader
        Dim reader1 As SqlDataReader
        Dim command As SqlCommand
        Dim margin As Double

        command = New SqlCommand("select rightmargin8 from companymaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = command.ExecuteReader
        While reader.Read
            If reader(0) Is DBNull.Value Then

            Else
                margin = reader(0)
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return margin
    End Function
    ''' <summary>
    ''' Returns 0, the default value of an Integer.
    ''' </summary>
    Function fetchnoofitems() As Integer
        Dim noofitems As Integer
        Return noofitems
    End Function

    Private Sub cmbTax_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTax.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Creates the export file in two passes. Interop first writes only the headers of visible
    ''' columns, packed left to right, then saves and closes the workbook. printxls_odbc then
    ''' appends the data rows through ODBC, and the finished file is opened.
    ''' </summary>
    Private Sub btnExp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExp.Click
        Dim col As Integer
        Dim p As Integer
        Dim path As String
        Dim rowoption As DialogResult
        Dim saveName As String
        SaveFileDialog1.Filter = "(Excel)|*.xls|All files (*.*)|*.*"

        If (SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            path = SaveFileDialog1.FileName.Trim()
        Else
            Exit Sub
        End If

        Dim oExcel As Microsoft.Office.Interop.Excel.Application
        Dim misValue As Object
        Dim oBook As Microsoft.Office.Interop.Excel.Workbook
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
        oSheet = New Microsoft.Office.Interop.Excel.Worksheet
        misValue = System.Reflection.Missing.Value
        oExcel = New Microsoft.Office.Interop.Excel.Application
        Try
        oBook = oExcel.Workbooks.Add(misValue)

        'Add table headers going cell by cell
        oSheet = oBook.Sheets("sheet1")
        Dim rang As Microsoft.Office.Interop.Excel.Style
        rang = oSheet.Application.ActiveWorkbook.Styles.Add("NewStyle")


        col = 1

        ' col advances only for visible columns, so hidden columns leave no gap: with the third
        ' column hidden, the fourth header lands in column C.
        For k As Integer = 1 To dgvH.Columns.Count
            If dgvH.Columns(k - 1).Visible = True Then
                oSheet.Cells(1, col) = dgvH.Columns(k - 1).HeaderText
                rang.Font.Bold = True
                rang.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.PowderBlue)
                oSheet.Cells(1, col).style = ("NewStyle")
                col = col + 1
            End If
        Next

        ' Autofits columns A to AO, which covers up to 41 header columns.
        oSheet.Range("A1:AO1").EntireColumn.AutoFit()

        oSheet.SaveAs(path, If(path.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8, misValue))
        Finally
            If oBook IsNot Nothing Then oBook.Close(False)
            oExcel.Quit()
            releaseObject(oExcel)
            releaseObject(oBook)
            releaseObject(oSheet)
        End Try
        ' Runs only after the workbook is saved and closed with its header row in place, because
        ' the Excel driver reads row 1 of Sheet1 as the column names its INSERT refers to.
        printxls_odbc(path)
        System.Diagnostics.Process.Start(path)

    End Sub

    ''' <summary>
    ''' Appends every grid row to Sheet1 of the saved workbook through the ODBC Excel driver,
    ''' including the underline, totals and blank rows.
    ''' </summary>
    Sub printxls_odbc(ByVal path As String)
        Dim sourcepath As String
        ' Folder part of the path, used as the driver's default directory; a path ending in
        ' \report.xls gives the folder that holds it. The dialog returns a full path, so a
        ' backslash is present.
        sourcepath = path.Substring(0, path.LastIndexOf("\"))
        Dim con As OdbcConnection
        Dim constr As String
        constr = "Dsn=" & "Excel Files" & ";dbq=" & path & ";defaultdir=" & sourcepath & ";driverid=1046;maxbuffersize=2048;pagetimeout=5"

        con = New OdbcConnection(constr)

        Dim rowvalue As Integer = 0
        Dim cmd As OdbcCommand
        Dim i As Integer
        Dim n_mon, taxid, bank_nm, qu As String
        Dim n As String
        Dim j As String
        Dim desc As String
        Dim [rem] As String
        Dim n_mon_1 As String
        Dim taxid_1 As String
        Dim qu_1 As String
        Dim n_1 As String
        Dim j_1 As String
        Dim desc_1 As String
        Dim rem_1 As String
        con.Open()
        Try

        For i = 0 To dgvH.Rows.Count - 1

            ' Single quotes are removed from the name, address and remarks. An unset cell compares
            ' equal to an empty string, so it becomes an empty string.
            [rem] = dgvH.Rows(i).Cells("Column6").Value
            If [rem] <> "" Then
                rem_1 = [rem].Replace("'", "")
            Else
                rem_1 = ""
            End If


            desc = dgvH.Rows(i).Cells("colser").Value
            If desc <> "" Then
                desc_1 = desc.Replace("'", "")
            Else
                desc_1 = ""
            End If

            qu = dgvH.Rows(i).Cells("colrema").Value
            If qu <> "" Then
                qu_1 = qu.Replace("'", "")
            Else
                qu_1 = ""
            End If

            ' The column list must match the header texts written by btnExp. The values array
            ' below must follow the same order, because ODBC parameters are bound by position.
            n = "INSERT INTO " & "[Sheet1$]" & " (" _
                      & "SlNo,ServiceID,Ser_Date,Name,Address,State,GSTNo,Taxable,CGSTAmt,SGSTAmt,IGSTTax,Tax,Discount,NetAmount,Remarks" _
                      & ") VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"


            cmd = New OdbcCommand(n, con)
            Dim values() As Object = {dgvH.Rows(i).Cells("Column3").Value, dgvH.Rows(i).Cells("Column4").Value, dgvH.Rows(i).Cells("Column5").Value, _
                                      rem_1, desc_1, dgvH.Rows(i).Cells("colstate").Value, dgvH.Rows(i).Cells("colgstno").Value, _
                                      dgvH.Rows(i).Cells("coltaxable").Value, dgvH.Rows(i).Cells("colcgstamt").Value, dgvH.Rows(i).Cells("colsgstamt").Value, _
                                      dgvH.Rows(i).Cells("coltotal").Value, dgvH.Rows(i).Cells("coltottax").Value, dgvH.Rows(i).Cells("coldiscount").Value, _
                                      dgvH.Rows(i).Cells("colnet").Value, qu_1}
            For Each cellValue As Object In values
                ' Appending an empty string turns Nothing into an empty string, so every parameter
                ' is sent as text, numbers included.
                cmd.Parameters.AddWithValue("?", CStr(cellValue & ""))
            Next
            rowvalue = cmd.ExecuteNonQuery()
            cmd.Dispose()

        Next
        Finally
            ' The connection is closed and disposed even when an insert fails.
            con.Close()
            con.Dispose()
        End Try

    End Sub
End Class
