' Turns the rows of an on-screen report grid into a DataTable and hands it to the PrintPriview
' form for printing. The Button1 click handler uses the purchase grid dgv when Trn_Type is "PUR"
' and the sale grid dgv1 otherwise, defines the printable columns for that case, then walks the
' grid row by row. Each grid row yields exactly one table row at the same index: ordinary rows are
' copied field by field, the second-to-last grid row becomes a blank spacer and the last grid row
' becomes a totals line. The finished table and a title are set on PrintPriview before it is
' shown.
Partial Public Class gstUtemwiseRep
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the print table in one pass. dt.Rows(i) can be addressed right after dt.Rows.Add()
    ''' because every iteration adds exactly one row, so table and grid indexes stay equal. With a
    ''' single grid row, that row is treated only as the totals line, since Count - 2 is -1 and
    ''' never matches. With no rows, the table keeps its columns and has no rows.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dt As New DataTable
        ' Trn_Type is compared case-sensitively with "PUR". Any other value, including an empty
        ' one, takes the sale branch below.
        If Me.Trn_Type = "PUR" Then
            ' Columns added by name alone hold strings, so the numbers from Val and the empty
            ' strings written below are both stored as text in the same column.
            dt.Columns.Add("Date")
            dt.Columns.Add("PurchaseNo")
            dt.Columns.Add("InvoiceNo")
            dt.Columns.Add("Distributor")
            dt.Columns.Add("Place")
            dt.Columns.Add("TIN")
            dt.Columns.Add("Category")
            dt.Columns.Add("Company")
            dt.Columns.Add("Item")
            dt.Columns.Add("Subcategory")
            dt.Columns.Add("Batch")
            dt.Columns.Add("Qty")
            dt.Columns.Add("UnitPrice")
            dt.Columns.Add("Taxable")
            dt.Columns.Add("ItemDiscount")
            dt.Columns.Add("Frieght")
            dt.Columns.Add("Tot_Discount")
            dt.Columns.Add("Total_Tax")
            dt.Columns.Add("Netvalue")
            dt.Columns.Add("Tax%")
            dt.Columns.Add("TaxAmt")
            dt.Columns.Add("Edcess%")
            dt.Columns.Add("Edcess")
            dt.Columns.Add("Hedcess%")
            dt.Columns.Add("Hedcess")
            dt.Columns.Add("RoundOff")
            For i = 0 To dgv.Rows.Count - 1 Step +1
                ' The grid's second-to-last row is written out as an all-blank spacer line, which
                ' separates the detail lines from the totals line that follows.
                If i = dgv.Rows.Count - 2 Then
                    dt.Rows.Add()
                    dt.Rows(i).Item("Date") = ""
                    dt.Rows(i).Item("PurchaseNo") = ""
                    dt.Rows(i).Item("InvoiceNo") = ""
                    dt.Rows(i).Item("Distributor") = ""
                    dt.Rows(i).Item("Place") = ""
                    dt.Rows(i).Item("TIN") = ""
                    dt.Rows(i).Item("Category") = ""
                    dt.Rows(i).Item("Company") = ""
                    dt.Rows(i).Item("Item") = ""
                    dt.Rows(i).Item("Subcategory") = ""
                    dt.Rows(i).Item("Batch") = ""
                    dt.Rows(i).Item("Qty") = ""
                    dt.Rows(i).Item("UnitPrice") = ""
                    dt.Rows(i).Item("Taxable") = ""
                    dt.Rows(i).Item("Tax%") = ""
                    dt.Rows(i).Item("TaxAmt") = ""
                    dt.Rows(i).Item("Edcess") = ""
                    dt.Rows(i).Item("Edcess%") = ""
                    dt.Rows(i).Item("Hedcess") = ""
                    dt.Rows(i).Item("Hedcess%") = ""
                    dt.Rows(i).Item("ItemDiscount") = ""
                    dt.Rows(i).Item("Frieght") = ""
                    dt.Rows(i).Item("Tot_Discount") = ""
                    dt.Rows(i).Item("Netvalue") = ""
                    dt.Rows(i).Item("RoundOff") = ""
                Else
                    ' The grid's last row holds the column totals. Only the amount columns are
                    ' read from it; the descriptive columns stay blank, and UnitPrice carries the
                    ' label placed in front of the figures.
                    If i = dgv.Rows.Count - 1 Then
                        dt.Rows.Add()
                        dt.Rows(i).Item("Date") = ""
                        dt.Rows(i).Item("PurchaseNo") = ""
                        dt.Rows(i).Item("InvoiceNo") = ""
                        dt.Rows(i).Item("Distributor") = ""
                        dt.Rows(i).Item("Place") = ""
                        dt.Rows(i).Item("TIN") = ""
                        dt.Rows(i).Item("Category") = ""
                        dt.Rows(i).Item("Company") = ""
                        dt.Rows(i).Item("Item") = ""
                        dt.Rows(i).Item("Subcategory") = ""
                        dt.Rows(i).Item("Batch") = ""
                        dt.Rows(i).Item("Qty") = ""
                        dt.Rows(i).Item("UnitPrice") = "Total===>"
                        ' Val returns 0 for an empty or non-numeric cell, so a missing total
                        ' prints as 0 instead of failing. Val reads only the leading number, so
                        ' "12.5x" gives 12.5.
                        dt.Rows(i).Item("Taxable") = Val(dgv.Rows(i).Cells("Column11").Value)
                        dt.Rows(i).Item("Tax%") = ""
                        ' The purchase grid's colcgstamt and colsgstamt amounts go to TaxAmt and
                        ' Edcess, and Column13 goes to Hedcess. The detail rows below use the same
                        ' mapping and add the matching percentages.
                        dt.Rows(i).Item("TaxAmt") = Val(dgv.Rows(i).Cells("colcgstamt").Value)
                        dt.Rows(i).Item("Edcess") = Val(dgv.Rows(i).Cells("colsgstamt").Value)
                        dt.Rows(i).Item("Edcess%") = ""
                        dt.Rows(i).Item("Hedcess") = Val(dgv.Rows(i).Cells("Column13").Value)
                        dt.Rows(i).Item("Hedcess%") = ""
                        dt.Rows(i).Item("ItemDiscount") = Val(dgv.Rows(i).Cells("Column15").Value)
                        dt.Rows(i).Item("Frieght") = Val(dgv.Rows(i).Cells("Column18").Value)
                        dt.Rows(i).Item("Tot_Discount") = Val(dgv.Rows(i).Cells("Column19").Value)
                        dt.Rows(i).Item("Netvalue") = Val(dgv.Rows(i).Cells("Column25").Value)
                        dt.Rows(i).Item("RoundOff") = Val(dgv.Rows(i).Cells("Column24").Value)
                    Else

                        dt.Rows.Add()
                        ' The leading text fields are copied by position (cells 0-5 and 8-11), so
                        ' reordering the grid's columns changes what lands here. Cells 6 and 7 are
                        ' not printed.
                        dt.Rows(i).Item("Date") = dgv.Rows(i).Cells(0).Value
                        dt.Rows(i).Item("PurchaseNo") = dgv.Rows(i).Cells(1).Value
                        dt.Rows(i).Item("InvoiceNo") = dgv.Rows(i).Cells(2).Value
                        dt.Rows(i).Item("Distributor") = dgv.Rows(i).Cells(3).Value
                        dt.Rows(i).Item("Place") = dgv.Rows(i).Cells(4).Value
                        dt.Rows(i).Item("TIN") = dgv.Rows(i).Cells(5).Value
                        dt.Rows(i).Item("Category") = dgv.Rows(i).Cells(8).Value
                        dt.Rows(i).Item("Company") = dgv.Rows(i).Cells(9).Value
                        ' Item joins cells 9, 10 and 11 with hyphens, so "A", "B" and "C" give
                        ' "A-B-C". Cell 9 also fills Company, and cell 11 also fills Subcategory.
                        dt.Rows(i).Item("Item") = dgv.Rows(i).Cells(9).Value & "-" & dgv.Rows(i).Cells(10).Value & "-" & dgv.Rows(i).Cells(11).Value
                        dt.Rows(i).Item("Subcategory") = dgv.Rows(i).Cells(11).Value
                        dt.Rows(i).Item("Batch") = dgv.Rows(i).Cells("Column12").Value
                        ' Zero quantities print blank: Val gives 0 for "0", "" or Nothing, and IIf
                        ' then picks "". IIf evaluates both of its arguments, so Val runs on the
                        ' same cell twice.
                        dt.Rows(i).Item("Qty") = IIf(Val(dgv.Rows(i).Cells("Column10").Value) = 0, "", Val(dgv.Rows(i).Cells("Column10").Value))
                        ' A numeric price is normalised through Val, so "010.50" becomes 10.5.
                        ' Non-numeric text is kept as it is rather than being turned into 0.
                        dt.Rows(i).Item("UnitPrice") = IIf(IsNumeric(dgv.Rows(i).Cells("Column9").Value) = True, Val(dgv.Rows(i).Cells("Column9").Value), dgv.Rows(i).Cells("Column9").Value)
                        dt.Rows(i).Item("Taxable") = Val(dgv.Rows(i).Cells("Column11").Value)
                        ' Percentage columns follow the same zero-to-blank rule as Qty, while the
                        ' amount columns beside them print 0.
                        dt.Rows(i).Item("Tax%") = IIf(Val(dgv.Rows(i).Cells("colCGST").Value) = 0, "", Val(dgv.Rows(i).Cells("colCGST").Value))
                        dt.Rows(i).Item("TaxAmt") = Val(dgv.Rows(i).Cells("colcgstamt").Value)
                        dt.Rows(i).Item("Edcess") = Val(dgv.Rows(i).Cells("colsgstamt").Value)
                        dt.Rows(i).Item("Edcess%") = IIf(Val(dgv.Rows(i).Cells("colSGST").Value) = 0, "", Val(dgv.Rows(i).Cells("colSGST").Value))
                        dt.Rows(i).Item("Hedcess") = Val(dgv.Rows(i).Cells("Column13").Value)
                        dt.Rows(i).Item("Hedcess%") = IIf(Val(dgv.Rows(i).Cells("Column14").Value) = 0, "", Val(dgv.Rows(i).Cells("Column14").Value))
                        dt.Rows(i).Item("ItemDiscount") = Val(dgv.Rows(i).Cells("Column15").Value)
                        ' Freight, total discount, net value and round-off are filled only on rows
                        ' whose cell 1 (the purchase number column) is non-empty. Rows where that
                        ' cell is empty get blanks, so these amounts appear only against rows that
                        ' carry a number.
                        If dgv.Rows(i).Cells(1).Value = "" Then
                            dt.Rows(i).Item("Frieght") = ""
                            dt.Rows(i).Item("Tot_Discount") = ""
                            dt.Rows(i).Item("Netvalue") = ""
                            dt.Rows(i).Item("RoundOff") = ""
                        Else
                            dt.Rows(i).Item("Frieght") = Val(dgv.Rows(i).Cells("Column18").Value)
                            dt.Rows(i).Item("Tot_Discount") = Val(dgv.Rows(i).Cells("Column19").Value)
                            dt.Rows(i).Item("Netvalue") = Val(dgv.Rows(i).Cells("Column25").Value)
                            dt.Rows(i).Item("RoundOff") = Val(dgv.Rows(i).Cells("Column24").Value)
                        End If
                    End If
                End If

            Next
            ' The title and the table are set before Show, so the preview has both when it
            ' appears.
            PrintPriview.lblprint.Text = "Tax Purchase Item Wise GST"
            PrintPriview.dtSal = dt
            PrintPriview.Show()
        Else
            ' The sale layout has no PurchaseNo, Category or Total_Tax column and orders its
            ' trailing columns differently. The assignments below go by column name, so this order
            ' affects only the table's column layout.
            dt.Columns.Add("Date")
            dt.Columns.Add("InvoiceNo")
            dt.Columns.Add("Distributor")
            dt.Columns.Add("Place")
            dt.Columns.Add("TIN")
            dt.Columns.Add("Company")
            dt.Columns.Add("Item")
            dt.Columns.Add("Subcategory")
            dt.Columns.Add("Batch")
            dt.Columns.Add("Qty")
            dt.Columns.Add("UnitPrice")
            dt.Columns.Add("Taxable")
            dt.Columns.Add("Tax%")
            dt.Columns.Add("TaxAmt")
            dt.Columns.Add("ItemDiscount")
            dt.Columns.Add("Tot_Discount")
            dt.Columns.Add("Frieght")
            dt.Columns.Add("Edcess%")
            dt.Columns.Add("Edcess")
            dt.Columns.Add("Hedcess%")
            dt.Columns.Add("Hedcess")
            dt.Columns.Add("Netvalue")
            dt.Columns.Add("RoundOff")
            ' The sale grid dgv1 follows the same row scheme: detail rows first, then a blank
            ' spacer at Count - 2, then the totals at Count - 1.
            For i = 0 To dgv1.Rows.Count - 1 Step +1
                If i = dgv1.Rows.Count - 2 Then
                    dt.Rows.Add()
                    dt.Rows(i).Item("Date") = ""
                    dt.Rows(i).Item("InvoiceNo") = ""
                    dt.Rows(i).Item("Distributor") = ""
                    dt.Rows(i).Item("Place") = ""
                    dt.Rows(i).Item("TIN") = ""
                    dt.Rows(i).Item("Company") = ""
                    dt.Rows(i).Item("Item") = ""
                    dt.Rows(i).Item("Subcategory") = ""
                    dt.Rows(i).Item("Batch") = ""
                    dt.Rows(i).Item("Qty") = ""
                    dt.Rows(i).Item("UnitPrice") = ""
                    dt.Rows(i).Item("Taxable") = ""
                    dt.Rows(i).Item("Tax%") = ""
                    dt.Rows(i).Item("TaxAmt") = ""
                    dt.Rows(i).Item("Edcess") = ""
                    dt.Rows(i).Item("Edcess%") = ""
                    dt.Rows(i).Item("Hedcess") = ""
                    dt.Rows(i).Item("Hedcess%") = ""
                    dt.Rows(i).Item("ItemDiscount") = ""
                    dt.Rows(i).Item("Tot_Discount") = ""
                    dt.Rows(i).Item("Frieght") = ""
                    dt.Rows(i).Item("Netvalue") = ""
                    dt.Rows(i).Item("RoundOff") = ""
                Else
                    If i = dgv1.Rows.Count - 1 Then
                        dt.Rows.Add()
                        dt.Rows(i).Item("Date") = ""
                        dt.Rows(i).Item("InvoiceNo") = ""
                        dt.Rows(i).Item("Distributor") = ""
                        dt.Rows(i).Item("Place") = ""
                        dt.Rows(i).Item("TIN") = ""
                        dt.Rows(i).Item("Company") = ""
                        dt.Rows(i).Item("Item") = ""
                        dt.Rows(i).Item("Subcategory") = ""
                        dt.Rows(i).Item("Batch") = ""
                        dt.Rows(i).Item("Qty") = ""
                        dt.Rows(i).Item("UnitPrice") = "Total===>"
                        ' Sale totals come from named columns (coltaxable, colcgstamt1,
                        ' colsgstamt1, coligstamt and so on) instead of the purchase grid's
                        ' numbered ones.
                        dt.Rows(i).Item("Taxable") = Val(dgv1.Rows(i).Cells("coltaxable").Value)
                        dt.Rows(i).Item("Tax%") = ""
                        dt.Rows(i).Item("TaxAmt") = Val(dgv1.Rows(i).Cells("colcgstamt1").Value)
                        dt.Rows(i).Item("Edcess") = Val(dgv1.Rows(i).Cells("colsgstamt1").Value)
                        dt.Rows(i).Item("Edcess%") = ""
                        dt.Rows(i).Item("Hedcess") = Val(dgv1.Rows(i).Cells("coligstamt").Value)
                        dt.Rows(i).Item("Hedcess%") = ""
                        ' ItemDiscount is copied as the raw cell value rather than through Val, so
                        ' an empty cell stays empty instead of becoming 0. The detail rows do the
                        ' same.
                        dt.Rows(i).Item("ItemDiscount") = dgv1.Rows(i).Cells("colitemdis").Value
                        dt.Rows(i).Item("Tot_Discount") = Val(dgv1.Rows(i).Cells("coltotdis").Value)
                        dt.Rows(i).Item("Frieght") = Val(dgv1.Rows(i).Cells("colfright").Value)
                        dt.Rows(i).Item("Netvalue") = Val(dgv1.Rows(i).Cells("colnet").Value)
                        dt.Rows(i).Item("RoundOff") = Val(dgv1.Rows(i).Cells("colrou").Value)
                    Else
                        dt.Rows.Add()
                        dt.Rows(i).Item("Date") = dgv1.Rows(i).Cells(0).Value
                        dt.Rows(i).Item("InvoiceNo") = dgv1.Rows(i).Cells(1).Value
                        dt.Rows(i).Item("Distributor") = dgv1.Rows(i).Cells(2).Value
                        dt.Rows(i).Item("Place") = dgv1.Rows(i).Cells(3).Value
                        ' Positional cells differ from the purchase grid: the invoice number is
                        ' cell 1, cells 4 and 5 are skipped, and Company and Item start at cell 7.
                        dt.Rows(i).Item("TIN") = dgv1.Rows(i).Cells(6).Value
                        dt.Rows(i).Item("Company") = dgv1.Rows(i).Cells(7).Value
                        dt.Rows(i).Item("Item") = dgv1.Rows(i).Cells(7).Value & "-" & dgv1.Rows(i).Cells(8).Value & "-" & dgv1.Rows(i).Cells(9).Value
                        dt.Rows(i).Item("Subcategory") = dgv1.Rows(i).Cells(9).Value
                        dt.Rows(i).Item("Batch") = dgv1.Rows(i).Cells("colbatch").Value
                        ' Unlike the purchase branch, sale quantities, prices and percentages are
                        ' all passed through Val, so empty or zero values print as 0 rather than
                        ' blank.
                        dt.Rows(i).Item("Qty") = Val(dgv1.Rows(i).Cells("colqty").Value)
                        dt.Rows(i).Item("UnitPrice") = Val(dgv1.Rows(i).Cells("colup").Value)
                        dt.Rows(i).Item("Taxable") = Val(dgv1.Rows(i).Cells("coltaxable").Value)
                        dt.Rows(i).Item("Tax%") = Val(dgv1.Rows(i).Cells("colcgst2").Value)
                        dt.Rows(i).Item("TaxAmt") = Val(dgv1.Rows(i).Cells("colcgstamt1").Value)
                        dt.Rows(i).Item("Edcess") = Val(dgv1.Rows(i).Cells("colsgstamt1").Value)
                        dt.Rows(i).Item("Edcess%") = Val(dgv1.Rows(i).Cells("colSGST2").Value)
                        dt.Rows(i).Item("Hedcess") = Val(dgv1.Rows(i).Cells("coligstamt").Value)
                        dt.Rows(i).Item("Hedcess%") = Val(dgv1.Rows(i).Cells("coligst1").Value)
                        dt.Rows(i).Item("ItemDiscount") = dgv1.Rows(i).Cells("colitemdis").Value
                        ' Tot_Discount, Frieght and Netvalue are written here and then written
                        ' again by the If below, so the If decides their final values. RoundOff is
                        ' set only inside that If.
                        dt.Rows(i).Item("Tot_Discount") = Val(dgv1.Rows(i).Cells("coltotdis").Value)
                        dt.Rows(i).Item("Frieght") = Val(dgv1.Rows(i).Cells("colfright").Value)
                        dt.Rows(i).Item("Netvalue") = Val(dgv1.Rows(i).Cells("colnet").Value)
                        ' As in the purchase branch, an empty cell 1 (here the invoice number)
                        ' blanks that row's freight, total discount, net value and round-off.
                        If dgv1.Rows(i).Cells(1).Value = "" Then
                            dt.Rows(i).Item("Frieght") = ""
                            dt.Rows(i).Item("Tot_Discount") = ""
                            dt.Rows(i).Item("Netvalue") = ""
                            dt.Rows(i).Item("RoundOff") = ""
                        Else
                            dt.Rows(i).Item("Tot_Discount") = Val(dgv1.Rows(i).Cells("coltotdis").Value)
                            dt.Rows(i).Item("Frieght") = Val(dgv1.Rows(i).Cells("colfright").Value)
                            dt.Rows(i).Item("Netvalue") = Val(dgv1.Rows(i).Cells("colnet").Value)
                            dt.Rows(i).Item("RoundOff") = Val(dgv1.Rows(i).Cells("colrou").Value)
                        End If
                    End If
                End If
            Next
            ' This is the same hand-off as in the purchase branch, with the sale title; the table
            ' is assigned before Show.
            PrintPriview.lblprint.Text = "Tax Sale Item Wise GST"
            PrintPriview.dtSal = dt
            PrintPriview.Show()
        End If
    End Sub
End Class
