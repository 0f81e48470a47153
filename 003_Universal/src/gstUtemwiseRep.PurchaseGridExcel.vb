' Exports the rows of the form's grid dgv to an Excel workbook through Office interop, then opens
' the saved file and shows its location. Each export starts Excel and adds a workbook. It fills
' row 1 with column headers in a bold, powder-blue named style and copies every grid cell into the
' rows below. It then autofits, saves, closes Excel and passes the workbook, sheet and application
' to releaseObject. printxlsnew saves to a path given by the caller and cleans up in a Finally
' block. printxls saves to a fixed file.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class gstUtemwiseRep
    Inherits System.Windows.Forms.Form

    Public Sub printxlsnew(ByVal path As String)
        Dim xlWorkSheet1 As New Microsoft.Office.Interop.Excel.Worksheet
        Dim misValue As Object = System.Reflection.Missing.Value
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        xlWorkBook = xlApp.Workbooks.Add(misValue)
        Try
        xlWorkSheet1 = xlWorkBook.Sheets("sheet1")
        Dim xlStyle As Microsoft.Office.Interop.Excel.Style
        ' The cells in row 1 refer to this style by the name "NewStyle".
        xlStyle = xlWorkSheet1.Application.ActiveWorkbook.Styles.Add("NewStyle")
        ' Grid cell (column j, row i) goes to sheet row i + 2, column j + 1, because Excel counts
        ' from 1 and row 1 holds the headers. For example, dgv.Item(0, 0) lands in A2.
        For i = 0 To Me.dgv.RowCount - 1
            For j = 0 To Me.dgv.ColumnCount - 1
                Dim k As Integer
                For k = 1 To dgv.Columns.Count
                    xlWorkSheet1.Cells(1, k) = dgv.Columns(k - 1).HeaderText
                    xlStyle.Font.Bold = True
                    xlStyle.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.PowderBlue)
                    xlWorkSheet1.Cells(1, k).style = "NewStyle"

                    ' A cell with no value is written as a single space.
                    If dgv.Item(j, i).Value Is Nothing Then
                        xlWorkSheet1.Cells(i + 2, j + 1) = " "
                    Else
                        xlWorkSheet1.Cells(i + 2, j + 1) = dgv.Item(j, i).Value
                    End If
                Next
            Next

        Next

        xlWorkSheet1.Rows.AutoFit()
        xlWorkSheet1.Columns.AutoFit()

        ' Any path ending in ".xls", in any letter case (for example "Report.XLS"), is saved in
        ' the Excel 8 format. Any other ending passes Missing, so Excel picks the format.
        xlWorkSheet1.SaveAs(path, If(path.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8, misValue))
        Finally
        ' Closing with False discards the workbook's unsaved changes, so Excel shows no prompt
        ' before it quits.
        xlWorkBook.Close(False)
        xlApp.Quit()
        releaseObject(xlApp)
        releaseObject(xlWorkBook)
        releaseObject(xlWorkSheet1)
        End Try
        System.Diagnostics.Process.Start(path)
        MsgBox("You can find the file " & path, MsgBoxStyle.Information)
    End Sub

    Public Sub printxls()
        Dim xlWorkSheet1 As New Microsoft.Office.Interop.Excel.Worksheet
        Dim misValue As Object = System.Reflection.Missing.Value
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        xlWorkBook = xlApp.Workbooks.Add(misValue)
        xlWorkSheet1 = xlWorkBook.Sheets("sheet1")
        Dim xlStyle As Microsoft.Office.Interop.Excel.Style
        xlStyle = xlWorkSheet1.Application.ActiveWorkbook.Styles.Add("NewStyle")
        ' The loop stops at RowCount - 2, so the grid's last row is not exported.
        For i = 0 To Me.dgv.RowCount - 2
            For j = 0 To Me.dgv.ColumnCount - 1
                Dim k As Integer
                For k = 1 To dgv.Columns.Count
                    xlWorkSheet1.Cells(1, k) = dgv.Columns(k - 1).HeaderText
                    xlStyle.Font.Bold = True
                    xlStyle.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.PowderBlue)
                    xlWorkSheet1.Cells(1, k).style = "NewStyle"

                    If dgv.Item(j, i).Value Is Nothing Then
                        xlWorkSheet1.Cells(i + 2, j + 1) = " "
                    Else
                        xlWorkSheet1.Cells(i + 2, j + 1) = dgv.Item(j, i).Value
                    End If
                Next
            Next

        Next

        xlWorkSheet1.Rows.AutoFit()
        xlWorkSheet1.Columns.AutoFit()

        xlWorkSheet1.SaveAs("D:\" & "GSTpurchasetaxtep" & ".xls")
        xlWorkBook.Close()
        xlApp.Quit()
        releaseObject(xlApp)
        releaseObject(xlWorkBook)
        releaseObject(xlWorkSheet1)
        System.Diagnostics.Process.Start("D:\" & "GSTpurchasetaxtep" & ".xls")
        MsgBox("You can find the file " & "D:\" & "GSTpurchasetaxtep" & ".xls")
    End Sub

    ''' <summary>
    ''' Any exception from ReleaseComObject is swallowed. A full garbage collection runs on every
    ''' call.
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
End Class
