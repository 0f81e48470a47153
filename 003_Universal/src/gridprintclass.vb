Imports System.Drawing.Printing

''' <summary>
''' Prints or exports the rows of a report form's grid: printgrid sends a listing of the visible
''' columns to the default printer, one line a row, over as many pages as it takes; exportxls
''' writes the same rows to an Excel sheet, the header row bold on powder blue as the service
''' report writes it.
''' </summary>
Public Class gridprintclass
    Dim grid As DataGridView
    Dim heading As String
    ''' <summary>
    ''' The next grid row to print; PrintPage carries on from here on the next page.
    ''' </summary>
    Dim rowno As Integer
    Dim WithEvents pd As PrintDocument

    Public Sub printgrid(ByVal dgv As DataGridView, ByVal title As String)
        grid = dgv
        heading = title
        rowno = 0
        pd = New PrintDocument
        pd.DocumentName = title
        pd.Print()
    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles pd.PrintPage
        scalepage(sender, e)
        Dim f As New Font("Cambria", 9)
        Dim fb As New Font("Cambria", 9, FontStyle.Bold)
        Dim ft As New Font("Cambria", 12, FontStyle.Bold)
        Dim left As Single = e.MarginBounds.Left
        Dim y As Single = e.MarginBounds.Top
        Dim lh As Single = f.GetHeight(e.Graphics) + 2
        ' Each visible column gets a share of the page width in proportion to its width on screen.
        Dim cols As New List(Of DataGridViewColumn)
        Dim total As Integer = 0
        For Each c As DataGridViewColumn In grid.Columns
            If c.Visible Then
                cols.Add(c)
                total += c.Width
            End If
        Next
        e.Graphics.DrawString(heading, ft, Brushes.Black, left, y)
        y += ft.GetHeight(e.Graphics) + 6
        Dim x As Single = left
        For Each c As DataGridViewColumn In cols
            Dim w As Single = e.MarginBounds.Width * c.Width / total
            e.Graphics.DrawString(fit(c.HeaderText, fb, w, e.Graphics), fb, Brushes.Black, x, y)
            x += w
        Next
        y += lh
        e.Graphics.DrawLine(Pens.Black, left, y, e.MarginBounds.Right, y)
        y += 2
        While rowno < grid.Rows.Count And y + lh <= e.MarginBounds.Bottom
            x = left
            For Each c As DataGridViewColumn In cols
                Dim w As Single = e.MarginBounds.Width * c.Width / total
                e.Graphics.DrawString(fit("" & grid.Rows(rowno).Cells(c.Index).FormattedValue, f, w, e.Graphics), f, Brushes.Black, x, y)
                x += w
            Next
            y += lh
            rowno += 1
        End While
        e.HasMorePages = rowno < grid.Rows.Count
    End Sub

    ''' <summary>
    ''' The text cut to the width of its column, so that it does not run into the next one.
    ''' </summary>
    Private Function fit(ByVal text As String, ByVal f As Font, ByVal w As Single, ByVal g As Graphics) As String
        While text.Length > 0 And g.MeasureString(text, f).Width > w
            text = text.Substring(0, text.Length - 1)
        End While
        Return text
    End Function

    Public Sub exportxls(ByVal dgv As DataGridView, ByVal path As String)
        Dim misValue As Object = System.Reflection.Missing.Value
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim style As Microsoft.Office.Interop.Excel.Style
        xlApp = New Microsoft.Office.Interop.Excel.ApplicationClass
        xlWorkBook = xlApp.Workbooks.Add(misValue)
        Try
        xlWorkSheet = CType(xlWorkBook.Sheets("sheet1"), Microsoft.Office.Interop.Excel.Worksheet)
        style = xlWorkSheet.Application.ActiveWorkbook.Styles.Add("NewStyle")
        style.Font.Bold = True
        style.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.PowderBlue)
        Dim z As Integer = 1
        For Each c As DataGridViewColumn In dgv.Columns
            If c.Visible Then
                xlWorkSheet.Cells(1, z) = c.HeaderText
                xlWorkSheet.Cells(1, z).style = "NewStyle"
                For i As Integer = 0 To dgv.Rows.Count - 1
                    xlWorkSheet.Cells(i + 2, z) = "" & dgv.Rows(i).Cells(c.Index).FormattedValue
                Next
                z = z + 1
            End If
        Next
        xlWorkSheet.Columns.AutoFit()
        xlWorkSheet.SaveAs(path, If(path.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8, misValue))
        Finally
        xlWorkBook.Close(False)
        xlApp.Quit()
        End Try
    End Sub
End Class
