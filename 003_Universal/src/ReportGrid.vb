''' <summary>
''' The grid of the account and bank report forms: Fill puts a query's rows into it, Print sends
''' it to the default printer with the company's name, address and phone, the report's title and
''' period, then the visible columns of every row, page after page; Export writes it to an Excel
''' file.
''' </summary>
Public Class ReportGrid
    Dim grid As DataGridView
    Dim title As String
    Dim period As String
    Dim company As New ArrayList
    ''' <summary>
    ''' The next grid row to print; it carries on from page to page.
    ''' </summary>
    Dim rowno As Integer

    ''' <summary>
    ''' Replaces the grid's rows with the table's, column by column in order; a date shows without
    ''' its time. Returns the sum of the table's column sumcol (-1: none).
    ''' </summary>
    Public Shared Function Fill(ByVal grid As DataGridView, ByVal dt As DataTable, Optional ByVal sumcol As Integer = -1) As Double
        Dim total As Double = 0
        grid.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim n As Integer = grid.Rows.Add()
            For j As Integer = 0 To Math.Min(dt.Columns.Count, grid.Columns.Count) - 1
                Dim v As Object = dt.Rows(i).Item(j)
                If TypeOf v Is Date Then v = CDate(v).ToShortDateString
                grid.Rows(n).Cells(j).Value = v
            Next
            If sumcol >= 0 AndAlso Not IsDBNull(dt.Rows(i).Item(sumcol)) Then total = total + dt.Rows(i).Item(sumcol)
        Next
        Return total
    End Function

    ''' <summary>
    ''' Sets out an account in the grid's four columns: the debit items (particulars, amount) on the
    ''' left, the credit items on the right, the balancing figure on the smaller side under
    ''' debitbal or creditbal, then the equal totals. Items with no amount are left out. Returns the
    ''' credit total less the debit total.
    ''' </summary>
    Public Shared Function Account(ByVal grid As DataGridView, ByVal debit As DataTable, ByVal credit As DataTable, ByVal debitbal As String, ByVal creditbal As String) As Double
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
    ''' The account set out by Account as a print table: particulars, Debit, particulars1, Credit
    ''' and the totals Damt and Camt on every row, with the company's details.
    ''' </summary>
    Public Shared Function AccountTable(ByVal grid As DataGridView) As DataTable
        Dim dt As New DataTable
        For Each c As String In New String() {"particulars", "Debit", "particulars1", "Credit", "Damt", "Camt"}
            dt.Columns.Add(c)
        Next
        Dim last As Integer = grid.Rows.Count - 1
        ' The last row holds the totals.
        For i As Integer = 0 To last - 1
            dt.Rows.Add(grid.Rows(i).Cells(0).Value, grid.Rows(i).Cells(1).Value, grid.Rows(i).Cells(2).Value, grid.Rows(i).Cells(3).Value, grid.Rows(last).Cells(1).Value, grid.Rows(last).Cells(3).Value)
        Next
        AddCompany(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Runs a query of the company's database that takes the dates @from and @to and the text @name.
    ''' </summary>
    Public Shared Function Table(ByVal qry As String, ByVal fromdate As Date, ByVal todate As Date, Optional ByVal name As String = "") As DataTable
        Dim con As New connection
        Dim dt As New DataTable
        Dim da As New SqlClient.SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = fromdate.Date
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = todate.Date
        da.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        da.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Adds the company's columns (cCompany, cAddress, cPhone, cMobile, cCst, cTin, cCaption) to a
    ''' print table and fills them on every row, as the print tables of the reports carry them.
    ''' </summary>
    Public Shared Sub AddCompany(ByVal dt As DataTable)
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
    ''' Asks for a file and writes the grid to it as an Excel sheet, as the report forms export.
    ''' </summary>
    Public Shared Sub Export(ByVal grid As DataGridView)
        Dim sfd As New SaveFileDialog
        sfd.Filter = "(Excel)|*.xls|All files (*.*)|*.*"
        If sfd.ShowDialog() <> DialogResult.OK Then Exit Sub
        ExportTo(grid, sfd.FileName.Trim)
        MsgBox("You can find the file " & sfd.FileName.Trim, MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Writes the visible columns of the grid to the Excel file path: the headers in bold on row 1,
    ''' then the rows.
    ''' </summary>
    Public Shared Sub ExportTo(ByVal grid As DataGridView, ByVal path As String)
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Add(System.Reflection.Missing.Value)
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet = xlWorkBook.Sheets("sheet1")
        Dim st As Microsoft.Office.Interop.Excel.Style = xlApp.ActiveWorkbook.Styles.Add("NewStyle")
        st.Font.Bold = True
        st.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.PowderBlue)
        Dim c As Integer = 0
        For Each col As DataGridViewColumn In grid.Columns
            If Not col.Visible OrElse TypeOf col Is DataGridViewButtonColumn Then Continue For
            c = c + 1
            xlWorkSheet.Cells(1, c) = col.HeaderText
            xlWorkSheet.Cells(1, c).style = "NewStyle"
            For r As Integer = 0 To grid.Rows.Count - 1
                Dim v As Object = grid.Rows(r).Cells(col.Index).Value
                xlWorkSheet.Cells(r + 2, c) = IIf(v Is Nothing OrElse IsDBNull(v), "", v)
            Next
        Next
        xlWorkSheet.Columns.AutoFit()
        xlWorkSheet.SaveAs(path)
        xlWorkBook.Close()
        xlApp.Quit()
    End Sub

    ''' <summary>
    ''' Sends the grid to the default printer as one document named after the title.
    ''' </summary>
    Public Shared Sub Print(ByVal title As String, ByVal period As String, ByVal grid As DataGridView)
        Dim p As New ReportGrid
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

    Private Sub PrintPage(ByVal sender As Object, ByVal e As Global.System.Drawing.Printing.PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        ' The layout is in points; the margins come in hundredths of an inch.
        g.PageUnit = GraphicsUnit.Point
        Dim m As Rectangle = e.MarginBounds
        Dim area As New RectangleF(m.X * 0.72F, m.Y * 0.72F, m.Width * 0.72F, m.Height * 0.72F)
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
