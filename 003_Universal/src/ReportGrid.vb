Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' What the forms of the sales, purchase, stock and manufacturing menus and of the accounts share:
''' their lists, the next number of an entry, the rows of a result grid as a table for the print
''' preview, the grid written to an Excel workbook, the way gstUtemwiseRep exports its grid, an
''' account set out in two sides, and the grid printed on the default printer.
''' </summary>
Public Module ReportGrid
    ''' <summary>
    ''' Fills a list with the first column of a query on the company's database. With withAll,
    ''' index 0 is "< ALL>" and stands for every value, as in SearchByQty's customer list.
    ''' </summary>
    Public Sub FillList(ByVal cbo As ComboBox, ByVal qry As String, ByVal withAll As Boolean)
        Dim con As New connection
        Dim da As New System.Data.SqlClient.SqlDataAdapter(qry, con.dupcon)
        Dim dt As New DataTable
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        da.Fill(dt)
        con.dupcon.Close()
        cbo.Items.Clear()
        If withAll Then cbo.Items.Add("< ALL>")
        FillList(cbo, dt)
        If withAll Then cbo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Adds the first column of the rows to the list; a list of names given anew has no text yet.
    ''' </summary>
    Public Sub FillList(ByVal cbo As ComboBox, ByVal dt As DataTable)
        If cbo.Items.Count = 0 Then cbo.Text = ""
        For i As Integer = 0 To dt.Rows.Count - 1
            cbo.Items.Add(dt.Rows(i).Item(0).ToString)
        Next
    End Sub

    ''' <summary>
    ''' The number of the next entry: the prefix and one more than the highest number of those the
    ''' query lists that carry it ("QT" after QT1 and QT7 gives "QT8"; none gives "QT1").
    ''' </summary>
    Public Function NextNo(ByVal prefix As String, ByVal qry As String) As String
        Dim con As New connection
        Dim dt As DataTable = FillTable(New System.Data.SqlClient.SqlDataAdapter(qry, con.dupcon))
        Dim n As Long = 0
        For Each r As DataRow In dt.Rows
            Dim v As String = r(0).ToString
            If v.StartsWith(prefix) AndAlso v.Length > prefix.Length AndAlso IsNumeric(v.Substring(prefix.Length)) AndAlso CLng(v.Substring(prefix.Length)) > n Then n = CLng(v.Substring(prefix.Length))
        Next
        Return prefix & (n + 1)
    End Function

    ''' <summary>
    ''' One row for each grid row, one column for each visible text column of the grid. A column is
    ''' named after the grid column without its leading "col" (colqty gives "qty"). The company's
    ''' name, address and phone are added on every row as ccompany, caddress and cphone, as the
    ''' print tables of SearchByQty carry them.
    ''' </summary>
    Public Function GridTable(ByVal grid As DataGridView) As DataTable
        Dim dt As New DataTable
        Dim cols As New List(Of DataGridViewColumn)
        For Each c As DataGridViewColumn In grid.Columns
            If c.Visible AndAlso TypeOf c Is DataGridViewTextBoxColumn Then
                cols.Add(c)
                dt.Columns.Add(IIf(c.Name.ToLower.StartsWith("col"), c.Name.Substring(3), c.Name))
            End If
        Next
        dt.Columns.Add("ccompany")
        dt.Columns.Add("caddress")
        dt.Columns.Add("cphone")
        Dim com As New companyregisteration
        Dim company As String = com.fetch_company
        Dim address As String = com.fetch_address
        Dim phone As String = com.fetch_phone(company)
        For Each r As DataGridViewRow In grid.Rows
            Dim row As DataRow = dt.NewRow
            For j As Integer = 0 To cols.Count - 1
                row(j) = IIf(r.Cells(cols(j).Index).Value Is Nothing, DBNull.Value, r.Cells(cols(j).Index).Value)
            Next
            row("ccompany") = company
            row("caddress") = address
            row("cphone") = phone
            dt.Rows.Add(row)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Runs the adapter's query and returns its rows; the connection is opened when closed and
    ''' closed again.
    ''' </summary>
    Public Function FillTable(ByVal da As System.Data.SqlClient.SqlDataAdapter) As DataTable
        Dim dt As New DataTable
        Dim cn As System.Data.SqlClient.SqlConnection = da.SelectCommand.Connection
        If cn.State = ConnectionState.Closed Then cn.Open()
        da.Fill(dt)
        cn.Close()
        Return dt
    End Function

    ''' <summary>
    ''' The grid's table with the searched range on every row as fromdate and todate.
    ''' </summary>
    Public Function GridTable(ByVal grid As DataGridView, ByVal fromdate As String, ByVal todate As String) As DataTable
        Dim dt As DataTable = GridTable(grid)
        dt.Columns.Add("fromdate")
        dt.Columns.Add("todate")
        For Each r As DataRow In dt.Rows
            r("fromdate") = fromdate
            r("todate") = todate
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Shows the rows of a query in the grid: column j of the query goes to the grid's j-th text
    ''' column, so the query lists its columns in the grid's order.
    ''' </summary>
    Public Sub ShowRows(ByVal grid As DataGridView, ByVal dt As DataTable)
        grid.Rows.Clear()
        Dim cols As New List(Of Integer)
        For Each c As DataGridViewColumn In grid.Columns
            If TypeOf c Is DataGridViewTextBoxColumn Then cols.Add(c.Index)
        Next
        For Each r As DataRow In dt.Rows
            Dim i As Integer = grid.Rows.Add()
            For j As Integer = 0 To Math.Min(cols.Count, dt.Columns.Count) - 1
                grid.Rows(i).Cells(cols(j)).Value = r(j)
            Next
        Next
    End Sub

    ''' <summary>
    ''' The sum of a grid column; empty and non-numeric cells count as 0.
    ''' </summary>
    Public Function SumColumn(ByVal grid As DataGridView, ByVal column As String) As Double
        Dim total As Double = 0
        For Each r As DataGridViewRow In grid.Rows
            total = total + Val(Convert.ToString(r.Cells(column).Value))
        Next
        Return total
    End Function

    ''' <summary>
    ''' Writes the grid to a workbook at path: the column headers in row 1, then one sheet row for
    ''' each grid row. Hidden and button columns are left out.
    ''' </summary>
    Public Sub ExportToExcel(ByVal grid As DataGridView, ByVal path As String)
        Dim misValue As Object = System.Reflection.Missing.Value
        Dim xlApp As New Excel.Application
        Dim xlWorkBook As Excel.Workbook = xlApp.Workbooks.Add(misValue)
        Try
        Dim xlWorkSheet As Excel.Worksheet = xlWorkBook.Sheets("sheet1")
        Dim k As Integer = 0
        For Each c As DataGridViewColumn In grid.Columns
            If c.Visible AndAlso Not TypeOf c Is DataGridViewButtonColumn Then
                k = k + 1
                xlWorkSheet.Cells(1, k) = c.HeaderText
                For i As Integer = 0 To grid.Rows.Count - 1
                    ' Empty cells are written as a single space, as in the other exports.
                    If grid.Rows(i).Cells(c.Index).Value Is Nothing Then
                        xlWorkSheet.Cells(i + 2, k) = " "
                    Else
                        xlWorkSheet.Cells(i + 2, k) = grid.Rows(i).Cells(c.Index).Value
                    End If
                Next
            End If
        Next
        xlWorkSheet.Columns.AutoFit()
        xlWorkSheet.SaveAs(path, If(path.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), Excel.XlFileFormat.xlExcel8, misValue))
        Finally
        xlWorkBook.Close(False)
        xlApp.Quit()
        End Try
    End Sub

    ''' <summary>
    ''' Asks where to save and exports the grid there; nothing happens when the dialog is cancelled
    ''' or the grid is empty.
    ''' </summary>
    Public Sub ExportToExcel(ByVal grid As DataGridView)
        If grid.Rows.Count = 0 Then
            MsgBox("Nothing to export", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim sfd As New SaveFileDialog
        sfd.Filter = "Excel Files (*.xls)|*.xls"
        If sfd.ShowDialog() = DialogResult.OK Then
            ExportToExcel(grid, sfd.FileName)
            MsgBox("You can find the file " & sfd.FileName, MsgBoxStyle.Information)
        End If
    End Sub
    ''' <summary>
    ''' Shows the rows of a query in the grid as ShowRows does, a date without its time. Returns the
    ''' sum of the query's column sumcol (-1: none).
    ''' </summary>
    Public Function FillGrid(ByVal grid As DataGridView, ByVal dt As DataTable, Optional ByVal sumcol As Integer = -1) As Double
        ShowRows(grid, dt)
        For Each r As DataGridViewRow In grid.Rows
            For Each c As DataGridViewCell In r.Cells
                If TypeOf c.Value Is Date Then c.Value = CDate(c.Value).ToShortDateString
            Next
        Next
        If sumcol < 0 Then Return 0
        Return Val(dt.Compute("sum(" & dt.Columns(sumcol).ColumnName & ")", "") & "")
    End Function

    ''' <summary>
    ''' Sets out an account in the grid's four columns: the debit items (particulars, amount) on the
    ''' left, the credit items on the right, the balancing figure on the smaller side under
    ''' debitbal or creditbal, then the equal totals. Items with no amount are left out. Returns the
    ''' credit total less the debit total.
    ''' </summary>
    Public Function FillAccount(ByVal grid As DataGridView, ByVal debit As DataTable, ByVal credit As DataTable, ByVal debitbal As String, ByVal creditbal As String) As Double
        Dim sides() As DataTable = {debit, credit}
        Dim tot(1) As Double
        Dim rows(1) As Integer
        grid.Rows.Clear()
        For s As Integer = 0 To 1
            For i As Integer = 0 To sides(s).Rows.Count - 1
                If IsDBNull(sides(s).Rows(i).Item(1)) OrElse sides(s).Rows(i).Item(1) = 0 Then Continue For
                If rows(s) = grid.Rows.Count Then grid.Rows.Add()
                grid.Rows(rows(s)).Cells(s * 2).Value = IIf(s = 0, "To ", "By ") & sides(s).Rows(i).Item(0)
                grid.Rows(rows(s)).Cells(s * 2 + 1).Value = Math.Round(CDbl(sides(s).Rows(i).Item(1)), 2)
                tot(s) = tot(s) + sides(s).Rows(i).Item(1)
                rows(s) = rows(s) + 1
            Next
        Next
        Dim bal As Double = Math.Round(tot(1) - tot(0), 2)
        ' The balance goes on the side with the smaller total, so that both sides add up the same.
        Dim b As Integer = IIf(bal >= 0, 0, 1)
        If bal <> 0 Then
            If rows(b) = grid.Rows.Count Then grid.Rows.Add()
            grid.Rows(rows(b)).Cells(b * 2).Value = IIf(b = 0, "To " & debitbal, "By " & creditbal)
            grid.Rows(rows(b)).Cells(b * 2 + 1).Value = Math.Abs(bal)
            grid.Rows(rows(b)).DefaultCellStyle.ForeColor = Color.Blue
        End If
        Dim n As Integer = grid.Rows.Add()
        grid.Rows(n).Cells(0).Value = "Total"
        grid.Rows(n).Cells(1).Value = Math.Round(Math.Max(tot(0), tot(1)), 2)
        grid.Rows(n).Cells(2).Value = "Total"
        grid.Rows(n).Cells(3).Value = Math.Round(Math.Max(tot(0), tot(1)), 2)
        Return bal
    End Function

    ''' <summary>
    ''' The account set out by FillAccount as a print table: particulars, Debit, particulars1, Credit
    ''' and the totals Damt and Camt on every row, with the company's details.
    ''' </summary>
    Public Function AccountPrintTable(ByVal grid As DataGridView) As DataTable
        Dim dt As New DataTable
        For Each c As String In New String() {"particulars", "Debit", "particulars1", "Credit", "Damt", "Camt"}
            dt.Columns.Add(c)
        Next
        Dim last As Integer = grid.Rows.Count - 1
        ' The last row holds the totals.
        For i As Integer = 0 To last - 1
            dt.Rows.Add(grid.Rows(i).Cells(0).Value, grid.Rows(i).Cells(1).Value, grid.Rows(i).Cells(2).Value, grid.Rows(i).Cells(3).Value, grid.Rows(last).Cells(1).Value, grid.Rows(last).Cells(3).Value)
        Next
        AddCompanyColumns(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Runs a query of the company's database that takes the dates @from and @to and the text @name.
    ''' </summary>
    Public Function QueryTable(ByVal qry As String, ByVal fromdate As Date, ByVal todate As Date, Optional ByVal name As String = "") As DataTable
        Dim con As New connection
        Dim da As New System.Data.SqlClient.SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = fromdate.Date
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = todate.Date
        da.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        Return FillTable(da)
    End Function

    ''' <summary>
    ''' Adds the company's columns (cCompany, cAddress, cPhone, cMobile, cCst, cTin, cCaption) to a
    ''' print table and fills them on every row, as the print tables of the reports carry them.
    ''' </summary>
    Public Sub AddCompanyColumns(ByVal dt As DataTable)
        Dim com As New companyregisteration
        Dim dtc As DataTable = com.fetchcompanydetails()
        Dim names() As String = {"cCompany", "cAddress", "cPhone", "cMobile", "cCst", "cTin", "cCaption"}
        Dim cols() As String = {"company", "address", "phone", "mobile", "cst", "tin", "caption"}
        For k As Integer = 0 To names.Length - 1
            dt.Columns.Add(names(k))
            For Each r As DataRow In dt.Rows
                If dtc.Rows.Count > 0 Then r(names(k)) = dtc.Rows(0)(cols(k)).ToString
            Next
        Next
    End Sub

    ''' <summary>
    ''' Sends the grid to the default printer as one document named after the title.
    ''' </summary>
    Public Sub PrintGrid(ByVal title As String, ByVal period As String, ByVal grid As DataGridView)
        Dim p As New GridPrinter
        p.grid = grid
        p.title = title
        p.period = period
        Dim com As New companyregisteration
        Dim dt As DataTable = com.fetchcompanydetails()
        If dt.Rows.Count > 0 Then
            ' company, address, phone and mobile, in the order fetchcompanydetails selects them.
            For i As Integer = 0 To 3
                If Not IsDBNull(dt.Rows(0).Item(i)) AndAlso dt.Rows(0).Item(i).ToString.Trim <> "" Then
                    p.company.Add(dt.Rows(0).Item(i).ToString.Trim)
                End If
            Next
        End If
        Dim doc As New Global.System.Drawing.Printing.PrintDocument
        doc.DocumentName = title
        AddHandler doc.PrintPage, AddressOf p.PrintPage
        doc.Print()
    End Sub

    ''' <summary>
    ''' One print of a grid: what goes on every page and the next row to print, which carries on
    ''' from page to page.
    ''' </summary>
    Private Class GridPrinter
        Public grid As DataGridView
        Public title As String
        Public period As String
        Public company As New ArrayList
        Dim rowno As Integer

        Friend Sub PrintPage(ByVal sender As Object, ByVal e As Global.System.Drawing.Printing.PrintPageEventArgs)
            scalepage(sender, e)
            Dim g As Graphics = e.Graphics
            Dim area As RectangleF = e.MarginBounds
            Dim fnt As New Font("Arial", 9)
            Dim bold As New Font("Arial", 9, FontStyle.Bold)
            Dim big As New Font("Arial", 13, FontStyle.Bold)
            Dim y As Single = area.Top
            Dim lineh As Single = fnt.GetHeight(g) + 3
            For i As Integer = 0 To company.Count - 1
                g.DrawString(company(i), IIf(i = 0, big, fnt), Brushes.Black, area.Left, y)
                y = y + IIf(i = 0, big.GetHeight(g), lineh)
            Next
            y = y + 4
            g.DrawString(title, bold, Brushes.Black, area.Left, y)
            y = y + lineh
            If period <> "" Then
                g.DrawString(period, fnt, Brushes.Black, area.Left, y)
                y = y + lineh
            End If
            y = y + 4
            ' The visible columns share the page width in proportion to their widths on screen.
            Dim cols As New List(Of DataGridViewColumn)
            Dim total As Integer = 0
            For Each c As DataGridViewColumn In grid.Columns
                If c.Visible AndAlso Not TypeOf c Is DataGridViewButtonColumn Then
                    cols.Add(c)
                    total = total + c.Width
                End If
            Next
            If total = 0 Then Exit Sub
            Dim x As Single = area.Left
            Dim w(cols.Count - 1) As Single
            For i As Integer = 0 To cols.Count - 1
                w(i) = area.Width * cols(i).Width / total
                drawcell(g, cols(i).HeaderText, bold, x, y, w(i), False)
                x = x + w(i)
            Next
            y = y + lineh
            g.DrawLine(Pens.Black, area.Left, y, area.Right, y)
            y = y + 2
            While rowno < grid.Rows.Count
                If y + lineh > area.Bottom Then
                    e.HasMorePages = True
                    Exit Sub
                End If
                x = area.Left
                For i As Integer = 0 To cols.Count - 1
                    Dim cell As DataGridViewCell = grid.Rows(rowno).Cells(cols(i).Index)
                    Dim s As String = cell.FormattedValue.ToString
                    drawcell(g, s, fnt, x, y, w(i), cols(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight)
                    x = x + w(i)
                Next
                y = y + lineh
                rowno = rowno + 1
            End While
            e.HasMorePages = False
        End Sub

        ''' <summary>
        ''' Writes a cell's text on one line within its column, cut short when it is too long, to the
        ''' right of the column when alignright.
        ''' </summary>
        Private Sub drawcell(ByVal g As Graphics, ByVal s As String, ByVal fnt As Font, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal alignright As Boolean)
            While s.Length > 1 AndAlso g.MeasureString(s, fnt).Width > w - 2
                s = s.Substring(0, s.Length - 1)
            End While
            If alignright Then x = x + w - 2 - g.MeasureString(s, fnt).Width
            g.DrawString(s, fnt, Brushes.Black, x, y)
        End Sub
    End Class
End Module
