' Builds a printable copy of the dgv1 grid, and separately opens the GSTR1 view of H1. Button3
' copies every grid row into a new DataTable whose columns carry report field names, formatting
' numeric amounts to two decimals. It then hands that table to PrintPriview through dtSal, with
' lblprint set to TaxSaleConsol. The grid is read partly by position and partly by column name, so
' the grid's column order and the names coldis, colPNo and colrou must stay in step with this
' mapping.
Partial Public Class gstBilltaxrepo
    Inherits System.Windows.Forms.Form

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim dtexp As New DataTable
        dtexp.Columns.Add("Date")
        dtexp.Columns.Add("InvoiceNo")
        dtexp.Columns.Add("Distributor")
        dtexp.Columns.Add("Place")
        dtexp.Columns.Add("TIN")
        dtexp.Columns.Add("Company")
        dtexp.Columns.Add("Taxable")
        dtexp.Columns.Add("DutyTax")
        dtexp.Columns.Add("Edcess")
        dtexp.Columns.Add("Hedcess")
        dtexp.Columns.Add("Netvalue")
        dtexp.Columns.Add("Tot_Discount")
        dtexp.Columns.Add("Frieght")
        dtexp.Columns.Add("grandtotal")
        dtexp.Columns.Add("RoundOff")


        For I = 0 To dgv1.Rows.Count - 1
            dtexp.Rows.Add()

            dtexp.Rows(I).Item("Date") = dgv1.Rows(I).Cells(0).Value
            dtexp.Rows(I).Item("InvoiceNo") = dgv1.Rows(I).Cells(1).Value
            dtexp.Rows(I).Item("Distributor") = dgv1.Rows(I).Cells(2).Value
            dtexp.Rows(I).Item("Place") = dgv1.Rows(I).Cells(3).Value
            dtexp.Rows(I).Item("TIN") = dgv1.Rows(I).Cells(4).Value
            ' Grid column 5 is not copied; Company comes from column 6.
            dtexp.Rows(I).Item("Company") = dgv1.Rows(I).Cells(6).Value
            ' Numeric cells are rewritten as two-decimal text, e.g. 1234.5 becomes 1234.50;
            ' non-numeric cells are copied unchanged.
            dtexp.Rows(I).Item("Taxable") = IIf(IsNumeric(dgv1.Rows(I).Cells(7).Value), Format(Val(dgv1.Rows(I).Cells(7).Value), "0.00"), dgv1.Rows(I).Cells(7).Value)
            dtexp.Rows(I).Item("DutyTax") = IIf(IsNumeric(dgv1.Rows(I).Cells(8).Value), Format(Val(dgv1.Rows(I).Cells(8).Value), "0.00"), dgv1.Rows(I).Cells(8).Value)
            dtexp.Rows(I).Item("Edcess") = IIf(IsNumeric(dgv1.Rows(I).Cells(9).Value), Format(Val(dgv1.Rows(I).Cells(9).Value), "0.00"), dgv1.Rows(I).Cells(9).Value)
            dtexp.Rows(I).Item("Hedcess") = IIf(IsNumeric(dgv1.Rows(I).Cells(10).Value), Format(Val(dgv1.Rows(I).Cells(10).Value), "0.00"), dgv1.Rows(I).Cells(10).Value)
            dtexp.Rows(I).Item("Netvalue") = IIf(IsNumeric(dgv1.Rows(I).Cells(11).Value), Format(Val(dgv1.Rows(I).Cells(11).Value), "0.00"), dgv1.Rows(I).Cells(11).Value)
            ' These lookups go by grid column name rather than position, so renaming coldis,
            ' colPNo or colrou in the grid breaks this copy.
            dtexp.Rows(I).Item("Tot_Discount") = IIf(IsNumeric(dgv1.Rows(I).Cells("coldis").Value), Format(Val(dgv1.Rows(I).Cells("coldis").Value), "0.00"), dgv1.Rows(I).Cells("coldis").Value)
            dtexp.Rows(I).Item("Frieght") = IIf(IsNumeric(dgv1.Rows(I).Cells(13).Value), Format(Val(dgv1.Rows(I).Cells(13).Value), "0.00"), dgv1.Rows(I).Cells(13).Value)
            dtexp.Rows(I).Item("grandtotal") = IIf(IsNumeric(dgv1.Rows(I).Cells("colPNo").Value), Format(Val(dgv1.Rows(I).Cells("colPNo").Value), "0.00"), dgv1.Rows(I).Cells("colPNo").Value)
            dtexp.Rows(I).Item("RoundOff") = IIf(IsNumeric(dgv1.Rows(I).Cells("colrou").Value), Format(Val(dgv1.Rows(I).Cells("colrou").Value), "0.00"), dgv1.Rows(I).Cells("colrou").Value)


        Next
        PrintPriview.lblprint.Text = "TaxSaleConsol"
        PrintPriview.dtSal = dtexp
        PrintPriview.Show()

    End Sub

    Private Sub btngstr1_Click(sender As System.Object, e As System.EventArgs) Handles btngstr1.Click

        ' FLAG is set before Show, so H1 already holds GSTR1 when it is displayed.
        H1.FLAG = "GSTR1"

        H1.Show()

    End Sub
End Class
