' Builds a per-item, per-batch stock movement report for a date range and shows it in the dgv
' grid. One SQL query sums the range's purchases, debit notes, sales, credit notes, 'T' transfers
' and 'S' adjustments for each item and batch. It also adds the undated positive stock held in
' STOCKREPORT. The click handler then pulls names, opening stock, rate and tax percent for each
' result row from helper lookups. It drops rows that fail the tax filter, fills the grid by row
' index, appends dash, total and equals rows, and finally removes every grid row whose cells were
' never set.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class StockOnDate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the grid from scratch on each click. The totals declared below start at zero on
    ''' every call because they are locals. They add up only the rows that pass the tax filter.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Dim spayd As Double
        Dim strtax As String
        Dim taxarray As ArrayList
        Dim OPval, totTax, PURCHASES, DBNRETURN, SALES, CRNRETURN, PERTRANSFER, PERTRANSFERIN, OStock, val3 As Double

        Dim dt As New DataTable
        Dim dt2 As New DataTable
        Dim dp As Double
        Dim i As Integer
        Dim da As SqlDataAdapter
        taxarray = New ArrayList()

        ' This handler fills only dgv, so dgvnew is hidden to leave a single visible result grid.
        dgv.Visible = True
        dgvnew.Visible = False

        Dim tquery As String
        ' The report runs unfiltered only when all four filter boxes are blank. Any text in any of
        ' them selects the second, filtered query.
        If txtCompany.Text.Trim = "" And txtItem.Text.Trim = "" And txtSubcat.Text.Trim = "" And txtBatch.Text.Trim = "" Then
            ' The inner set tt unions six movement sources. Each is limited to status 0 and
            ' grouped by item and batch, keeping only groups with a positive sum. STOCKREPORT is
            ' unioned outside the date filter, and its batchcode lands in the bcode column. The
            ' outer GROUP BY merges all of these into one row per item and batch: 0 item, 1 batch,
            ' 2 pur, 3 dbn, 4 sal, 5 crn, 6 Trans, 7 adj, 8 cur_stock.
            tquery = "SELECT itemcode, bcode, sum(pur), sum(dbn), sum(sal), sum(crn), sum(Trans), sum(adj), sum(cur_stock) " & _
 " FROM (SELECT itemcode, bcode, pur, dbn, sal, crn, Trans, adj, cur_stock " & _
 " FROM (SELECT clientid as itemcode, bcode, SUM(Quantity) AS pur, 0 AS dbn, 0 AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock FROM PURCHASEDETAILS WHERE (status = 0) AND (DOP BETWEEN @sdate AND @edate) GROUP BY clientid, bcode HAVING (SUM(Quantity) > 0) " & _
 "UNION ALL SELECT clientid as itemcode, bcode, 0 AS pur, SUM(Quantity) AS dbn, 0 AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock FROM debitnote_details WHERE (status = 0) AND (purchaseno IN (SELECT purchaseno FROM debitnote_header WHERE DOP BETWEEN @sdate AND @edate)) GROUP BY clientid, bcode HAVING (SUM(Quantity) > 0) " & _
 "UNION ALL  SELECT itemcode, bcode, 0 AS pur, 0 AS dbn, SUM(Qty) AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock FROM SALESDETAILS  WHERE (status = 0) AND (SOP BETWEEN @sdate AND @edate) GROUP BY itemcode, bcode HAVING (SUM(Qty) > 0) " & _
 "UNION ALL SELECT itemcode, bcode, 0 AS pur, 0 AS dbn, 0 AS sal, SUM(Qty) AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock FROM creditnote_details WHERE (status = 0) AND (SOP BETWEEN @sdate AND @edate)  GROUP BY itemcode, bcode HAVING (SUM(Qty) > 0) " & _
 "UNION ALL SELECT itemcode, bcode, 0 AS pur, 0 AS dbn, 0 AS sal, 0 AS crn, SUM(qty) AS Trans, 0 AS adj, 0 AS cur_stock FROM STOCKTRANSFERDETAILS WHERE (status = 0) AND (tdate BETWEEN @sdate AND @edate) AND (SUBSTRING(id, 1, 1) = 'T') GROUP BY itemcode, bcode HAVING (SUM(qty) > 0) " & _
 "UNION ALL SELECT  itemcode, bcode, 0 AS pur, 0 AS dbn, 0 AS sal, 0 AS crn, 0 AS Trans, SUM(qty) AS adj, 0 AS cur_stock FROM STOCKTRANSFERDETAILS AS STOCKTRANSFERDETAILS_1 WHERE (status = 0) AND (tdate BETWEEN @sdate AND @edate) AND (SUBSTRING(id, 1, 1) = 'S')  GROUP BY itemcode, bcode HAVING  (SUM(qty) > 0)) AS tt " & _
 "UNION ALL SELECT itemcode, batchcode, 0 AS pur, 0 AS dbn, 0 AS sal, 0 AS crn, 0 AS trans, 0 AS adj, SUM(qty) AS cur_stock FROM STOCKREPORT WHERE  (status = 0) GROUP BY itemcode, batchcode HAVING (SUM(qty) > 0)) as t1 " & _
 "GROUP BY itemcode, bcode"
        Else
            ' Same union and columns as the unfiltered query. A row survives only if a live
            ' STOCKREPORT line for the same item and batch matches the company, item and
            ' subcategory prefixes, and its batch matches the batch prefix.
            tquery = "select itemcode, bcode, sum(pur), sum(dbn), sum(sal), sum(crn), sum(Trans), sum(adj), sum(cur_stock) " & _
 " FROM (SELECT itemcode, bcode, pur, dbn, sal, crn, Trans, adj, cur_stock " & _
 " FROM (SELECT clientid as itemcode, bcode, SUM(Quantity) AS pur, 0 AS dbn, 0 AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock FROM PURCHASEDETAILS WHERE (status = 0) AND (DOP BETWEEN @sdate AND @edate) GROUP BY clientid, bcode HAVING (SUM(Quantity) > 0) " & _
 "UNION ALL SELECT clientid as itemcode, bcode, 0 AS pur, SUM(Quantity) AS dbn, 0 AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock FROM debitnote_details WHERE (status = 0) AND (purchaseno IN (SELECT purchaseno FROM debitnote_header WHERE DOP BETWEEN @sdate AND @edate)) GROUP BY clientid, bcode HAVING (SUM(Quantity) > 0) " & _
 "UNION ALL  SELECT  Itemcode, bcode, 0 AS pur, 0 AS dbn, SUM(Qty) AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock FROM SALESDETAILS  WHERE (status = 0) AND (SOP BETWEEN @sdate AND @edate) GROUP BY  Itemcode, bcode HAVING (SUM(Qty) > 0) " & _
 "UNION ALL SELECT  Itemcode, bcode, 0 AS pur, 0 AS dbn, 0 AS sal, SUM(Qty) AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock FROM creditnote_details WHERE (status = 0) AND (SOP BETWEEN @sdate AND @edate)  GROUP BY  Itemcode, bcode HAVING (SUM(Qty) > 0) " & _
 "UNION ALL SELECT itemcode, bcode, 0 AS pur, 0 AS dbn, 0 AS sal, 0 AS crn, SUM(qty) AS Trans, 0 AS adj, 0 AS cur_stock FROM STOCKTRANSFERDETAILS WHERE (status = 0) AND (tdate BETWEEN @sdate AND @edate) AND (SUBSTRING(id, 1, 1) = 'T') GROUP BY  itemcode, bcode HAVING (SUM(qty) > 0) " & _
 "UNION ALL SELECT   itemcode, bcode, 0 AS pur, 0 AS dbn, 0 AS sal, 0 AS crn, 0 AS Trans, SUM(qty) AS adj, 0 AS cur_stock FROM STOCKTRANSFERDETAILS AS STOCKTRANSFERDETAILS_1 WHERE (status = 0) AND (tdate BETWEEN @sdate AND @edate) AND (SUBSTRING(id, 1, 1) = 'S')  GROUP BY  itemcode, bcode HAVING  (SUM(qty) > 0)) AS tt " & _
 "UNION ALL SELECT  Itemcode, batchcode, 0 AS pur, 0 AS dbn, 0 AS sal, 0 AS crn, 0 AS trans, 0 AS adj, SUM(qty) AS cur_stock FROM STOCKREPORT AS s1 WHERE  (status = 0) GROUP BY  Itemcode, batchcode HAVING (SUM(qty) > 0)) as t1 " & _
 "WHERE EXISTS (SELECT * FROM STOCKREPORT AS s1 WHERE s1.status = 0 and s1.Itemcode = t1.itemcode and s1.batchcode = t1.bcode and (s1.company LIKE @company) and s1.item like @item and s1.subcategory like @subcategory) and t1.bcode like @bcode" & _
 " GROUP BY  itemcode, bcode"
        End If

        da = New SqlDataAdapter(tquery, con.dupcon())
        ' A trailing % turns each box into a prefix match, so an empty box becomes just % and
        ' matches any non-null value. All six parameters are added for both query texts, though
        ' the unfiltered one reads only the two dates.
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = txtCompany.Text.Trim + "%"
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = txtItem.Text.Trim + "%"
        da.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = txtSubcat.Text.Trim + "%"
        da.SelectCommand.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = txtBatch.Text.Trim + "%"

        ' The short date string is converted back to a DateTime, so the pickers' time of day is
        ' dropped and both bounds fall at midnight.
        da.SelectCommand.Parameters.Add("@Sdate", SqlDbType.DateTime).Value = Dtpfrom.Value.ToShortDateString()
        da.SelectCommand.Parameters.Add("@Edate", SqlDbType.DateTime).Value = dtpTo.Value.ToShortDateString()
        da.Fill(dt)


        ' Clears rows left from the previous click before index-based writing starts at row 0.
        dgv.Rows.Clear()

        lblVal.Text = "Stock Value : 0.00"
        dp = 0
        ' i counts the rows actually kept and is also the grid index they are written to. It
        ' differs from rowIndex once the tax filter skips a row.
        i = 0
        For rowIndex As Integer = 0 To dt.Rows.Count - 1

            ' Both branches do the same work for each row. The filter boxes only decide which
            ' query text produced dt.
            If txtCompany.Text.Trim = "" And txtItem.Text.Trim = "" And txtSubcat.Text.Trim = "" And txtBatch.Text.Trim = "" Then

                ' Only the first row of the lookup is read, for grid columns 1 to 3. An empty
                ' result would throw at Rows(0).
                dt2 = fetchcom_item_sub(dt.Rows(rowIndex).Item(0), dt.Rows(rowIndex).Item(1))

                spayd = 0
                spayd = fetchTaxper1(dt.Rows(rowIndex).Item(0), dt.Rows(rowIndex).Item(1)) ' item, bcode

                ' With "All" every row is kept. Otherwise the combo text must parse as a number or
                ' CDbl throws, and rows with a different tax percent jump past the increment of i.
                If cmbtax.Text.Trim = "All" Then

                ElseIf spayd <> CDbl(cmbtax.Text.Trim) Then
                    GoTo LineTax
                End If
                ' Passing an Integer picks the Rows.Add(count) overload, so i + 1 empty rows are
                ' appended and only row i is filled. For example, three kept rows add 1 + 2 + 3 =
                ' 6 rows. The surplus empty rows are removed by the sweep at the end.
                dgv.Rows.Add(i + 1)
                dgv.Rows(i).Cells(0).Value = i + 1 '3
                dgv.Rows(i).Cells(1).Value = dt2.Rows(0).Item(0) '4  comp
                dgv.Rows(i).Cells(2).Value = dt2.Rows(0).Item(1) '5
                dgv.Rows(i).Cells(3).Value = dt2.Rows(0).Item(2) '6
                ' Cells 5 to 10 take the query columns 2 to 7 in order. Column 8 (cur_stock) is
                ' never copied into the grid.
                dgv.Rows(i).Cells(4).Value = dt.Rows(rowIndex).Item(1) '6  batch
                dgv.Rows(i).Cells(5).Value = dt.Rows(rowIndex).Item(2) '7
                dgv.Rows(i).Cells(6).Value = dt.Rows(rowIndex).Item(3) '8
                dgv.Rows(i).Cells(7).Value = dt.Rows(rowIndex).Item(4) '9
                dgv.Rows(i).Cells(8).Value = dt.Rows(rowIndex).Item(5) '10
                dgv.Rows(i).Cells(9).Value = dt.Rows(rowIndex).Item(6) '11
                dgv.Rows(i).Cells(10).Value = dt.Rows(rowIndex).Item(7) '12
                Dim os As Double = 0
                Dim dtos As DataTable = New DataTable()
                dtos.Rows.Clear()
                ' Called for every kept row, but its result is read only when the batch ends in
                ' OP.
                dtos = fetchOS(dt2.Rows(0).Item(0), dt.Rows(rowIndex).Item(0), dt2.Rows(0).Item(2), dt.Rows(rowIndex).Item(1))
                If Len(dgv.Rows(i).Cells(4).Value.ToString().Trim()) > 2 Then
                    ' Mid from position Len - 1 to the end yields the last two characters. For
                    ' example, "B12OP" has length 5, and Mid(s, 4, 5) gives "OP". A batch of two
                    ' characters or fewer skips this test and goes straight to LineZ.
                    If Mid(dgv.Rows(i).Cells(4).Value.ToString().Trim(), Len(dgv.Rows(i).Cells(4).Value.ToString().Trim()) - 1, Len(dgv.Rows(i).Cells(4).Value.ToString().Trim())) = "OP" Then
                        ' Opening stock is built from the first fetchOS row as column 8 + (4 - 5)
                        ' + 6 - 7. If fetchOS returns no row, this throws.
                        dgv.Rows(i).Cells(11).Value = Val(dtos.Rows(0).Item(8)) + (Val(dtos.Rows(0).Item(4)) - Val(dtos.Rows(0).Item(5))) + Val(dtos.Rows(0).Item(6)) - Val(dtos.Rows(0).Item(7))
                        ' Closing = opening + pur + crn + adj - (dbn + Trans + sal), as on the other
                        ' path. E.g. 20 + 10 + 1 + 3 - (2 + 1 + 5) = 26.
                        os = dgv.Rows(i).Cells(11).Value + dgv.Rows(i).Cells(5).Value + dgv.Rows(i).Cells(8).Value + dgv.Rows(i).Cells(10).Value - (dgv.Rows(i).Cells(6).Value + dgv.Rows(i).Cells(9).Value + dgv.Rows(i).Cells(7).Value)
                        dgv.Rows(i).Cells(12).Value = os
                    Else
                        GoTo LineZ
                    End If
                    ' Skips LineZ so the opening and closing just computed are not overwritten
                    ' with the zero-opening values.
                    GoTo LineZ1
                End If
LineZ:
                ' Batches without the OP suffix get no opening stock.
                dgv.Rows(i).Cells(11).Value = 0
                ' Closing = pur - dbn - (sal - crn) - Trans + adj, the same balance as the OP path
                ' with the opening at zero. For example, 10 - 2 - (5 - 1) - 1 + 3 = 6.
                dgv.Rows(i).Cells(12).Value = dt.Rows(rowIndex).Item(2) - dt.Rows(rowIndex).Item(3) - (dt.Rows(rowIndex).Item(4) - dt.Rows(rowIndex).Item(5)) - dt.Rows(rowIndex).Item(6) + dt.Rows(rowIndex).Item(7)
LineZ1:
                ' A row with no movement in the range comes only from STOCKREPORT. Its closing is
                ' set equal to the opening, which is 0 for a non-OP batch.
                If Val(dt.Rows(rowIndex).Item(2)) = 0 And Val(dt.Rows(rowIndex).Item(3)) = 0 And
                     Val(dt.Rows(rowIndex).Item(4)) = 0 And Val(dt.Rows(rowIndex).Item(5)) = 0 And
                      Val(dt.Rows(rowIndex).Item(6)) = 0 And Val(dt.Rows(rowIndex).Item(7)) = 0 Then
                    dgv.Rows(i).Cells(12).Value = dgv.Rows(i).Cells(11).Value
                End If
                ' The rate is looked up with the same company, item, third lookup column and batch
                ' as fetchOS.
                dgv.Rows(i).Cells(13).Value = fetchRate1(dt2.Rows(0).Item(0), dt.Rows(rowIndex).Item(0), dt2.Rows(0).Item(2), dt.Rows(rowIndex).Item(1))
                ' Same call and arguments as the spayd filter value above, so the tax shown
                ' matches the value the row was filtered on.
                dgv.Rows(i).Cells("colTax").Value = fetchTaxper1(dt.Rows(rowIndex).Item(0), dt.Rows(rowIndex).Item(1)) ' item, bcode

                ' Value = closing × rate, stored as a "0.00" string. For example, 6 × 12.5 gives
                ' "75.00".
                dgv.Rows(i).Cells(14).Value = Format(Val(dgv.Rows(i).Cells(12).Value) * Val(dgv.Rows(i).Cells(13).Value), "0.00")
                ' Tax amount = value × percent / 100. For example, 75.00 at 5 gives 3.75.
                dgv.Rows(i).Cells("colTaxAmt").Value = Val(dgv.Rows(i).Cells(14).Value) * (Val(dgv.Rows(i).Cells("colTax").Value) / 100)

                ' Each total adds up one grid column through Val, so text or empty cells count as
                ' 0. Cell 14 is parsed back from its formatted string.
                OPval += Val(dgv.Rows(i).Cells(5).Value)
                PURCHASES += Val(dgv.Rows(i).Cells(6).Value)
                DBNRETURN += Val(dgv.Rows(i).Cells(7).Value)
                SALES += Val(dgv.Rows(i).Cells(8).Value)
                CRNRETURN += Val(dgv.Rows(i).Cells(9).Value)
                PERTRANSFER += Val(dgv.Rows(i).Cells(10).Value)
                PERTRANSFERIN += Val(dgv.Rows(i).Cells(11).Value)
                OStock += Val(dgv.Rows(i).Cells(12).Value)
                val3 += Val(dgv.Rows(i).Cells(14).Value)
                totTax += Val(dgv.Rows(i).Cells("colTaxAmt").Value)
                taxarray.Add(dgv.Rows(i).Cells("colTax").Value)
                If Not taxarray.Contains(dgv.Rows(i).Cells("colTax").Value) Then
                    strtax += dgv.Rows(i).Cells("colTax").Value & ","
                End If
                ' Advanced only for kept rows, so the serial numbers in cell 0 run without gaps.
                i = i + 1
' Jump target for rows dropped by the tax filter. It sits past the increment of i.
LineTax:
            Else

                ' This branch reads the result with the same layout as the first: the batch
                ' comes from column 1 and the movements from columns 2 to 7.
                dt2 = fetchcom_item_sub(dt.Rows(rowIndex).Item(0), dt.Rows(rowIndex).Item(1))
                ' Reset before the lookup, as in the first branch.
                spayd = 0
                spayd = fetchTaxper1(dt.Rows(rowIndex).Item(0), dt.Rows(rowIndex).Item(1))

                If cmbtax.Text.Trim = "All" Then

                ElseIf spayd <> CDbl(cmbtax.Text.Trim) Then
                    ' Dropped rows land on LineNotax without incrementing i, exactly like LineTax.
                    GoTo LineNotax
                End If

                ' The same count overload as in the first branch, adding i + 1 empty rows each
                ' time.
                dgv.Rows.Add(i + 1)
                dgv.Rows(i).Cells(0).Value = i + 1 '3
                dgv.Rows(i).Cells(1).Value = dt2.Rows(0).Item(0) '4  comp
                dgv.Rows(i).Cells(2).Value = dt2.Rows(0).Item(1) '5
                dgv.Rows(i).Cells(3).Value = dt2.Rows(0).Item(2) '6
                dgv.Rows(i).Cells(4).Value = dt.Rows(rowIndex).Item(1) '6  batch
                dgv.Rows(i).Cells(5).Value = dt.Rows(rowIndex).Item(2) '7
                dgv.Rows(i).Cells(6).Value = dt.Rows(rowIndex).Item(3) '8
                dgv.Rows(i).Cells(7).Value = dt.Rows(rowIndex).Item(4) '9
                dgv.Rows(i).Cells(8).Value = dt.Rows(rowIndex).Item(5) '10
                dgv.Rows(i).Cells(9).Value = dt.Rows(rowIndex).Item(6) '11
                dgv.Rows(i).Cells(10).Value = dt.Rows(rowIndex).Item(7) '12
                Dim os As Double = 0
                Dim dtos As DataTable = New DataTable()
                dtos.Rows.Clear()
                ' The same arguments are passed here as in the first branch.
                dtos = fetchOS(dt2.Rows(0).Item(0), dt.Rows(rowIndex).Item(0), dt2.Rows(0).Item(2), dt.Rows(rowIndex).Item(1))
                ' The same OP-suffix test as in the first branch, with the same example.
                If Len(dgv.Rows(i).Cells(4).Value.ToString().Trim()) > 2 Then
                    If Mid(dgv.Rows(i).Cells(4).Value.ToString().Trim(), Len(dgv.Rows(i).Cells(4).Value.ToString().Trim()) - 1, Len(dgv.Rows(i).Cells(4).Value.ToString().Trim())) = "OP" Then
                        dgv.Rows(i).Cells(11).Value = Val(dtos.Rows(0).Item(8)) + (Val(dtos.Rows(0).Item(4)) - Val(dtos.Rows(0).Item(5))) + Val(dtos.Rows(0).Item(6)) - Val(dtos.Rows(0).Item(7))
                        os = dgv.Rows(i).Cells(11).Value + dgv.Rows(i).Cells(5).Value + dgv.Rows(i).Cells(8).Value + dgv.Rows(i).Cells(10).Value - (dgv.Rows(i).Cells(6).Value + dgv.Rows(i).Cells(9).Value + dgv.Rows(i).Cells(7).Value)
                        dgv.Rows(i).Cells(12).Value = os
                    Else
                        GoTo LineNotOS
                    End If
                    ' Keeps the OP-derived opening and closing by skipping LineNotOS.
                    GoTo LineOS
                End If
LineNotOS:
                dgv.Rows(i).Cells(11).Value = 0
                ' The zero-opening balance, as at LineZ.
                dgv.Rows(i).Cells(12).Value = dt.Rows(rowIndex).Item(2) - dt.Rows(rowIndex).Item(3) - (dt.Rows(rowIndex).Item(4) - dt.Rows(rowIndex).Item(5)) - dt.Rows(rowIndex).Item(6) + dt.Rows(rowIndex).Item(7)
LineOS:
                ' Rows that show no movement carry their opening stock through as the closing.
                If Val(dt.Rows(rowIndex).Item(2)) = 0 And Val(dt.Rows(rowIndex).Item(3)) = 0 And
                     Val(dt.Rows(rowIndex).Item(4)) = 0 And Val(dt.Rows(rowIndex).Item(5)) = 0 And
                      Val(dt.Rows(rowIndex).Item(6)) = 0 And Val(dt.Rows(rowIndex).Item(7)) = 0 Then
                    dgv.Rows(i).Cells(12).Value = dgv.Rows(i).Cells(11).Value
                End If
                dgv.Rows(i).Cells(13).Value = fetchRate1(dt2.Rows(0).Item(0), dt.Rows(rowIndex).Item(0), dt2.Rows(0).Item(2), dt.Rows(rowIndex).Item(1))
                dgv.Rows(i).Cells("colTax").Value = fetchTaxper1(dt.Rows(rowIndex).Item(0), dt.Rows(rowIndex).Item(1))

                ' Closing times rate, formatted to two decimals as text.
                dgv.Rows(i).Cells(14).Value = Format(Val(dgv.Rows(i).Cells(12).Value) * Val(dgv.Rows(i).Cells(13).Value), "0.00")
                dgv.Rows(i).Cells("colTaxAmt").Value = Val(dgv.Rows(i).Cells(14).Value) * (Val(dgv.Rows(i).Cells("colTax").Value) / 100)

                OPval += Val(dgv.Rows(i).Cells(5).Value)
                PURCHASES += Val(dgv.Rows(i).Cells(6).Value)
                DBNRETURN += Val(dgv.Rows(i).Cells(7).Value)
                SALES += Val(dgv.Rows(i).Cells(8).Value)
                CRNRETURN += Val(dgv.Rows(i).Cells(9).Value)
                PERTRANSFER += Val(dgv.Rows(i).Cells(10).Value)
                PERTRANSFERIN += Val(dgv.Rows(i).Cells(11).Value)
                OStock += Val(dgv.Rows(i).Cells(12).Value)
                val3 += Val(dgv.Rows(i).Cells(14).Value)
                totTax += Val(dgv.Rows(i).Cells("colTaxAmt").Value)
                taxarray.Add(dgv.Rows(i).Cells("colTax").Value)
                If Not taxarray.Contains(dgv.Rows(i).Cells("colTax").Value) Then
                    strtax += dgv.Rows(i).Cells("colTax").Value & ","
                End If
                ' Counts only the rows that were written.
                i = i + 1
LineNotax:
            End If
        Next

        ' Adds four empty rows for the footer. Together with the earlier count-based adds, there
        ' are always enough rows for indexes i + 1 to i + 3. When nothing is kept, i is 0 and
        ' these four rows are the whole grid.
        dgv.Rows.Add(4)

        ' Footer rows start at i + 1, leaving row i with no values set. The final sweep removes
        ' it, so the dashes follow the data directly.
        Dim sno = i + 1

        ' Cell 13 is skipped, so the rate column gets no underline, no total and no equals sign.
        dgv.Rows(sno).Cells(5).Value = "_________"
        dgv.Rows(sno).Cells(6).Value = "_________"
        dgv.Rows(sno).Cells(7).Value = "_________"
        dgv.Rows(sno).Cells(8).Value = "_________"
        dgv.Rows(sno).Cells(9).Value = "_________"
        dgv.Rows(sno).Cells(10).Value = "_________"
        dgv.Rows(sno).Cells(11).Value = "_________"
        dgv.Rows(sno).Cells(12).Value = "_________"
        dgv.Rows(sno).Cells(14).Value = "_________"
        dgv.Rows(sno).Cells("colTaxAmt").Value = "_________"

        ' Each total lands under the column it was added up from, with the label in the batch
        ' column.
        dgv.Rows(sno + 1).Cells(4).Value = "Total ====>"
        dgv.Rows(sno + 1).Cells(5).Value = OPval
        dgv.Rows(sno + 1).Cells(6).Value = PURCHASES
        dgv.Rows(sno + 1).Cells(7).Value = DBNRETURN
        dgv.Rows(sno + 1).Cells(8).Value = SALES
        dgv.Rows(sno + 1).Cells(9).Value = CRNRETURN
        dgv.Rows(sno + 1).Cells(10).Value = PERTRANSFER
        dgv.Rows(sno + 1).Cells(11).Value = PERTRANSFERIN
        dgv.Rows(sno + 1).Cells(12).Value = OStock
        dgv.Rows(sno + 1).Cells(14).Value = val3
        dgv.Rows(sno + 1).Cells("colTaxAmt").Value = totTax

        dgv.Rows(sno + 2).Cells(5).Value = "========="
        dgv.Rows(sno + 2).Cells(6).Value = "========="
        dgv.Rows(sno + 2).Cells(7).Value = "========="
        dgv.Rows(sno + 2).Cells(8).Value = "========="
        dgv.Rows(sno + 2).Cells(9).Value = "========="
        dgv.Rows(sno + 2).Cells(10).Value = "========="
        dgv.Rows(sno + 2).Cells(11).Value = "========="
        dgv.Rows(sno + 2).Cells(12).Value = "========="
        dgv.Rows(sno + 2).Cells(14).Value = "========="
        dgv.Rows(sno + 2).Cells("colTaxAmt").Value = "========="
        ' The label repeats the value total, formatted to two decimals.
        lblVal.Text = "Stock Value : " + Format(val3, "0.00")

        ' Walks backwards so that RemoveAt does not shift rows still to be checked. A row is
        ' removed only when every cell is Nothing. That covers the surplus rows from Rows.Add(i +
        ' 1) and the unused row i.
        For k As Integer = dgv.Rows.Count - 1 To 0 Step -1
            Dim rowIsEmpty As Boolean = True

            For Each cell As DataGridViewCell In dgv.Rows(k).Cells
                If Not IsNothing(cell.Value) Then
                    rowIsEmpty = False
                    Exit For
                End If
            Next

            If rowIsEmpty Then
                dgv.Rows.RemoveAt(k)
            End If

        Next
    End Sub


End Class
