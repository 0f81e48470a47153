' Every filter combo box on the item-wise report reruns btnSearch_Click when its selection
' changes, so the grid always follows the current filters. The clear button resets the filters and
' then searches again. Export asks for a save path, checks that the grid has data, and copies
' headers and cells into a new Excel workbook through COM interop. It then saves, closes Excel,
' releases the COM objects and opens the file. printxls1 reads its path from SaveFileDialog1, so
' the dialog must already have been shown, as btnpri1_Click does.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Drawing.Printing
Imports System.Printing
Imports OnBarcode.Barcode.WinForms
Partial Public Class gstUtemwiseRep
    Inherits System.Windows.Forms.Form

    Private Sub cmbDist_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDist.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub cmbCat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCat.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub cmbCompany_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCompany.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub cmbItem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbItem.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub cmbSubcat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSubcat.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub cmbTin_SelectedIndexChanged(sender As Object, e As EventArgs)
        btnSearch_Click(sender, e)
    End Sub

    Private Sub Btnclear_Click(sender As Object, e As EventArgs) Handles Btnclear.Click
        ' Clear comes first so that the search which follows runs with the reset filter values.
        Clear()
        btnSearch_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is the one wired to cmbTin through its Handles clause.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTin.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub cmbstate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbstate.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub btnpri1_Click(sender As Object, e As EventArgs) Handles btnpri1.Click
        SaveFileDialog1.Filter = "(Excel)|*.xls|All files (*.*)|*.*"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim file As String = SaveFileDialog1.FileName.Trim()
        Else
            Exit Sub
        End If
        ' A blank second cell in the first row is taken to mean that the grid holds no records,
        ' and the export stops there.
        If dgv1.Rows(0).Cells(1).Value = "" Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        printxls1()
    End Sub

    Sub printxls1()
        Dim fileName As String = SaveFileDialog1.FileName.Trim()
        ' This fallback path is used when the dialog left no file name.
        If fileName = "" Then fileName = "D:\GSTsalesTaxt_ItemwiseRp.xls"
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim misValue As Object = System.Reflection.Missing.Value
        Dim xlStyle As Microsoft.Office.Interop.Excel.Style
        Dim i As Integer
        Dim j As Integer
        xlWorkSheet = New Microsoft.Office.Interop.Excel.Worksheet
        xlApp = New Microsoft.Office.Interop.Excel.ApplicationClass()
        xlWorkBook = xlApp.Workbooks.Add(misValue)
        xlWorkSheet = xlWorkBook.Sheets("sheet1")
        xlStyle = xlWorkSheet.Application.ActiveWorkbook.Styles.Add("NewStyle", System.Reflection.Missing.Value)
        ' The loop stops one row short of RowCount, so the grid's last row is not exported. For
        ' example, with RowCount 5, grid rows 0 to 3 go to sheet rows 2 to 5.
        For i = 0 To dgv1.RowCount - 2
            For j = 0 To dgv1.ColumnCount - 1
                For k As Integer = 1 To dgv1.Columns.Count
                    ' Sheet row 1 holds the bold, powder-blue headers. Excel indexes from 1, so
                    ' grid column k-1 maps to sheet column k, and grid cell (j, i) maps to sheet
                    ' cell (i+2, j+1).
                    xlWorkSheet.Cells(1, k) = dgv1.Columns(k - 1).HeaderText
                    xlStyle.Font.Bold = True
                    xlStyle.Interior.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.PowderBlue)
                    xlWorkSheet.Cells(1, k).style = "NewStyle"
                    ' Empty grid cells are written as a single space.
                    If dgv1(j, i).Value Is Nothing Then
                        xlWorkSheet.Cells(i + 2, j + 1) = " "
                    Else
                        xlWorkSheet.Cells(i + 2, j + 1) = dgv1(j, i).Value
                    End If
                Next
            Next
        Next
        xlWorkSheet.Rows.AutoFit()
        xlWorkSheet.Columns.AutoFit()
        ' A path ending in .xls, in any letter case, is saved in the Excel 97-2003 format. Any
        ' other path uses Excel's default format.
        xlWorkSheet.SaveAs(fileName, If(fileName.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8, misValue))
        xlWorkBook.Close()
        xlApp.Quit()
        releaseObject(xlApp)
        releaseObject(xlWorkBook)
        releaseObject(xlWorkSheet)
        ' The saved workbook is opened in whatever program the system associates with its
        ' extension.
        Process.Start(fileName)
        MsgBox("You can find the file " & fileName)
    End Sub
    Private Sub cmbinvty_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbinvty.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub dgv1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv1.CellContentClick

    End Sub

    Private Sub cmbTax_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTax.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub
End Class
