' Shows the bill-wise GST grid either as a print preview or as an Excel file. The print button
' picks a grid by Trn_Type: dgv when it is "PUR", otherwise dgv1. It copies that grid into a
' DataTable with fixed column names, formats numeric amounts to two decimals and hands the table
' to PrintPriview. The export button asks for a file name, checks the first row of dgv and calls
' printxlsnew. printxlsnew drives Excel through COM interop: it writes headers and cells, saves,
' shuts Excel down, then opens the saved file. printxls writes the same layout for any grid passed
' to it and reports progress through pb1 and lblStatus.
Imports System.Data
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Reflection
Imports System.Data.OleDb
Imports System.Drawing.Color
Imports System.Drawing.ColorTranslator
Imports System.IO

Partial Public Class gstBilltaxrepo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both branches build the same column names, except PurchaseNo, which only the purchase layout
    ''' has. Most fields are read by cell position, but discount, grand total and round-off are read
    ''' by grid column name, so reordering grid columns changes what lands in the position-read
    ''' fields only.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim DtPrint As New DataTable
        If Trn_Type = "PUR" Then
            DtPrint.Columns.Add("Date")
            DtPrint.Columns.Add("PurchaseNo")
            DtPrint.Columns.Add("InvoiceNo")
            DtPrint.Columns.Add("Distributor")
            DtPrint.Columns.Add("Place")
            DtPrint.Columns.Add("TIN")
            DtPrint.Columns.Add("Company")
            DtPrint.Columns.Add("Taxable")
            DtPrint.Columns.Add("DutyTax")
            DtPrint.Columns.Add("Edcess")
            DtPrint.Columns.Add("Hedcess")
            DtPrint.Columns.Add("Netvalue")


            DtPrint.Columns.Add("Tot_Discount")
            DtPrint.Columns.Add("Frieght")
            DtPrint.Columns.Add("grandtotal")


            DtPrint.Columns.Add("RoundOff")


            Dim i As Integer
            ' The table starts empty, so Rows(i) is always the row that was just added in this
            ' pass.
            For i = 0 To dgv.Rows.Count - 1
                DtPrint.Rows.Add()
                DtPrint.Rows(i).Item("Date") = dgv.Rows(i).Cells(0).Value
                DtPrint.Rows(i).Item("PurchaseNo") = dgv.Rows(i).Cells(1).Value
                DtPrint.Rows(i).Item("InvoiceNo") = dgv.Rows(i).Cells(2).Value
                DtPrint.Rows(i).Item("Distributor") = dgv.Rows(i).Cells(3).Value
                DtPrint.Rows(i).Item("Place") = dgv.Rows(i).Cells(4).Value
                DtPrint.Rows(i).Item("TIN") = dgv.Rows(i).Cells(5).Value
                ' Cell 6 is skipped, so Company comes from cell 7.
                DtPrint.Rows(i).Item("Company") = dgv.Rows(i).Cells(7).Value
                ' Numeric cells are parsed with Val and formatted "0.00", so 1234.5 becomes
                ' "1234.50". Non-numeric values such as blanks or text are copied unchanged. IIf
                ' evaluates both branches before choosing one.
                DtPrint.Rows(i).Item("Taxable") = IIf(IsNumeric(dgv.Rows(i).Cells(8).Value) = True, Format(Val(dgv.Rows(i).Cells(8).Value), "0.00"), dgv.Rows(i).Cells(8).Value)
                DtPrint.Rows(i).Item("DutyTax") = IIf(IsNumeric(dgv.Rows(i).Cells(9).Value) = True, Format(Val(dgv.Rows(i).Cells(9).Value), "0.00"), dgv.Rows(i).Cells(9).Value)
                DtPrint.Rows(i).Item("Edcess") = IIf(IsNumeric(dgv.Rows(i).Cells(10).Value) = True, Format(Val(dgv.Rows(i).Cells(10).Value), "0.00"), dgv.Rows(i).Cells(10).Value)
                DtPrint.Rows(i).Item("Hedcess") = IIf(IsNumeric(dgv.Rows(i).Cells(11).Value) = True, Format(Val(dgv.Rows(i).Cells(11).Value), "0.00"), dgv.Rows(i).Cells(11).Value)
                DtPrint.Rows(i).Item("Netvalue") = IIf(IsNumeric(dgv.Rows(i).Cells(12).Value) = True, Format(Val(dgv.Rows(i).Cells(12).Value), "0.00"), dgv.Rows(i).Cells(12).Value)

                ' The discount is read by the grid column name "Column19" rather than by position.
                DtPrint.Rows(i).Item("Tot_Discount") = IIf(IsNumeric(dgv.Rows(i).Cells("Column19").Value) = True, Format(Val(dgv.Rows(i).Cells("Column19").Value), "0.00"), dgv.Rows(i).Cells("Column19").Value)
                DtPrint.Rows(i).Item("Frieght") = IIf(IsNumeric(dgv.Rows(i).Cells(14).Value) = True, Format(Val(dgv.Rows(i).Cells(14).Value), "0.00"), dgv.Rows(i).Cells(14).Value)
                DtPrint.Rows(i).Item("grandtotal") = IIf(IsNumeric(dgv.Rows(i).Cells("Column5").Value) = True, Format(Val(dgv.Rows(i).Cells("Column5").Value), "0.00"), dgv.Rows(i).Cells("Column5").Value)

                DtPrint.Rows(i).Item("RoundOff") = IIf(IsNumeric(dgv.Rows(i).Cells("Column24").Value) = True, Format(Val(dgv.Rows(i).Cells("Column24").Value), "0.00"), dgv.Rows(i).Cells("Column24").Value)
            Next
            ' The title and table are set on PrintPriview before Show, so the preview has its data
            ' when it opens.
            PrintPriview.lblprint.Text = "Tax Purchase Bill Wise GST"
            PrintPriview.dtSal = DtPrint
            PrintPriview.Show()

        Else
            ' The sale layout has no PurchaseNo, so each grid position is one lower than in the
            ' purchase branch. Cell 5 is skipped here, and Company comes from cell 6.
            DtPrint.Columns.Add("Date")

            DtPrint.Columns.Add("InvoiceNo")
            DtPrint.Columns.Add("Distributor")
            DtPrint.Columns.Add("Place")
            DtPrint.Columns.Add("TIN")
            DtPrint.Columns.Add("Company")
            DtPrint.Columns.Add("Taxable")
            DtPrint.Columns.Add("DutyTax")
            DtPrint.Columns.Add("Edcess")
            DtPrint.Columns.Add("Hedcess")
            DtPrint.Columns.Add("Netvalue")


            DtPrint.Columns.Add("Tot_Discount")
            DtPrint.Columns.Add("Frieght")
            DtPrint.Columns.Add("grandtotal")


            DtPrint.Columns.Add("RoundOff")


            Dim i As Integer
            For i = 0 To dgv1.Rows.Count - 1
                DtPrint.Rows.Add()
                DtPrint.Rows(i).Item("Date") = dgv1.Rows(i).Cells(0).Value

                DtPrint.Rows(i).Item("InvoiceNo") = dgv1.Rows(i).Cells(1).Value
                DtPrint.Rows(i).Item("Distributor") = dgv1.Rows(i).Cells(2).Value
                DtPrint.Rows(i).Item("Place") = dgv1.Rows(i).Cells(3).Value
                DtPrint.Rows(i).Item("TIN") = dgv1.Rows(i).Cells(4).Value
                DtPrint.Rows(i).Item("Company") = dgv1.Rows(i).Cells(6).Value
                DtPrint.Rows(i).Item("Taxable") = IIf(IsNumeric(dgv1.Rows(i).Cells(7).Value) = True, Format(Val(dgv1.Rows(i).Cells(7).Value), "0.00"), dgv1.Rows(i).Cells(7).Value)
                DtPrint.Rows(i).Item("DutyTax") = IIf(IsNumeric(dgv1.Rows(i).Cells(8).Value) = True, Format(Val(dgv1.Rows(i).Cells(8).Value), "0.00"), dgv1.Rows(i).Cells(8).Value)
                DtPrint.Rows(i).Item("Edcess") = IIf(IsNumeric(dgv1.Rows(i).Cells(9).Value) = True, Format(Val(dgv1.Rows(i).Cells(9).Value), "0.00"), dgv1.Rows(i).Cells(9).Value)
                DtPrint.Rows(i).Item("Hedcess") = IIf(IsNumeric(dgv1.Rows(i).Cells(10).Value) = True, Format(Val(dgv1.Rows(i).Cells(10).Value), "0.00"), dgv1.Rows(i).Cells(10).Value)
                DtPrint.Rows(i).Item("Netvalue") = IIf(IsNumeric(dgv1.Rows(i).Cells(11).Value) = True, Format(Val(dgv1.Rows(i).Cells(11).Value), "0.00"), dgv1.Rows(i).Cells(11).Value)

                DtPrint.Rows(i).Item("Tot_Discount") = IIf(IsNumeric(dgv1.Rows(i).Cells("coldis").Value) = True, Format(Val(dgv1.Rows(i).Cells("coldis").Value), "0.00"), dgv1.Rows(i).Cells("coldis").Value)
                DtPrint.Rows(i).Item("Frieght") = IIf(IsNumeric(dgv1.Rows(i).Cells(13).Value) = True, Format(Val(dgv1.Rows(i).Cells(13).Value), "0.00"), dgv1.Rows(i).Cells(13).Value)
                ' The grand total comes from the grid column named "colPNo".
                DtPrint.Rows(i).Item("grandtotal") = IIf(IsNumeric(dgv1.Rows(i).Cells("colPNo").Value) = True, Format(Val(dgv1.Rows(i).Cells("colPNo").Value), "0.00"), dgv1.Rows(i).Cells("colPNo").Value)

                DtPrint.Rows(i).Item("RoundOff") = IIf(IsNumeric(dgv1.Rows(i).Cells("colrou").Value) = True, Format(Val(dgv1.Rows(i).Cells("colrou").Value), "0.00"), dgv1.Rows(i).Cells("colrou").Value)
            Next
            PrintPriview.lblprint.Text = "Tax Sale Bill Wise GST"
            PrintPriview.dtSal = DtPrint
            PrintPriview.Show()
        End If
    End Sub


    ''' <summary>
    ''' Exports the form's dgv to a new workbook at path. Header cells use a bold, powder-blue
    ''' style, and grid cell (column, row) goes to sheet cell (row + 2, column + 1).
    ''' </summary>
    Sub printxlsnew(ByVal path As String)
        Dim xls As New Excel.Worksheet
        ' Passing Missing.Value to Workbooks.Add gives a workbook built from Excel's default
        ' template.
        Dim xlsR As Object = Missing.Value
        Dim style As Excel.Style
        Dim xla As New Excel.Application
        Dim xlw As Excel.Workbook
        xlw = xla.Workbooks.Add(xlsR)
        Try
        xls = xlw.Sheets("sheet1")
        ' The style is added to the workbook once; its font and colour are set inside the loop
        ' before each header cell uses it.
        style = xls.Application.ActiveWorkbook.Styles.Add("NewStyle")
        MsgBox(dgv.RowCount - 2)
        ' Rows run from 0 to RowCount - 2, so the last grid row is not written. With 5 grid rows,
        ' r runs 0 to 3 and fills sheet rows 2 to 5.
        For r As Integer = 0 To dgv.RowCount - 2
            For ctr = 0 To dgv.ColumnCount - 1
                ' The header row is written inside the cell loop, so it is rewritten with the same
                ' text on every pass. If no data rows are exported, no header is written at all.
                ' Excel columns are 1-based, hence header p comes from grid column p - 1.
                For p = 1 To dgv.Columns.Count
                    xls.Cells(1, p) = dgv.Columns(p - 1).HeaderText
                    style.Font.Bold = True
                    style.Interior.Color = System.Drawing.ColorTranslator.ToOle(PowderBlue)
                    xls.Cells(1, p).style = "NewStyle"
                Next
                ' Empty (Nothing) cells are written as a single space.
                If dgv(ctr, r).Value Is Nothing Then
                    xls.Cells(r + 2, ctr + 1) = " "
                Else
                    xls.Cells(r + 2, ctr + 1) = dgv(ctr, r).Value
                End If
            Next
        Next
        xls.Rows.AutoFit()
        xls.Columns.AutoFit()
        ' A path ending in ".xls", in any letter case, is saved in the xlExcel8 format. Any other
        ' path uses Excel's default format.
        If path.EndsWith(".xls", StringComparison.OrdinalIgnoreCase) Then
            xls.SaveAs(path, Excel.XlFileFormat.xlExcel8)
        Else
            xls.SaveAs(path)
        End If
        Finally
        ' This runs in Finally, so Excel is closed and quit even when writing or saving throws.
        ' Close(False) discards pending changes because the file has already been saved.
        xlw.Close(False)
        xla.Quit()
        releaseObject(xla)
        releaseObject(xlw)
        releaseObject(xls)
        End Try
        ' This is reached only when the Try block finished without an exception. The file then
        ' opens through its shell association.
        Process.Start(path)
        MsgBox("You can find the file " & path, MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' Writes the same cell layout as printxlsnew, but for the grid passed in, which shadows the
    ''' form's dgv. It has no Try/Finally and always saves in Excel's default format. pb1 gets one
    ''' step per exported row, with a top-up at the end.
    ''' </summary>
    Sub printxls(ByVal dgv As System.Windows.Forms.DataGridView, ByVal Path As String)
        pb1.Maximum = dgv.Rows.Count
        Dim xls As New Excel.Worksheet
        Dim xlsR As Object = Missing.Value
        Dim style As Excel.Style
        Dim xla As New Excel.Application
        Dim xlw As Excel.Workbook
        xlw = xla.Workbooks.Add(xlsR)
        xls = xlw.Sheets("sheet1")
        style = xls.Application.ActiveWorkbook.Styles.Add("NewStyle")
        lblStatus.Text = "Initializing Excel..."
        For r As Integer = 0 To dgv.RowCount - 2
            For ctr = 0 To dgv.ColumnCount - 1
                For p = 1 To dgv.Columns.Count
                    xls.Cells(1, p) = dgv.Columns(p - 1).HeaderText
                    style.Font.Bold = True
                    style.Interior.Color = System.Drawing.ColorTranslator.ToOle(PowderBlue)
                    xls.Cells(1, p).style = "NewStyle"
                Next
                If dgv(ctr, r).Value Is Nothing Then
                    xls.Cells(r + 2, ctr + 1) = " "
                Else
                    xls.Cells(r + 2, ctr + 1) = dgv(ctr, r).Value
                End If
            Next
            ' r is zero-based, so after the first row the label reads "0 records added...".
            lblStatus.Text = r & " records added..."
            pb1.Increment(1)
        Next
        lblStatus.Text = "Configuring Excel... "
        xls.Rows.AutoFit()
        xls.Columns.AutoFit()
        xls.SaveAs(Path)
        xlw.Close()
        xla.Quit()
        releaseObject(xla)
        releaseObject(xlw)
        releaseObject(xls)
        Process.Start(Path)
        ' ProgressBar.Increment clamps at Maximum, so this loop fills the bar without
        ' overshooting, and the check below then holds.
        For i = pb1.Value To pb1.Maximum
            pb1.Increment(1)
        Next
        If pb1.Value = pb1.Maximum Then
            lblStatus.Text = "Completed..."
        End If
        MsgBox("You can find the file " & Path, MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' These handlers are empty, so changing the dates, distributor or TIN does nothing here.
    ''' </summary>
    Private Sub dtfrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtfrom.ValueChanged

    End Sub
    Private Sub dtTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtTo.ValueChanged

    End Sub

    Private Sub cmbDist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDist.SelectedIndexChanged

    End Sub

    Private Sub cmbTin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTin.SelectedIndexChanged

    End Sub

    Private Sub btnPrintNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintNew.Click
        ' The .xls filter is listed first, so that extension is the default, and printxlsnew then
        ' saves in the xlExcel8 format.
        SaveFileDialog1.Filter = "(Excel)|*.xls|All files (*.*)|*.*"
        Dim myStream As String
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            myStream = SaveFileDialog1.FileName.Trim
        Else
            Exit Sub
        End If
        ' The emptiness check runs after the file is chosen and reads dgv row 0, cell 1. In VB a
        ' Nothing value compares equal to "", so an empty cell also counts as no record. Rows(0)
        ' requires the grid to have at least one row.
        If Me.dgv.Rows(0).Cells(1).Value = "" Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        printxlsnew(myStream)
    End Sub

End Class
