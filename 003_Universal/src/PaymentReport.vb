' A Windows form that lists payment records for a date range, filtered by incharge, purpose, pay
' mode, tax percent and the public emp value, and shows them in dgv1 with a running total and a
' totals row. On load it reads the financial year and fills the tax, incharge and purpose lists.
' From then on every filter change reruns loadgrid, which builds extra WHERE text and passes it
' with the values to op.searchpayment. paymentprint turns the grid rows and the company details
' into a flat table for printing. The Excel export first creates a file holding only a header row
' through Excel interop, then closes and releases Excel. It then appends the grid rows to that
' sheet through an ODBC connection and opens the file.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports System.Data.Odbc
Public Class paymentreport
    Dim con As New connection
    Dim fy As New Finantialclass
    Dim op As New operations
    Public emp As String = ""
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call loadgrid()
    End Sub

    Private Sub paymentreport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim dtfy As New DataTable
        Dim dti As New DataTable
        Dim dtp As New DataTable

        Dim dt As New DataTable
        ' When this changes a combo's selection it raises that combo's SelectedIndexChanged
        ' handler, so loadgrid can already run during Load with the filters as they stand here.
        cbxPaymode.SelectedIndex = 0
        cbxName.SelectedIndex = 0
        cbxPurpose.SelectedIndex = 0
        dtfy = fy.fetch_fina_year()
        ' With no financial year set the user is told and the form closes, as the capital account
        ' report does.
        If dtfy.Rows.Count = 0 Then
            MsgBox("Please set the financial year", MsgBoxStyle.Information)
            Me.Close()
            Exit Sub
        End If
        ' The distinct tax percents of withdraw rows with status 0 follow the "< All>" entry. Val
        ' turns each one into a number, so a stored 5.00 is listed as 5.
        Dim da As New SqlDataAdapter("SELECT DISTINCT TAXPER FROM withdraw WHERE (status = 0)", con.dupcon)
        da.Fill(dt)
        cmbTax.Items.Clear()
        cmbTax.Items.Add("< All>")
        For j = 0 To dt.Rows.Count - 1
            cmbTax.Items.Add(Val(dt.Rows(j).Item(0)))
        Next
        If cmbTax.Items.Count > 0 Then
            ' Selecting the first entry raises cmbTax_SelectedIndexChanged, which loads the grid
            ' with no tax filter.
            cmbTax.SelectedIndex = 0
        End If
        ' The hidden txtfyear joins the first two fields of the first financial-year row with "/",
        ' and the incharge and purpose lookups use it as their key.
        txtfyear.Text = dtfy.Rows(0).Item(0) & "/" & dtfy.Rows(0).Item(1)
        dti = op.fetch_incharge(txtfyear.Text.Trim)
        For i = 0 To dti.Rows.Count - 1
            cbxName.Items.Add(dti.Rows(i).Item(0))
        Next
        dtp = op.fetch_purpose(txtfyear.Text.Trim)
        For i = 0 To dtp.Rows.Count - 1
            cbxPurpose.Items.Add(dtp.Rows(i).Item(0))
        Next
    End Sub
    ''' <summary>
    ''' Adds one condition to cwhere for each filter that is not on its all value. cwhere starts as
    ''' Nothing, which VB concatenation treats as an empty string, so with every filter on All the
    ''' search gets no extra conditions.
    ''' </summary>
    Sub loadgrid()
        Dim dt As New DataTable
        Dim cwhere As String
        Dim tot As Decimal = 0
        Dim tax As Double = 0
        If Not cbxName.Text.Trim = "All" Then
            cwhere = " and incharge=@incharge"
        End If
        If Not cbxPurpose.Text.Trim = "All" Then
            cwhere = cwhere & " and purpose=@purpose"
        End If
        If Not cbxPaymode.Text.Trim = "All" Then
            cwhere = cwhere & " and paymode=@paymode"
        End If
        If Not emp = "" Then
            cwhere = cwhere & " and emp=@emp"
        End If
        If Not cmbTax.Text.Trim = "< All>" Then
            ' With a tax chosen, tax holds its numeric value. For example, choosing 5 gives tax 5
            ' and keeps only rows with taxper 5, while a value of 0 or below makes the second half
            ' true and matches every row.
            cwhere = cwhere & " and (taxper=@taxper or @taxper<=0)"
        End If
        If cmbTax.Text.Trim = "< All>" Then
            tax = 0
        Else
            tax = Val(cmbTax.Text.Trim)
        End If
        dt.Rows.Clear()
        dgv1.Rows.Clear()
        Try
            ' ToShortDateString followed by CDate cuts each picker value to its day, so the time
            ' part does not narrow the range. If the search throws, the message is shown and dt
            ' stays the empty table made above, leaving an empty grid and a total of 0.
            dt = op.searchpayment(CDate(dtpFrom.Value.ToShortDateString), CDate(dtpTo.Value.ToShortDateString), cbxPurpose.Text.Trim, cbxName.Text.Trim, cbxPaymode.Text.Trim, tax, emp, cwhere)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        For i = 0 To dt.Rows.Count - 1
            ' NewRowIndex is the index of the grid's new-row placeholder, and Rows.Add inserts
            ' just before it, so n points at the added row. This needs the grid to show the
            ' placeholder; otherwise NewRowIndex is -1.
            Dim n As Integer = dgv1.NewRowIndex
            dgv1.Rows.Add()
            dgv1.Rows(n).Cells("colslno").Value = i + 1
            ' Columns 0 to 12 are read by position, so searchpayment must return them in this
            ' order; the tax columns are read by name.
            dgv1.Rows(n).Cells("colid").Value = dt.Rows(i).Item(0)
            dgv1.Rows(n).Cells("colpurpose").Value = dt.Rows(i).Item(1)
            dgv1.Rows(n).Cells("colincharge").Value = dt.Rows(i).Item(2)
            dgv1.Rows(n).Cells("colbank").Value = dt.Rows(i).Item(3)
            dgv1.Rows(n).Cells("colaccno").Value = dt.Rows(i).Item(4)
            dgv1.Rows(n).Cells("colmode").Value = dt.Rows(i).Item(5) '5 mode
            dgv1.Rows(n).Cells("colchequeno").Value = dt.Rows(i).Item(6) '6 chqno
            dgv1.Rows(n).Cells("colchequedate").Value = Convert.ToDateTime(dt.Rows(i).Item(7)).ToShortDateString '7 chqdate
            dgv1.Rows(n).Cells("coldate").Value = Convert.ToDateTime(dt.Rows(i).Item(8)).ToShortDateString '8 date
            dgv1.Rows(n).Cells("colamt").Value = dt.Rows(i).Item(9)         '9 amount
            dgv1.Rows(n).Cells("colchequeamt").Value = dt.Rows(i).Item(10)  ' 10 amt
            dgv1.Rows(n).Cells("colbranch").Value = dt.Rows(i).Item(11)
            dgv1.Rows(n).Cells("colpaymode").Value = dt.Rows(i).Item(12)
            dgv1.Rows(n).Cells("colTaxper").Value = dt.Rows(i)("Taxper")
            dgv1.Rows(n).Cells("colTaxable").Value = dt.Rows(i)("Taxable")
            dgv1.Rows(n).Cells("colCGST").Value = dt.Rows(i)("CGST")
            dgv1.Rows(n).Cells("colSGST").Value = dt.Rows(i)("SGST")
            ' tot is a Decimal, so the running total keeps the fractional part of each amount.
            tot = tot + dgv1.Rows(n).Cells("colamt").Value + dgv1.Rows(n).Cells("colchequeamt").Value
        Next
        If dt.Rows.Count > 0 Then
            ' Two rows are added before the placeholder, and Count - 2 is the second of them, so
            ' the sums go in the last row and the first stays blank as a separator. Compute needs
            ' dt to have columns named amount, chamt, Taxable, CGST and SGST.
            dgv1.Rows.Add(2)
            dgv1.Rows(dgv1.Rows.Count - 2).Cells("colamt").Value = dt.Compute("sum(amount)", "")
            dgv1.Rows(dgv1.Rows.Count - 2).Cells("colchequeamt").Value = dt.Compute("sum(chamt)", "")
            dgv1.Rows(dgv1.Rows.Count - 2).Cells("colTaxable").Value = dt.Compute("sum(Taxable)", "")
            dgv1.Rows(dgv1.Rows.Count - 2).Cells("colCGST").Value = dt.Compute("sum(CGST)", "")
            dgv1.Rows(dgv1.Rows.Count - 2).Cells("colSGST").Value = dt.Compute("sum(SGST)", "")
        End If
        ' txtTotal holds cash and bank amounts together, while the totals row keeps them in
        ' separate columns. For example, one row with 100 cash and 250.50 bank gives 350.50 here.
        txtTotal.Text = tot
    End Sub

    Private Sub cbxPurpose_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxPurpose.SelectedIndexChanged
        ' Each filter change reruns the search through the button handler.
        btnSearch_Click(sender, e)
    End Sub

    Private Sub cbxName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxName.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub cbxPaymode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxPaymode.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub dtpFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFrom.ValueChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub dtpTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTo.ValueChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PrintPriview.lblprint.Text = 5
        PrintPriview.Show()
    End Sub
    ''' <summary>
    ''' Flattens the grid into a table for printing and copies the same company details onto every
    ''' row.
    ''' </summary>
    Function paymentprint() As DataTable
        Dim dt As New DataTable
        Dim dtcmp As New DataTable
        dtcmp = op.fetchcompanydetails()
        Dim cCompany As String = ""
        Dim caddress As String = ""
        Dim cCaption As String = ""
        Dim cPhone As String = ""
        Dim cmobile As String = ""
        Dim cpan As String = ""
        Dim cEmail As String = ""
        Dim cCeo As String = ""
        ' Every pass reads row 0, so the result is the first company row's values, or empty
        ' strings when there are none. Only the caption is checked for DBNull.
        For i = 0 To dtcmp.Rows.Count - 1
            cCompany = dtcmp.Rows(0).Item(0)
            If IsDBNull(dtcmp.Rows(0).Item(1)) Then
                cCaption = ""
            Else
                cCaption = dtcmp.Rows(0).Item(1)
            End If
            caddress = dtcmp.Rows(0).Item(2)
            cPhone = dtcmp.Rows(0).Item(3)
            cmobile = dtcmp.Rows(0).Item(4)
            cpan = dtcmp.Rows(0).Item(5)
            cEmail = dtcmp.Rows(0).Item(6)
            cCeo = dtcmp.Rows(0).Item(7)
        Next
        dt.Columns.Add("Name")
        dt.Columns.Add("Purpose")
        dt.Columns.Add("Paydate")
        dt.Columns.Add("date")
        dt.Columns.Add("Payment")
        dt.Columns.Add("Paymode")
        dt.Columns.Add("Bankamt")
        dt.Columns.Add("CashinhandAmt")
        dt.Columns.Add("TotAmt")
        dt.Columns.Add("cCompany")
        dt.Columns.Add("cAddress")
        dt.Columns.Add("cPhone")
        dt.Columns.Add("cMobile")
        dt.Columns.Add("cCst")
        dt.Columns.Add("cTin")
        dt.Columns.Add("cCaption")
        ' Stopping at Rows.Count - 2 skips the new-row placeholder, so the blank separator row and
        ' the totals row are copied too. Payment adds cash and bank with Val, so 100 and 250.5
        ' give 350.5.
        For i = 0 To dgv1.Rows.Count - 2
            dt.Rows.Add()
            dt.Rows(i).Item("Name") = dgv1.Rows(i).Cells("colincharge").Value
            dt.Rows(i).Item("Purpose") = dgv1.Rows(i).Cells("colpurpose").Value
            dt.Rows(i).Item("Paydate") = dgv1.Rows(i).Cells("coldate").Value
            dt.Rows(i).Item("date") = "From: " & dtpFrom.Value.ToShortDateString & " To: " & dtpTo.Value.ToShortDateString
            dt.Rows(i).Item("Payment") = Val(dgv1.Rows(i).Cells("colamt").Value) + Val(dgv1.Rows(i).Cells("colchequeamt").Value)
            dt.Rows(i).Item("Paymode") = dgv1.Rows(i).Cells("colpaymode").Value
            dt.Rows(i).Item("Bankamt") = Math.Round(dgv1.Rows(i).Cells("colchequeamt").Value, 2)
            dt.Rows(i).Item("CashinhandAmt") = Math.Round(dgv1.Rows(i).Cells("colamt").Value, 2)
            ' TotAmt repeats the total from txtTotal on every row.
            dt.Rows(i).Item("TotAmt") = txtTotal.Text
            dt.Rows(i).Item("cCompany") = cCompany
            dt.Rows(i).Item("cAddress") = caddress
            dt.Rows(i).Item("cPhone") = cPhone
            dt.Rows(i).Item("cMobile") = cmobile
            ' The column names differ from the fields: cCst receives cCeo and cTin receives cpan.
            dt.Rows(i).Item("cCst") = cCeo
            dt.Rows(i).Item("cTin") = cpan
            dt.Rows(i).Item("cCaption") = cCaption
        Next
        Return dt
    End Function

    Private Sub btneprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btneprint.Click

        ' The export continues only on a confirmed dialog; Cancel leaves before Excel is started.
        SaveFileDialog1.Filter = "Excel (*.xls)|*.xls|All files (*.*)|*.*"
        Dim sFilePath As String
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            sFilePath = SaveFileDialog1.FileName.Trim
        Else
            Exit Sub
        End If


        Dim xlWorkSheet As New Microsoft.Office.Interop.Excel.Worksheet
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim oMissing As Object = System.Reflection.Missing.Value
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        Try
        xlWorkBook = xlApp.Workbooks.Add(oMissing)
        xlWorkSheet = xlWorkBook.Sheets("sheet1")
        ' NewStyle holds bold text on a coloured fill and is applied to each header cell.
        Dim st As Excel.Style = xlApp.ActiveWorkbook.Styles.Add("NewStyle")
        Dim iCol As Integer = 1
        ' Only visible columns get a heading, packed left to right by iCol, so hidden columns
        ' leave no gap.
        For IndCol = 1 To dgv1.Columns.Count
            If dgv1.Columns(IndCol - 1).Visible = True Then
                xlWorkSheet.Cells(1, iCol) = dgv1.Columns(IndCol - 1).HeaderText
                st.Font.Bold = True
                st.Interior.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.FromArgb(176, 224, 230))
                xlWorkSheet.Cells(1, iCol).style = "NewStyle"
                iCol += 1
            End If
        Next
        xlWorkSheet.Range("A1:AP1").EntireColumn.AutoFit()
        ' A name ending in .xls is saved in the Excel 97-2003 format (xlExcel8); any other name
        ' uses Excel's default format.
        xlWorkSheet.SaveAs(sFilePath, If(sFilePath.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), Excel.XlFileFormat.xlExcel8, oMissing)) ' with directory name, filename.
        Finally
            ' The workbook is closed without saving again, and Excel is quit and released before
            ' the ODBC step, which opens the saved file itself.
            If xlWorkBook IsNot Nothing Then xlWorkBook.Close(False)
            xlApp.Quit()
            releaseObject(xlApp)
            releaseObject(xlWorkBook)
            releaseObject(xlWorkSheet)
        End Try
        ' The header-only file is now filled row by row through ODBC and then opened with its
        ' associated program.
        printxls_odbc(sFilePath)
        MsgBox("You can find the file " & sFilePath)

        System.Diagnostics.Process.Start(sFilePath)

    End Sub
    Sub printxls_odbc(ByVal path As String)
        ' The folder is everything before the last backslash, so a path with no backslash makes
        ' Substring throw.
        Dim dirname As String = path.Substring(0, path.LastIndexOf("\"))
        ' Uses the Excel Files ODBC DSN with the file as dbq, so the sheet can be written with SQL
        ' INSERT statements.
        Dim excelconstr As String = "Dsn=Excel Files;dbq=" & path & ";defaultdir=" + dirname + ";driverid=1046;maxbuffersize=2048;pagetimeout=5"
        Dim excelcon As New OdbcConnection(excelconstr)
        Dim dr As Integer = 0

        excelcon.Open()
        Try

        'DataColumn:
        Dim sqlColumns As String = ""
        Dim ins As String = ""
        Dim values As String = ""
        ' The INSERT names columns by header text, so these must match the headings in row 1 of
        ' the sheet. Every grid column is listed, visible or not.
        For a As Integer = 0 To dgv1.Columns.Count - 1
            If dgv1.Columns.Count - 1 = a Then
                sqlColumns &= dgv1.Columns(a).HeaderText
            Else
                sqlColumns &= dgv1.Columns(a).HeaderText & ","
            End If
        Next

        'RowValue:
        ins = "INSERT INTO [Sheet1$] (" & sqlColumns & ") values ("
        ' Every grid row is inserted, including the blank separator, the totals row and the
        ' new-row placeholder.
        For i As Integer = 0 To dgv1.Rows.Count - 1
            ' ODBC binds parameters by position, not by the p0 to p17 names, so the 18
            ' placeholders take cells 0 to 17 in order. The statement therefore relies on the grid
            ' having 18 columns.
            values = ins & "?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            Dim cmd As OdbcCommand = New OdbcCommand(values, excelcon)
            For c As Integer = 0 To 17
                ' Prefixing "" turns an empty cell into an empty string, so every value is
                ' inserted as text.
                cmd.Parameters.AddWithValue("p" & c, "" & dgv1.Rows(i).Cells(c).Value)
            Next

            dr = cmd.ExecuteNonQuery
            cmd.Dispose()
        Next
        Finally
        excelcon.Close()
        excelcon.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Builds a workbook from the grid through Excel interop alone, saves it to the fixed path
    ''' D:\PaymentReport.xlsx and opens it.
    ''' </summary>
    Sub printxls()
        Dim xlWorkSheet As New Microsoft.Office.Interop.Excel.Worksheet
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim oMissing As Object = System.Reflection.Missing.Value
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        Try
        xlWorkBook = xlApp.Workbooks.Add(oMissing)
        xlWorkSheet = xlWorkBook.Sheets("sheet1")
        Dim st As Excel.Style = xlWorkSheet.Application.ActiveWorkbook.Styles.Add("NewStyle")
        Dim i As Integer
        Dim j As Integer
        ' Rows run to RowCount - 2, which skips the placeholder. Columns start at 1, so grid
        ' column 0 is not exported. Grid cell (i, j) goes to sheet row i+2, column j+1, below the
        ' headings in row 1.
        For i = 0 To dgv1.RowCount - 2
            For j = 1 To dgv1.ColumnCount - 1
                For iCol = 1 To dgv1.Columns.Count
                    xlWorkSheet.Cells(1, iCol) = dgv1.Columns(iCol - 1).HeaderText
                    st.Font.Bold = True
                    st.Interior.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.PowderBlue)
                    xlWorkSheet.Cells(1, iCol).style = "NewStyle"
                    ' An empty cell gets a single space, and Continue For moves on to the next
                    ' iCol pass.
                    If dgv1.Item(j, i).Value Is Nothing Then
                        xlWorkSheet.Cells(i + 2, j + 1) = " "
                        Continue For
                    End If
                    xlWorkSheet.Cells(i + 2, j + 1) = dgv1.Item(j, i).Value.ToString
                Next
            Next
        Next
        xlWorkSheet.Rows.AutoFit()
        xlWorkSheet.Columns.AutoFit()
        xlWorkSheet.SaveAs("D:\PaymentReport.xlsx")
        Finally
            If xlWorkBook IsNot Nothing Then xlWorkBook.Close(False)
            xlApp.Quit()
            releaseObject(xlApp)
            releaseObject(xlWorkBook)
            releaseObject(xlWorkSheet)
        End Try
        System.Diagnostics.Process.Start("D:\PaymentReport.xlsx")
        MsgBox("You can find the file D:\PaymentReport.xlsx")
    End Sub
    ''' <summary>
    ''' Releases a COM reference and forces a collection; any failure is ignored. Setting obj to
    ''' Nothing changes only this method's copy, because the reference is passed ByVal.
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
    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

    End Sub

    ''' <summary>
    ''' A tax change reloads the grid directly rather than through the button handler.
    ''' </summary>
    Private Sub cmbTax_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTax.SelectedIndexChanged
        loadgrid()
    End Sub

    Private Sub dgv1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellContentClick

    End Sub
End Class
