' Exports the form's purchase grid (dgv) and sales grid (dgv1) to Excel workbooks through Excel
' COM interop, and handles a few filter, clear and navigation events. Each export method starts an
' Excel instance and adds a workbook. It writes grid header texts into row 1 with a shared bold
' powder-blue style and cell values from row 2 down, then autofits and saves. It then closes
' Excel, passes each COM object to releaseObject and opens the saved file with the shell.
' btnpri1_Click and btnExprint_Click ask for a path through SaveFileDialog1 first, and the combo
' handlers rerun btnSearch_Click on each selection change.
Imports System.Data.ODBC
Imports System.io
Partial Public Class gstBilltaxrepo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes dgv to the workbook saved at path, mapping grid cell (column c, row r) to Excel cell
    ''' (row r + 2, column c + 1), so grid cell (2, 0) lands in C2 because Excel is 1-based and row
    ''' 1 holds headers.
    ''' </summary>
    Public Sub printxlsnew11(ByVal path As String)
        Dim ColsCountexcel, RowsCountexcel As Integer
        Dim XcelApp As Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet = New Microsoft.Office.Interop.Excel.Worksheet
        Dim misValue As Object = System.Reflection.Missing.Value
        XcelApp = New Microsoft.Office.Interop.Excel.Application
        xlWorkBook = XcelApp.Workbooks.Add(misValue)
        xlWorkSheet = CType(xlWorkBook.Sheets("sheet1"), Microsoft.Office.Interop.Excel.Worksheet)
        Dim header As Microsoft.Office.Interop.Excel.Style
        ' The style is added to the new workbook under the name "NewStyle", and the header cells
        ' pick it up by assigning that name to their style property.
        header = CType(xlWorkSheet.Application.ActiveWorkbook.Styles.Add("NewStyle", _
        System.Reflection.Missing.Value), Microsoft.Office.Interop.Excel.Style)
        ' The bound RowCount - 2 leaves out the grid's last row; with 5 rows, indices 0 to 3 are
        ' exported. With one row or none the loop body never runs, and then the header row is not
        ' written either, because it is written inside this loop.
        For RowsCountexcel = 0 To dgv.RowCount - 2
            For ColsCountexcel = 0 To dgv.ColumnCount - 1
                ' The header row and style are set again for every data cell visited, so the sheet
                ' ends with the same row 1 whatever the row count, as long as at least one row is
                ' exported.
                For j As Int32 = 1 To dgv.Columns.Count
                    xlWorkSheet.Cells(1, j) = dgv.Columns(j - 1).HeaderText
                    header.Font.Bold = True
                    header.Interior.Color = System.Drawing.ColorTranslator.ToOle(Drawing.Color.PowderBlue)
                    xlWorkSheet.Cells(1, j).style = "NewStyle"
                    ' Empty grid cells are written as a single space, so the target cell is never
                    ' left untouched.
                    If dgv.Item(ColsCountexcel, RowsCountexcel).Value Is Nothing Then
                        xlWorkSheet.Cells(RowsCountexcel + 2, ColsCountexcel + 1) = " "
                    Else
                        xlWorkSheet.Cells(RowsCountexcel + 2, ColsCountexcel + 1) = dgv.Item(ColsCountexcel, RowsCountexcel).Value
                    End If
                Next j
            Next
        Next
        xlWorkSheet.Rows.AutoFit()
        xlWorkSheet.Columns.AutoFit()
        xlWorkSheet.SaveAs(path)
        xlWorkBook.Close()
        ' Excel is told to quit before its objects are released; the workbook was already closed,
        ' so the release calls only drop the .NET references.
        XcelApp.Quit()
        releaseObject(XcelApp)
        releaseObject(xlWorkBook)
        releaseObject(xlWorkSheet)
        ' Opens the saved file with whatever program the shell associates with its extension,
        ' before the confirmation box appears.
        System.Diagnostics.Process.Start(path)
        MsgBox("You can find the file" & " " & path, MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Same export as printxlsnew11 but for dgv1. The Try/Finally closes the workbook without
    ''' saving changes and quits Excel even when writing or saving throws. In that case the
    ''' exception still leaves the method, so the file is not opened and no message is shown.
    ''' </summary>
    Public Sub printxlsnew_sales(ByVal path As String)
        Dim ColsCountexcel, RowsCountexcel As Integer
        Dim XcelApp As Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet = New Microsoft.Office.Interop.Excel.Worksheet
        Dim misValue As Object = System.Reflection.Missing.Value
        XcelApp = New Microsoft.Office.Interop.Excel.Application
        xlWorkBook = XcelApp.Workbooks.Add(misValue)
        Try
        xlWorkSheet = CType(xlWorkBook.Sheets("sheet1"), Microsoft.Office.Interop.Excel.Worksheet)
        Dim header As Microsoft.Office.Interop.Excel.Style
        header = CType(xlWorkSheet.Application.ActiveWorkbook.Styles.Add("NewStyle", _
        System.Reflection.Missing.Value), Microsoft.Office.Interop.Excel.Style)
        For RowsCountexcel = 0 To dgv1.RowCount - 2
            For ColsCountexcel = 0 To dgv1.ColumnCount - 1
                For j As Int32 = 1 To dgv1.Columns.Count
                    xlWorkSheet.Cells(1, j) = dgv1.Columns(j - 1).HeaderText
                    header.Font.Bold = True
                    header.Interior.Color = System.Drawing.ColorTranslator.ToOle(Drawing.Color.PowderBlue)
                    xlWorkSheet.Cells(1, j).style = "NewStyle"
                    If dgv1.Item(ColsCountexcel, RowsCountexcel).Value Is Nothing Then
                        xlWorkSheet.Cells(RowsCountexcel + 2, ColsCountexcel + 1) = " "
                    Else
                        xlWorkSheet.Cells(RowsCountexcel + 2, ColsCountexcel + 1) = dgv1.Item(ColsCountexcel, RowsCountexcel).Value
                    End If
                Next j
            Next
        Next
        xlWorkSheet.Rows.AutoFit()
        xlWorkSheet.Columns.AutoFit()
        ' A path ending in ".xls", in any case such as "Report.XLS", is saved as xlExcel8. Any
        ' other path passes Missing, leaving the format to Excel.
        xlWorkSheet.SaveAs(path, If(path.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8, misValue))
        Finally
        xlWorkBook.Close(False)
        XcelApp.Quit()
        releaseObject(XcelApp)
        releaseObject(xlWorkBook)
        releaseObject(xlWorkSheet)
        End Try
        System.Diagnostics.Process.Start(path)
        MsgBox("You can find the file" & " " & path, MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' Same export of dgv as printxlsnew11, but always to the fixed path on drive D, which is then
    ''' opened and reported.
    ''' </summary>
    Public Sub printxls()
        Dim ColsCountexcel, RowsCountexcel As Integer
        Dim XcelApp As Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet = New Microsoft.Office.Interop.Excel.Worksheet
        Dim misValue As Object = System.Reflection.Missing.Value
        XcelApp = New Microsoft.Office.Interop.Excel.Application
        xlWorkBook = XcelApp.Workbooks.Add(misValue)
        xlWorkSheet = CType(xlWorkBook.Sheets("sheet1"), Microsoft.Office.Interop.Excel.Worksheet)
        Dim header As Microsoft.Office.Interop.Excel.Style
        header = CType(xlWorkSheet.Application.ActiveWorkbook.Styles.Add("NewStyle", _
        System.Reflection.Missing.Value), Microsoft.Office.Interop.Excel.Style)
        For RowsCountexcel = 0 To dgv.RowCount - 2
            For ColsCountexcel = 0 To dgv.ColumnCount - 1
                For j As Int32 = 1 To dgv.Columns.Count
                    xlWorkSheet.Cells(1, j) = dgv.Columns(j - 1).HeaderText
                    header.Font.Bold = True
                    header.Interior.Color = System.Drawing.ColorTranslator.ToOle(Drawing.Color.PowderBlue)
                    xlWorkSheet.Cells(1, j).style = "NewStyle"
                    If dgv.Item(ColsCountexcel, RowsCountexcel).Value Is Nothing Then
                        xlWorkSheet.Cells(RowsCountexcel + 2, ColsCountexcel + 1) = " "
                    Else
                        xlWorkSheet.Cells(RowsCountexcel + 2, ColsCountexcel + 1) = dgv.Item(ColsCountexcel, RowsCountexcel).Value
                    End If
                Next j
            Next
        Next
        xlWorkSheet.Rows.AutoFit()
        xlWorkSheet.Columns.AutoFit()
        xlWorkSheet.SaveAs("D:\GSTpurchasetaxtep.xls")

        xlWorkBook.Close()
        XcelApp.Quit()
        releaseObject(XcelApp)
        releaseObject(xlWorkBook)
        releaseObject(xlWorkSheet)
        System.Diagnostics.Process.Start("D:\GSTpurchasetaxtep.xls")
        MsgBox("You can find the file D:\GSTpurchasetaxtep.xls")
    End Sub
    ''' <summary>
    ''' ReleaseComObject drops the runtime wrapper's hold on the COM object. Assigning Nothing
    ''' affects only this ByVal parameter, not the caller's variable. GC.Collect runs in Finally
    ''' whether the release succeeded or threw.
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
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    ''' <summary>
    ''' Any change of state reruns the search with the current filters.
    ''' </summary>
    Private Sub cmbstate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbstate.SelectedIndexChanged
        Call btnSearch_Click(sender, e)
    End Sub

    Private Sub btnpri1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpri1.Click

        ' The user picks the path before the grid is checked, so an empty grid is reported only
        ' after the dialog closes.
        SaveFileDialog1.Filter = "(Excel)|*.xls|All files (*.*)|*.*"
        Dim path As String
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            path = SaveFileDialog1.FileName.Trim()
        Else
            Exit Sub
        End If
        ' Only the second cell of dgv1's first row is tested. Under VB string comparison a Nothing
        ' value also equals "", so a null cell counts as no record.
        If dgv1.Rows(0).Cells(1).Value = "" Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        printxlsnew_sales(path)

    End Sub
    ''' <summary>
    ''' Same export of dgv1 as printxlsnew_sales, without the Try/Finally, saved to a fixed path on
    ''' drive D.
    ''' </summary>
    Public Sub printxls1()
        Dim ColsCountexcel, RowsCountexcel As Integer
        Dim XcelApp As Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet = New Microsoft.Office.Interop.Excel.Worksheet
        Dim misValue As Object = System.Reflection.Missing.Value
        XcelApp = New Microsoft.Office.Interop.Excel.Application
        xlWorkBook = XcelApp.Workbooks.Add(misValue)
        xlWorkSheet = CType(xlWorkBook.Sheets("sheet1"), Microsoft.Office.Interop.Excel.Worksheet)
        Dim header As Microsoft.Office.Interop.Excel.Style
        header = CType(xlWorkSheet.Application.ActiveWorkbook.Styles.Add("NewStyle", _
        System.Reflection.Missing.Value), Microsoft.Office.Interop.Excel.Style)
        For RowsCountexcel = 0 To dgv1.RowCount - 2
            For ColsCountexcel = 0 To dgv1.ColumnCount - 1
                For j As Int32 = 1 To dgv1.Columns.Count
                    xlWorkSheet.Cells(1, j) = dgv1.Columns(j - 1).HeaderText
                    header.Font.Bold = True
                    header.Interior.Color = System.Drawing.ColorTranslator.ToOle(Drawing.Color.PowderBlue)
                    xlWorkSheet.Cells(1, j).style = "NewStyle"
                    If dgv1.Item(ColsCountexcel, RowsCountexcel).Value Is Nothing Then
                        xlWorkSheet.Cells(RowsCountexcel + 2, ColsCountexcel + 1) = " "
                    Else
                        xlWorkSheet.Cells(RowsCountexcel + 2, ColsCountexcel + 1) = dgv1.Item(ColsCountexcel, RowsCountexcel).Value
                    End If
                Next j
            Next
        Next
        xlWorkSheet.Rows.AutoFit()
        xlWorkSheet.Columns.AutoFit()
        xlWorkSheet.SaveAs("D:\GSTsalesTaxt_BillwiseRp.xls")

        xlWorkBook.Close()
        XcelApp.Quit()
        releaseObject(XcelApp)
        releaseObject(xlWorkBook)
        releaseObject(xlWorkSheet)
        System.Diagnostics.Process.Start("D:\GSTsalesTaxt_BillwiseRp.xls")
        MsgBox("You can find the file D:\GSTsalesTaxt_BillwiseRp.xls")
    End Sub

    ''' <summary>
    ''' Any change of this combo reruns the search, like the state combo.
    ''' </summary>
    Private Sub cmbinvty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbinvty.SelectedIndexChanged
        Call btnSearch_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Resets the filters to today's dates, clears status and progress, and selects the first item
    ''' of each combo. When a combo's index actually changes, setting it fires its
    ''' SelectedIndexChanged, so cmbinvty and cmbstate can each trigger btnSearch_Click here.
    ''' </summary>
    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        dtfrom.Value = Now
        dtTo.Value = Now
        lblStatus.Text = "" : pb1.Value = 0
        cmbDist.SelectedIndex = 0
        cmbinvty.SelectedIndex = 0
        cmbstate.SelectedIndex = 0
        cmbForm.SelectedIndex = 0
        cmbTin.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Closes this form, then shows composition_tax_report placed at (0, 25) with Shortcuts sent
    ''' behind it.
    ''' </summary>
    Private Sub btncopotax_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncopotax.Click
        Me.Close()
        composition_tax_report.Show()
        Shortcuts.SendToBack()
        composition_tax_report.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Builds a workbook holding only a header row, chosen by Trn_Type. It saves it to the picked
    ''' path, then passes that path to printxls_odbc once Excel is closed.
    ''' </summary>
    Private Sub btnExprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExprint.Click
        SaveFileDialog1.Filter = "(Excel)|*.xls|All files (*.*)|*.*"
        Dim path As String
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            path = SaveFileDialog1.FileName.Trim()
        Else
            Exit Sub
        End If
        Dim xlWorkSheet As New Microsoft.Office.Interop.Excel.Worksheet
        Dim misValue As Object = System.Reflection.Missing.Value
        Dim XcelApp As New Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook = XcelApp.Workbooks.Add(misValue)
        Try
        xlWorkSheet = CType(xlWorkBook.Sheets("sheet1"), Microsoft.Office.Interop.Excel.Worksheet)
        Dim header As Microsoft.Office.Interop.Excel.Style
        header = CType(xlWorkSheet.Application.ActiveWorkbook.Styles.Add("NewStyle", _
                    System.Reflection.Missing.Value), Microsoft.Office.Interop.Excel.Style)
        Dim i As Integer
        ' For "PUR", hidden dgv columns are skipped and i counts output columns, so there are no
        ' gaps. If grid columns 1 and 3 are visible and 2 is hidden, their headers go to A1 and
        ' B1.
        If Trn_Type = "PUR" Then
            i = 1
            For j As Integer = 1 To dgv.Columns.Count
                If dgv.Columns(j - 1).Visible = True Then
                    xlWorkSheet.Cells(1, i) = dgv.Columns(j - 1).HeaderText
                    header.Font.Bold = True
                    header.Interior.Color = System.Drawing.ColorTranslator.ToOle(Drawing.Color.PowderBlue)
                    xlWorkSheet.Cells(1, i).style = "NewStyle"
                    i += 1
                End If
            Next
        Else
            ' For any other Trn_Type value, every dgv1 column header is written, hidden or not, at
            ' its own 1-based position.
            For j As Integer = 1 To dgv1.Columns.Count
                xlWorkSheet.Cells(1, j) = dgv1.Columns(j - 1).HeaderText
                header.Font.Bold = True
                header.Interior.Color = System.Drawing.ColorTranslator.ToOle(Drawing.Color.PowderBlue)
                xlWorkSheet.Cells(1, j).style = "NewStyle"
            Next
        End If
        ' Autofit covers fixed ranges: columns A to R (18) for "PUR", A to I (9) otherwise.
        ' Headers beyond those columns keep their default width.
        If Trn_Type = "PUR" Then
            xlWorkSheet.Range("A1:R1").EntireColumn.AutoFit()
        Else
            xlWorkSheet.Range("A1:I1").EntireColumn.AutoFit()
        End If
        ' The format is chosen the same way as in printxlsnew_sales, so an ".xls" path is written
        ' as xlExcel8.
        xlWorkSheet.SaveAs(path, If(path.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8, misValue))
        Finally
        xlWorkBook.Close(False)
        XcelApp.Quit()
        releaseObject(XcelApp)
        releaseObject(xlWorkBook)
        releaseObject(xlWorkSheet)
        End Try
        ' printxls_odbc gets the path only after the workbook is saved, closed and Excel has quit,
        ' and the file is opened only after that call returns.
        printxls_odbc(path)
        System.Diagnostics.Process.Start(path)
    End Sub
End Class
