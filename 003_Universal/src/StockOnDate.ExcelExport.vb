Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class StockOnDate
    Inherits Form

    ''' <summary>
    ''' Writes the stock between the two dates (dgvnew) to an Excel workbook at the path the user
    ''' picks: the title with the dates on row 1, the column headers on row 2, then a row a line.
    ''' </summary>
    Sub excel_header()
        SaveFileDialog1.Filter = "(Excel)|*.xls|All files (*.*)|*.*"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim oExcel As New Excel.Application
        Dim book As Excel.Workbook = oExcel.Workbooks.Add(System.Reflection.Missing.Value)
        Try
        Dim sheet As Excel.Worksheet = book.Sheets("sheet1")
        Dim style As Excel.Style = book.Styles.Add("NewStyle")
        style.Font.Bold = True
        sheet.Cells(1, 1) = "Stock Report On " + Dtpfrom.Value.ToShortDateString + " To " + dtpTo.Value.ToShortDateString
        sheet.Cells(1, 1).style = "NewStyle"
        Dim c As Integer = 0
        For i As Integer = 0 To dgvnew.Columns.Count - 1
            If dgvnew.Columns(i).Visible Then
                c += 1
                sheet.Cells(2, c) = dgvnew.Columns(i).HeaderText
                sheet.Cells(2, c).style = "NewStyle"
                For r As Integer = 0 To dgvnew.Rows.Count - 1
                    sheet.Cells(r + 3, c) = "" & dgvnew.Rows(r).Cells(i).Value
                Next
            End If
        Next
        sheet.Range("A2:K2").EntireColumn.AutoFit()
        sheet.SaveAs(SaveFileDialog1.FileName.Trim, If(SaveFileDialog1.FileName.Trim.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), Excel.XlFileFormat.xlExcel8, System.Reflection.Missing.Value))
        Finally
        book.Close(False)
        oExcel.Quit()
        End Try
    End Sub
End Class
