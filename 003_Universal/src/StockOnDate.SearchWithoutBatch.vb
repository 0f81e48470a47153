' Builds a stock-on-date report for the StockOnDate form when Button1 is clicked. One of two
' aggregate SQL queries is chosen: grouped by item code when all four filter boxes are blank, or
' by company, item, subcategory and batch otherwise. Each result row is passed through the
' optional tax filter in cmbtax and enriched through the class's fetch helpers (tax rate, opening
' stock, unit rate). It is then written to dgvnew with computed opening, closing and value
' figures. Running totals gathered in the loop feed footer rows that are added afterwards, and a
' final sweep removes blank rows before the optional print step.
Imports System.Data.SqlClient
Imports OnBarcode.Barcode.WinForms
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class StockOnDate
    Inherits Form

    ''' <summary>
    ''' Grid columns are used by position throughout: 1 to 3 identify the item, 4 holds the batch or
    ''' "-", 5 to 10 hold the purchase, debit note, sale, credit note, transfer and adjustment
    ''' quantities, 11 opening, 12 closing, 13 rate and 14 value. The formulas and footer rows below
    ''' depend on this layout.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim dtfet As New DataTable
        Dim dtitem As New DataTable

        ' Local Doubles start at zero on every click and collect the footer totals. taxmat is
        ' accumulated only in the filtered branch.
        Dim stU, taxmat, bnU, sal, creU, traU, adjU, OPU, clqty As Double
        Dim countax As String

        Dim arraytp As New ArrayList()


        dgvnew.Visible = True
        dgv.Visible = False
        Dim str As String
        ' Any text in the four filter boxes switches from the item-code query to the one grouped
        ' by company, item, subcategory and batch; the loop below re-tests the same condition to
        ' read the matching column layout.
        If txtCompany.Text.Trim = "" And txtItem.Text.Trim = "" And txtSubcat.Text.Trim = "" And txtBatch.Text.Trim = "" Then
            ' Each inner SELECT sums one movement into its own column and zeros the others, so
            ' after UNION ALL the outer GROUP BY gives one row per item code: itemcode, pur, dbn,
            ' sal, crn, Trans, adj, cur_stock. Purchases and debit notes key on clientid, and
            ' debit notes are dated through their header's DOP. Transfers split on the first
            ' character of id: 'T' counts as Trans, 'S' as adj. STOCKREPORT has no date filter, so
            ' cur_stock ignores the range. HAVING drops groups whose sum is not positive.
            str = "SELECT itemcode, sum(pur), sum(dbn), sum(sal), sum(crn), sum(Trans), sum(adj), sum(cur_stock) " _
                                & " FROM (SELECT itemcode, pur, dbn, " _
                                & "sal, crn, Trans, adj, cur_stock " _
                                & " FROM (SELECT clientid as itemcode, SUM(Quantity) AS pur, " _
                                & "0 AS dbn, 0 AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock " _
                                & "FROM PURCHASEDETAILS " _
                                & "WHERE (status = 0) AND (DOP BETWEEN @sdate AND @edate) " _
                                & "GROUP BY clientid " _
                                & "HAVING (SUM(Quantity) > 0) " _
                                & "UNION ALL " _
                                & "SELECT clientid as itemcode, 0 AS pur, SUM(Quantity) AS dbn, " _
                                & "0 AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock " _
                                & "FROM debitnote_details " _
                                & "WHERE (status = 0) AND (purchaseno IN (SELECT purchaseno FROM debitnote_header WHERE DOP BETWEEN @sdate AND @edate)) " _
                                & "GROUP BY clientid " _
                                & "HAVING (SUM(Quantity) > 0) " _
                                & "UNION ALL " _
                                & " SELECT itemcode, 0 AS pur, 0 AS dbn, " _
                                & "SUM(Qty) AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock " _
                                & "FROM SALESDETAILS " _
                                & " WHERE (status = 0) AND (SOP BETWEEN @sdate AND @edate) " _
                                & "GROUP BY itemcode " _
                                & "HAVING (SUM(Qty) > 0) " _
                                & "UNION ALL " _
                                & "SELECT itemcode, 0 AS pur, 0 AS dbn, 0 AS sal, " _
                                & "SUM(Qty) AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock " _
                                & "FROM creditnote_details " _
                                & "WHERE (status = 0) AND (SOP BETWEEN @sdate AND @edate) " _
                                & " GROUP BY itemcode " _
                                & "HAVING (SUM(Qty) > 0) " _
                                & "UNION ALL " _
                                & "SELECT itemcode, 0 AS pur, 0 AS dbn, 0 AS sal, " _
                                & "0 AS crn, SUM(qty) AS Trans, 0 AS adj, 0 AS cur_stock " _
                                & "FROM STOCKTRANSFERDETAILS " _
                                & "WHERE (status = 0) AND (tdate BETWEEN @sdate AND @edate) " _
                                & "AND (SUBSTRING(id, 1, 1) = 'T') " _
                                & "GROUP BY itemcode " _
                                & "HAVING (SUM(qty) > 0) " _
                                & "UNION ALL " _
                                & "SELECT  itemcode, 0 AS pur, 0 AS dbn, 0 AS sal, " _
                                & "0 AS crn, 0 AS Trans, SUM(qty) AS adj, 0 AS cur_stock " _
                                & "FROM STOCKTRANSFERDETAILS AS STOCKTRANSFERDETAILS_1 " _
                                & "WHERE (status = 0) AND (tdate BETWEEN @sdate AND @edate) " _
                                & "AND (SUBSTRING(id, 1, 1) = 'S') " _
                                & " GROUP BY itemcode " _
                                & "HAVING  (SUM(qty) > 0)) AS tt " _
                                & "UNION ALL " _
                                & "SELECT itemcode, 0 AS pur, 0 AS dbn, 0 AS sal, " _
                                & "0 AS crn, 0 AS trans, 0 AS adj, SUM(qty) AS cur_stock " _
                                & "FROM STOCKREPORT " _
                                & "WHERE  (status = 0) " _
                                & "GROUP BY itemcode " _
                                & "HAVING (SUM(qty) > 0)) as t1 GROUP BY itemcode"
        Else
            ' Same structure keyed by company, item, subcategory and bcode, giving eleven columns
            ' with quantities at positions 4 to 10. STOCKREPORT's batchcode lands in the bcode
            ' column because UNION ALL matches columns by position. The LIKE filters act on the
            ' combined rows before the final GROUP BY.
            str = "SELECT company, item, subcategory, bcode, sum(pur), sum(dbn), sum(sal), sum(crn), sum(Trans), sum(adj), sum(cur_stock) " _
                                & " FROM (SELECT company, item, subcategory, bcode, pur, dbn, " _
                                & "sal, crn, Trans, adj, cur_stock " _
                                & " FROM (SELECT company, item, subcategory, bcode, SUM(Quantity) AS pur, " _
                                & "0 AS dbn, 0 AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock " _
                                & "FROM PURCHASEDETAILS " _
                                & "WHERE (status = 0) AND (DOP BETWEEN @sdate AND @edate) " _
                                & "GROUP BY company, item, subcategory, bcode " _
                                & "HAVING (SUM(Quantity) > 0) " _
                                & "UNION ALL " _
                                & "SELECT company, item, subcategory, bcode, 0 AS pur, SUM(Quantity) AS dbn, " _
                                & "0 AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock " _
                                & "FROM debitnote_details " _
                                & "WHERE (status = 0) AND (purchaseno IN (SELECT purchaseno FROM debitnote_header WHERE DOP BETWEEN @sdate AND @edate)) " _
                                & "GROUP BY company, item, subcategory, bcode " _
                                & "HAVING (SUM(Quantity) > 0) " _
                                & "UNION ALL " _
                                & " SELECT company, Item, subcategory, bcode, 0 AS pur, 0 AS dbn, " _
                                & "SUM(Qty) AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock " _
                                & "FROM SALESDETAILS " _
                                & " WHERE (status = 0) AND (SOP BETWEEN @sdate AND @edate) " _
                                & "GROUP BY company, Item, subcategory, bcode " _
                                & "HAVING (SUM(Qty) > 0) " _
                                & "UNION ALL " _
                                & "SELECT company, Item, subcategory, bcode, 0 AS pur, 0 AS dbn, 0 AS sal, " _
                                & "SUM(Qty) AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock " _
                                & "FROM creditnote_details " _
                                & "WHERE (status = 0) AND (SOP BETWEEN @sdate AND @edate) " _
                                & " GROUP BY company, Item, subcategory, bcode " _
                                & "HAVING (SUM(Qty) > 0) " _
                                & "UNION ALL " _
                                & "SELECT company, item, subcategory, bcode, 0 AS pur, 0 AS dbn, 0 AS sal, " _
                                & "0 AS crn, SUM(qty) AS Trans, 0 AS adj, 0 AS cur_stock " _
                                & "FROM STOCKTRANSFERDETAILS " _
                                & "WHERE (status = 0) AND (tdate BETWEEN @sdate AND @edate) " _
                                & "AND (SUBSTRING(id, 1, 1) = 'T') " _
                                & "GROUP BY company, item, subcategory, bcode " _
                                & "HAVING (SUM(qty) > 0) " _
                                & "UNION ALL " _
                                & "SELECT  company, item, subcategory, bcode, 0 AS pur, 0 AS dbn, 0 AS sal, " _
                                & "0 AS crn, 0 AS Trans, SUM(qty) AS adj, 0 AS cur_stock " _
                                & "FROM STOCKTRANSFERDETAILS AS STOCKTRANSFERDETAILS_1 " _
                                & "WHERE (status = 0) AND (tdate BETWEEN @sdate AND @edate) " _
                                & "AND (SUBSTRING(id, 1, 1) = 'S') " _
                                & " GROUP BY company, item, subcategory, bcode " _
                                & "HAVING  (SUM(qty) > 0)) AS tt " _
                                & "UNION ALL " _
                                & "SELECT company, Item, subcategory, batchcode, 0 AS pur, 0 AS dbn, 0 AS sal, " _
                                & "0 AS crn, 0 AS trans, 0 AS adj, SUM(qty) AS cur_stock " _
                                & "FROM STOCKREPORT " _
                                & "WHERE  (status = 0) " _
                                & "GROUP BY company, Item, subcategory, batchcode " _
                                & "HAVING (SUM(qty) > 0)) as t1 " _
                                & "WHERE (t1.company LIKE @company) and t1.item like @item and t1.subcategory like @subcategory and t1.bcode like @bcode " _
                                & "GROUP BY company, item, subcategory, bcode"
        End If
        ' SqlDataAdapter.Fill opens the connection if it is closed and closes it again afterwards,
        ' so no explicit Open is needed here.
        Dim cmd As New SqlDataAdapter(str, con.dupcon())

        ' Each filter becomes a prefix pattern: typing "AB" matches values starting with AB, while
        ' a blank box gives "%", matching any non-null value. The item-code query does not
        ' reference these four parameters.
        cmd.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = txtCompany.Text.Trim & "%"
        cmd.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = txtItem.Text.Trim & "%"
        cmd.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = txtSubcat.Text.Trim & "%"
        cmd.SelectCommand.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = txtBatch.Text.Trim & "%"

        ' ToShortDateString drops the time of day, so both bounds reach the query as the picked
        ' dates at midnight.
        cmd.SelectCommand.Parameters.Add("@Sdate", SqlDbType.DateTime).Value = Dtpfrom.Value.ToShortDateString
        cmd.SelectCommand.Parameters.Add("@Edate", SqlDbType.DateTime).Value = dtpTo.Value.ToShortDateString
        cmd.Fill(dtfet)
        ' Clearing first keeps nrow in step with the grid, since rows are written by index
        ' starting at zero.
        dgvnew.Rows.Clear()
        lblVal.Text = "Stock Value : 0.00"
        Dim rate, clrate As Double
        rate = 0
        ' nrow counts rows actually written. Rows rejected by the tax filter do not advance it, so
        ' serial numbers stay consecutive.
        Dim nrow As Integer = 0
        Dim vRate As Double
        For i As Integer = 0 To dtfet.Rows.Count - 1
            If txtCompany.Text.Trim = "" And txtItem.Text.Trim = "" And txtSubcat.Text.Trim = "" And txtBatch.Text.Trim = "" Then
                ' Only the first row of the returned table is read below, so an empty result fails
                ' at the next line with an index error.
                dtitem = fetchcom_item_sub_WITHOUTBATCH(dtfet.Rows(i).Item(0), dtfet.Rows(i).Item(1))

                rate = 0
                ' In this branch the tax rate serves only the cmbtax filter; colTax and the tax
                ' amount are not filled.
                rate = fetchTaxper_WITHOUTBATCH(dtitem.Rows(0).Item(0), dtitem.Rows(0).Item(1), dtitem.Rows(0).Item(2))
                ' "All" keeps every row. Any other choice is compared with the item's rate, and a
                ' mismatch jumps to loop1, skipping the row without advancing nrow.
                If cmbtax.Text.Trim = "All" Then


                Else
                    If rate <> cmbtax.Text.Trim Then
                        GoTo loop1

                    End If


                End If
                ' Rows.Add with an integer appends that many blank rows, so nrow + 1 rows are
                ' added here and only row nrow is filled. The empty ones are removed by the sweep
                ' after the footer.
                dgvnew.Rows.Add(nrow + 1)
                dgvnew.Rows(nrow).Cells(0).Value = nrow + 1
                dgvnew.Rows(nrow).Cells(1).Value = dtitem.Rows(0).Item(0)
                dgvnew.Rows(nrow).Cells(2).Value = dtitem.Rows(0).Item(1)
                dgvnew.Rows(nrow).Cells(3).Value = dtitem.Rows(0).Item(2)
                ' This layout has no batch split, so the batch column shows "-".
                dgvnew.Rows(nrow).Cells(4).Value = "-"
                ' Quantities are copied by position: pur, dbn, sal, crn, Trans and adj go into
                ' cells 5 to 10. cur_stock at position 7 is not shown.
                dgvnew.Rows(nrow).Cells(5).Value = dtfet.Rows(i).Item(1)
                dgvnew.Rows(nrow).Cells(6).Value = dtfet.Rows(i).Item(2)
                dgvnew.Rows(nrow).Cells(7).Value = dtfet.Rows(i).Item(3)
                dgvnew.Rows(nrow).Cells(8).Value = dtfet.Rows(i).Item(4)
                dgvnew.Rows(nrow).Cells(9).Value = dtfet.Rows(i).Item(5)
                dgvnew.Rows(nrow).Cells(10).Value = dtfet.Rows(i).Item(6)

                'fetch opening stock

                Dim chkOS As Double = 0
                Dim dtOS As New DataTable
                dtOS.Rows.Clear()
                dtOS = fetchOS_WITHOUTBATCH(dtitem.Rows(0).Item(0), dtitem.Rows(0).Item(1), dtitem.Rows(0).Item(2), dtfet.Rows(i).Item(1))
                ' Opening stock comes from dtOS only when the batch text is longer than two
                ' characters and ends in "OP". Mid from position Len-1 returns the last two
                ' characters, e.g. "B12OP" gives "OP". Cell 4 holds "-" in this branch, so the
                ' loop2 path runs.
                If Len(dgvnew.Rows(nrow).Cells(4).Value.ToString.Trim) > 2 Then
                    If Mid(dgvnew.Rows(nrow).Cells(4).Value.ToString.Trim, Len(dgvnew.Rows(nrow).Cells(4).Value.ToString.Trim) - 1, Len(dgvnew.Rows(nrow).Cells(4).Value.ToString.Trim)) = "OP" Then

                        ' Opening quantity combines dtOS columns by position: column 9, plus
                        ' column 5 minus column 6, plus column 7.
                        dgvnew.Rows(nrow).Cells(11).Value = Val(dtOS.Rows(0).Item(9)) + (Val(dtOS.Rows(0).Item(5)) - Val(dtOS.Rows(0).Item(6))) + Val(dtOS.Rows(0).Item(7))
                        ' Closing = opening + purchases + credit notes - (debit notes + transfers
                        ' + sales); adjustments are not part of this formula. E.g. opening 20, pur
                        ' 100, crn 3, dbn 5, Trans 10, sal 40 gives 68.
                        chkOS = dgvnew.Rows(nrow).Cells(11).Value + dgvnew.Rows(nrow).Cells(5).Value + dgvnew.Rows(nrow).Cells(8).Value - (dgvnew.Rows(nrow).Cells(6).Value + dgvnew.Rows(nrow).Cells(9).Value + dgvnew.Rows(nrow).Cells(7).Value)
                        dgvnew.Rows(nrow).Cells(12).Value = chkOS
                    Else
                        GoTo loop2

                    End If

                Else

' loop2 is also reached from batches not ending in "OP": opening is 0 and closing comes from the
' period movements alone.
loop2:
                    dgvnew.Rows(nrow).Cells(11).Value = 0
                    ' Closing = pur - dbn - (sal - crn) - Trans + adj; e.g. 100 - 5 - (40 - 3) -
                    ' 10 + 2 = 50.
                    dgvnew.Rows(nrow).Cells(12).Value = dtfet.Rows(i).Item(1) - dtfet.Rows(i).Item(2) - (dtfet.Rows(i).Item(3) - dtfet.Rows(i).Item(4)) - dtfet.Rows(i).Item(5) + dtfet.Rows(i).Item(6)

                End If
                ' With no movement at all in the range, closing is set to opening, so an OP row
                ' carries its opening forward and any other row shows 0.
                If Val(dtfet.Rows(i).Item(1)) = 0 And Val(dtfet.Rows(i).Item(2)) = 0 And Val(dtfet.Rows(i).Item(3)) = 0 And Val(dtfet.Rows(i).Item(4)) = 0 And Val(dtfet.Rows(i).Item(5)) = 0 And Val(dtfet.Rows(i).Item(6)) = 0 Then
                    dgvnew.Rows(nrow).Cells(12).Value = dgvnew.Rows(nrow).Cells(11).Value
                End If

                ' Unit rate for the item, looked up with the same three descriptive fields plus
                ' the purchase sum.
                dgvnew.Rows(nrow).Cells(13).Value = fetchRate(dtitem.Rows(0).Item(0), dtitem.Rows(0).Item(1), dtitem.Rows(0).Item(2), dtfet.Rows(i).Item(1))

                ' Value = closing × rate, formatted to two decimals, e.g. 50 × 12.5 gives
                ' "625.00". Val reads the formatted text back when totals are summed.
                dgvnew.Rows(nrow).Cells(14).Value = Format(Val(dgvnew.Rows(nrow).Cells(12).Value) * Val(dgvnew.Rows(nrow).Cells(13).Value), "0.00")

                ' Footer totals accumulate the displayed cells; clrate ends as the total stock
                ' value shown in the label.
                stU += Val(dgvnew.Rows(nrow).Cells(5).Value)
                bnU += Val(dgvnew.Rows(nrow).Cells(6).Value)
                sal += Val(dgvnew.Rows(nrow).Cells(7).Value)
                creU += Val(dgvnew.Rows(nrow).Cells(8).Value)
                traU += Val(dgvnew.Rows(nrow).Cells(9).Value)
                adjU += Val(dgvnew.Rows(nrow).Cells(10).Value)
                OPU += Val(dgvnew.Rows(nrow).Cells(11).Value)
                clqty += Val(dgvnew.Rows(nrow).Cells(12).Value)
                clrate += Val(dgvnew.Rows(nrow).Cells(14).Value)
                nrow = nrow + 1

' loop1 is the landing point for rows rejected by the tax filter; nothing after it runs for that
' row.
loop1:
            Else

                rate = 0
                ' Here the key comes straight from the query row: company, item, subcategory and
                ' batch code.
                rate = fetchTaxper(dtfet.Rows(i).Item(0), dtfet.Rows(i).Item(1), dtfet.Rows(i).Item(2), dtfet.Rows(i).Item(3))
                If cmbtax.Text.Trim = "All" Then


                Else
                    ' A rate differing from the chosen tax value jumps to loop0 and the row is
                    ' skipped.
                    If rate <> cmbtax.Text.Trim Then
                        GoTo loop0

                    End If


                End If
                ' As in the other branch, nrow + 1 blank rows are appended and only row nrow is
                ' filled.
                dgvnew.Rows.Add(nrow + 1)
                dgvnew.Rows(nrow).Cells(0).Value = nrow + 1
                dgvnew.Rows(nrow).Cells(1).Value = dtfet.Rows(i).Item(0)
                dgvnew.Rows(nrow).Cells(2).Value = dtfet.Rows(i).Item(1)
                dgvnew.Rows(nrow).Cells(3).Value = dtfet.Rows(i).Item(2)
                dgvnew.Rows(nrow).Cells(4).Value = dtfet.Rows(i).Item(3)
                dgvnew.Rows(nrow).Cells(5).Value = dtfet.Rows(i).Item(4)
                dgvnew.Rows(nrow).Cells(6).Value = dtfet.Rows(i).Item(5)
                dgvnew.Rows(nrow).Cells(7).Value = dtfet.Rows(i).Item(6)
                dgvnew.Rows(nrow).Cells(8).Value = dtfet.Rows(i).Item(7)
                dgvnew.Rows(nrow).Cells(9).Value = dtfet.Rows(i).Item(8)
                dgvnew.Rows(nrow).Cells(10).Value = dtfet.Rows(i).Item(9)

                'fetch opening stock

                Dim chkOS As Double = 0
                Dim dtOS As New DataTable
                dtOS.Rows.Clear()
                ' Opening stock is looked up per batch. Its columns 10, 6, 7 and 8 feed the OP
                ' formula below, each one position later than in the item-code layout.
                dtOS = fetchOS(dtfet.Rows(i).Item(0), dtfet.Rows(i).Item(1), dtfet.Rows(i).Item(2), dtfet.Rows(i).Item(3))
                ' Batch codes ending in "OP" take opening stock from dtOS; other batches go to
                ' loop5 with opening 0.
                If Len(dgvnew.Rows(nrow).Cells(4).Value.ToString.Trim) > 2 Then
                    If Mid(dgvnew.Rows(nrow).Cells(4).Value.ToString.Trim, Len(dgvnew.Rows(nrow).Cells(4).Value.ToString.Trim) - 1, Len(dgvnew.Rows(nrow).Cells(4).Value.ToString.Trim)) = "OP" Then

                        dgvnew.Rows(nrow).Cells(11).Value = Val(dtOS.Rows(0).Item(10)) + (Val(dtOS.Rows(0).Item(6)) - Val(dtOS.Rows(0).Item(7))) + Val(dtOS.Rows(0).Item(8))
                        ' Same closing rule as the item-code branch: opening + pur + crn - (dbn +
                        ' Trans + sal), without adjustments.
                        chkOS = dgvnew.Rows(nrow).Cells(11).Value + dgvnew.Rows(nrow).Cells(5).Value + dgvnew.Rows(nrow).Cells(8).Value - (dgvnew.Rows(nrow).Cells(6).Value + dgvnew.Rows(nrow).Cells(9).Value + dgvnew.Rows(nrow).Cells(7).Value)
                        dgvnew.Rows(nrow).Cells(12).Value = chkOS
                    Else
                        GoTo loop5

                    End If

                Else

loop5:
                    dgvnew.Rows(nrow).Cells(11).Value = 0
                    ' Closing from movements alone, with the quantities at positions 4 to 9 of
                    ' this layout.
                    dgvnew.Rows(nrow).Cells(12).Value = dtfet.Rows(i).Item(4) - dtfet.Rows(i).Item(5) - (dtfet.Rows(i).Item(6) - dtfet.Rows(i).Item(7)) - dtfet.Rows(i).Item(8) + dtfet.Rows(i).Item(9)

                End If

                ' No movement in the range: closing equals opening.
                If Val(dtfet.Rows(i).Item(4)) = 0 And Val(dtfet.Rows(i).Item(5)) = 0 And Val(dtfet.Rows(i).Item(6)) = 0 And Val(dtfet.Rows(i).Item(7)) = 0 And Val(dtfet.Rows(i).Item(8)) = 0 And Val(dtfet.Rows(i).Item(9)) = 0 Then
                    dgvnew.Rows(nrow).Cells(12).Value = dgvnew.Rows(nrow).Cells(11).Value
                End If

                dgvnew.Rows(nrow).Cells(13).Value = fetchRate(dtfet.Rows(i).Item(0), dtfet.Rows(i).Item(1), dtfet.Rows(i).Item(2), dtfet.Rows(i).Item(3))

                'fetch tax percentage
                dgvnew.Rows(nrow).Cells("colTax").Value = fetchTaxper(dtfet.Rows(i).Item(0), dtfet.Rows(i).Item(1), dtfet.Rows(i).Item(2), dtfet.Rows(i).Item(3))

                ' Value = closing × rate, kept as two-decimal text.
                dgvnew.Rows(nrow).Cells(14).Value = Format(Val(dgvnew.Rows(nrow).Cells(12).Value) * Val(dgvnew.Rows(nrow).Cells(13).Value), "0.00")

                ' Tax amount = value × tax percentage / 100, e.g. 625.00 at 5 gives 31.25; summed
                ' into taxmat below.
                dgvnew.Rows(nrow).Cells("colTaxAmt").Value = Val(dgvnew.Rows(nrow).Cells(14).Value) * (Val(dgvnew.Rows(nrow).Cells("colTax").Value) / 100)
                stU += Val(dgvnew.Rows(nrow).Cells(5).Value)
                bnU += Val(dgvnew.Rows(nrow).Cells(6).Value)
                sal += Val(dgvnew.Rows(nrow).Cells(7).Value)
                creU += Val(dgvnew.Rows(nrow).Cells(8).Value)
                traU += Val(dgvnew.Rows(nrow).Cells(9).Value)
                adjU += Val(dgvnew.Rows(nrow).Cells(10).Value)
                OPU += Val(dgvnew.Rows(nrow).Cells(11).Value)
                clqty += Val(dgvnew.Rows(nrow).Cells(12).Value)
                clrate += Val(dgvnew.Rows(nrow).Cells(14).Value)
                taxmat += Val(dgvnew.Rows(nrow).Cells("colTaxAmt").Value)

                arraytp.Add(dgvnew.Rows(nrow).Cells("colTax").Value)
                If arraytp.Contains(dgvnew.Rows(nrow).Cells("colTax").Value) = False Then

                    countax = countax + (dgvnew.Rows(nrow).Cells("colTax").Value & ",")
                End If

                nrow = nrow + 1

loop0:
            End If

        Next

        ' Four more rows are added for the footer. Row nrow is left empty, lastind1 = nrow + 1
        ' takes the single rule, nrow + 2 the totals and nrow + 3 the double rule. With no data
        ' rows the grid then has exactly these four rows, indices 0 to 3.
        dgvnew.Rows.Add(4)
        Dim lastind1 As Integer = nrow + 1

        dgvnew.Rows(lastind1).Cells(5).Value = "_________"
        dgvnew.Rows(lastind1).Cells(6).Value = "_________"
        dgvnew.Rows(lastind1).Cells(7).Value = "_________"
        dgvnew.Rows(lastind1).Cells(8).Value = "_________"
        dgvnew.Rows(lastind1).Cells(9).Value = "_________"
        dgvnew.Rows(lastind1).Cells(10).Value = "_________"
        dgvnew.Rows(lastind1).Cells(11).Value = "_________"
        dgvnew.Rows(lastind1).Cells(12).Value = "_________"

        dgvnew.Rows(lastind1).Cells(14).Value = "_________"

        ' Totals row. Column 13 stays empty because rates are not summed.
        dgvnew.Rows(lastind1 + 1).Cells(4).Value = "Total ====>"
        dgvnew.Rows(lastind1 + 1).Cells(5).Value = stU
        dgvnew.Rows(lastind1 + 1).Cells(6).Value = bnU
        dgvnew.Rows(lastind1 + 1).Cells(7).Value = sal
        dgvnew.Rows(lastind1 + 1).Cells(8).Value = creU
        dgvnew.Rows(lastind1 + 1).Cells(9).Value = traU
        dgvnew.Rows(lastind1 + 1).Cells(10).Value = adjU
        dgvnew.Rows(lastind1 + 1).Cells(11).Value = OPU
        dgvnew.Rows(lastind1 + 1).Cells(12).Value = clqty
        dgvnew.Rows(lastind1 + 1).Cells(14).Value = clrate

        dgvnew.Rows(lastind1 + 2).Cells(5).Value = "========="
        dgvnew.Rows(lastind1 + 2).Cells(6).Value = "========="
        dgvnew.Rows(lastind1 + 2).Cells(7).Value = "========="
        dgvnew.Rows(lastind1 + 2).Cells(8).Value = "========="
        dgvnew.Rows(lastind1 + 2).Cells(9).Value = "========="
        dgvnew.Rows(lastind1 + 2).Cells(10).Value = "========="
        dgvnew.Rows(lastind1 + 2).Cells(11).Value = "========="
        dgvnew.Rows(lastind1 + 2).Cells(12).Value = "========="
        dgvnew.Rows(lastind1 + 2).Cells(14).Value = "========="
        ' The label shows clrate, the sum of cell 14 over every written row.
        lblVal.Text = "Stock Value : " & Format(clrate, "0.00")
        ' Walking from the bottom keeps the indices of rows not yet visited valid while rows are
        ' removed. Any row whose every cell Value is Nothing is dropped, including the unused rows
        ' appended by Rows.Add and the empty row at nrow.
        For z As Integer = dgvnew.Rows.Count - 1 To 0 Step -1
            Dim flag As Boolean = True
            For Each cell As DataGridViewCell In dgvnew.Rows(z).Cells
                If Not IsNothing(cell.Value) Then
                    flag = False
                    Exit For
                End If
            Next

            If flag Then
                dgvnew.Rows.RemoveAt(z)

            End If
        Next
        ' excel_header runs only when the user answers Yes, after the grid and totals are
        ' complete.
        If MsgBox("Do You Want to Print", vbYesNo) = vbYes Then
            excel_header()

        End If

    End Sub
End Class
