' Fills the purchase report grid with one row per purchase line in the chosen date range, with
' quantities and amounts reduced by any matching debit note. LoadPurchase builds its query from
' the filter combos and loads every row at once. For each row it runs a debit-note query and calls
' fetchhsn, then writes the cells and adds their values to running totals. Purchase-level cells
' are filled only on the first line of each purchase, so the totals count them once. A blank row
' and a totals row close the grid. fetchhsn and fetchhsn1 use the shared dupcon connection and
' leave it closed after each lookup.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

Partial Public Class gstUtemwiseRep
    Inherits System.Windows.Forms.Form

    Private Sub LoadPurchase()


        ' Running sums, each of one grid column over all result rows; they start at 0 and are
        ' written to the totals row after the loop.
        Dim taxablevalue, igstamt, cgstamt, sgstamt, toteccamt, totfreightamt,
                      totitemtax, tothieccess, totsstamt, totitemtot, totdisc, totnetvalue As Double

        Dim inv_state As String
        Try
            ' The flag picks one of two query shapes here, and in the loop it also picks the
            ' debit-note query and whether colpunit is filled.
            Dim aftertax As Boolean = fetchaftertax()
            Dim cmd, condstr, grpstr As String
            ' After-tax shape: taxable is net of the line discount, so up 50, qty 4 and discount
            ' 20 give 180, against 200 in the other shape. The join on ITEMMASTER supplies PUNIT
            ' and drops lines without an active item row. The loop reads columns by position, so
            ' both SELECT lists keep the same first 35 columns, with punit appended as the last
            ' column.
            If aftertax = True Then
                cmd = UCase("SELECT d.DOP AS date, d.PurchaseNo, h.InvoiceNo, d.ventor, h.Place, h.tin, d.category, d.company, d.item, d.subcategory, d.bcode, d.Quantity AS qty, d.up AS unitprice, ((d.up * (d.Quantity))-discountamt) AS taxable, d.tax AS taxper, d.taxamt AS taxamt, d.DISCOUNTAMT   AS itemdiscount,d.dutytaxper, d.netdutytax AS dutytax, h.fright AS freight, h.discount AS tot_disc, h.ed_cessper,h.ed_cess AS ed_cess, h.hed_cessper, h.hed_cess  AS hed_cess, h.taxamt AS tot_tax, h.roundoff AS Expr1, (h.netvalue + h.fright + h.ed_cess + h.hed_cess + h.taxamt - h.discount) AS netvalue,CGSTper,CGSTamt,SGSTper,SGSTamt,h.cu_state,h.cu_gst,CAST(SUBSTRING(d.PurchaseNo, 2, LEN(d.PurchaseNo)) AS int) as ord,i.PUNIT as punit FROM PURCHASEDETAILS AS d INNER JOIN PURCHASEMASTER AS h ON h.PurchaseNo = d.PurchaseNo INNER JOIN ITEMMASTER AS i ON i.ItemCode = d.clientid WHERE (d.status = 0) AND (h.status = 0) AND (d.DOP BETWEEN @sdate AND @edate) and i.status=0 ")
            Else
                ' UCase turns the whole text upper-case, aliases included, so DataTable column
                ' names are upper-case. The name lookups "taxamt" and "punit" still resolve
                ' because DataTable column lookup falls back to case-insensitive matching. In ord,
                ' "P0107" becomes 107, so P99 sorts before P100. A purchase number whose tail
                ' isn't numeric makes the cast fail, and the load ends in the Catch.
                cmd = UCase("SELECT d.DOP AS date, d.PurchaseNo, h.InvoiceNo, d.ventor, h.Place, h.tin, d.category, d.company, d.item, d." +
                    "subcategory, d.bcode, d.Quantity AS qty, d.up AS unitprice, d.up * (d.Quantity)" +
                    " AS taxable, d.tax AS taxper, d.taxamt AS taxamt, d.DISCOUNTAMT  AS itemdiscount" +
                    ",d.dutytaxper, d.netdutytax AS dutytax, h.fright AS freight, h.discount AS tot_" +
                    "disc, h.ed_cessper,h.ed_cess AS ed_cess, " +
                      "h.hed_cessper, h.hed_cess  AS hed_cess,h.taxamt AS tot_tax, h.roundoff AS Expr1, " +
                    "(h.netvalue + h.fright + h.ed_cess + h.hed_cess + h.taxamt - h.discount) AS netv" +
                    "alue,CGSTper,CGSTamt,SGSTper,SGSTamt,h.cu_state,h.cu_gst,CAST(SUBSTRING(d.PurchaseNo, 2, LEN(d.PurchaseNo)) AS int) as ord FROM PURCHASEDETAILS AS d INNER JOIN P" +
                    "URCHASEMASTER AS h ON h.PurchaseNo = d.PurchaseNo WHERE (d.status = 0) AND (h.sta" +
                    "tus = 0) AND (d.DOP BETWEEN @sdate AND @edate)")

            End If
            condstr = ""
            grpstr = " order by  ord "
            ' SelectedIndex 0 in each combo adds no condition. The tax rate goes into the text
            ' through Val, which stops at the first non-numeric character, so "18%" gives 18.
            If cmbTax.SelectedIndex > 0 Then
                condstr = " and d.tax=" & Val(cmbTax.Text)
            End If
            If cmbDist.SelectedIndex > 0 Then
                condstr &= " and d.ventor=@ventor"
            End If
            If cmbCat.SelectedIndex > 0 Then
                condstr &= " and d.category=@category"
            End If
            If cmbCompany.SelectedIndex > 0 Then
                condstr &= " and d.company=@company"
            End If
            If cmbItem.SelectedIndex > 0 Then
                condstr &= " and d.item=@item"
            End If
            If cmbSubcat.SelectedIndex > 0 Then
                condstr &= " and d.subcategory=@subcategory"
            End If
            ' B2B and B2C are told apart by whether the header carries a customer GST number. Any
            ' other text adds no condition.
            If cmbinvty.Text = "B2B" Then
                condstr &= " and (cu_gst IS NOT null and cu_gst<>'') "
            ElseIf cmbinvty.Text = "B2C" Then
                condstr &= " and (cu_gst IS null or cu_gst='') "
            End If
            ' Intra State pins and locks the state combo to the company state. Inter State unlocks
            ' it so one other state can be picked. Anything else locks it on its first entry.
            If cmbTin.Text = "Intra State" Then
                cmbstate.Enabled = False
                condstr &= " and h.cu_state=@com_state"
                cmbstate.Text = state.ToUpper
            ElseIf cmbTin.Text = "Inter State" Then
                condstr &= " and h.cu_state<>@com_state"
                cmbstate.Enabled = True
            Else
                cmbstate.Enabled = False
                cmbstate.SelectedIndex = 0
            End If
            ' Reads the combo after the branch above has set it, so the pinned Intra State value
            ' also passes through this filter.
            If cmbstate.Text <> "All" Then
                condstr &= " and h.cu_state=@cu_state"
            End If

            ' Filters are appended after UCase, so they keep their case, and the ORDER BY must
            ' stay last.
            cmd &= condstr & grpstr
            Dim dt As New DataTable
            Dim da As New SqlClient.SqlDataAdapter(cmd, dupcon)
            ' Every parameter is added whatever filters are on; the text uses only the ones its
            ' conditions name. ToShortDateString drops the time of day from both ends of the
            ' range.
            da.SelectCommand.Parameters.Add("@Sdate", SqlDbType.DateTime).Value = dtfrom.Value.ToShortDateString
            da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtTo.Value.ToShortDateString
            da.SelectCommand.Parameters.Add("@com_state", SqlDbType.VarChar, 200).Value = state
            da.SelectCommand.Parameters.Add("@cu_state", SqlDbType.VarChar, 200).Value = cmbstate.Text
            da.SelectCommand.Parameters.Add("@ventor", SqlDbType.VarChar, 500).Value = cmbDist.Text.Trim
            da.SelectCommand.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = cmbCat.Text.Trim
            da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cmbCompany.Text.Trim
            da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cmbItem.Text.Trim
            da.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = cmbSubcat.Text.Trim
            da.Fill(dt)
            ' Grid row i is meant to line up with result row i. The grid is emptied here and one
            ' grid row is added per result row, each at the new-row placeholder's index.
            dgv.AllowUserToAddRows = True
            dgv.Rows.Clear()

            ' Purchase number and date of the previous row, used to print repeating values only on
            ' the first row of a run.
            Dim ponov As String = "", navi As String = ""
            Dim dtnew As New DataTable, itax As String

            For i As Integer = 0 To dt.Rows.Count - 1
                ' dtnew is reused, so its rows are cleared each pass. Without this, Rows(0) could
                ' still hold an earlier line's debit note.
                dtnew.Rows.Clear()
                ' With the grid holding no other rows, this leaves i unchanged, because each
                ' Rows.Add below moves the placeholder down by one.
                i = dgv.NewRowIndex
                ' When cu_state is null, inv_state is Nothing, which takes the CGST/SGST
                ' branch below.
                inv_state = Nothing
                ' Column 32 is cu_state, compared with the company state.
                If Not IsDBNull(dt.Rows(i)(32)) Then

                    If dt.Rows(i)(32) = state Then
                        inv_state = "Intra State"
                    Else
                        inv_state = "Inter State"
                    End If
                End If

                dgv.Rows.Add()

                ' The date appears only when it differs from the row above, so three lines on one
                ' day show it once.
                If navi <> dt.Rows(i)(0).ToString Then
                    dgv.Rows(i).Cells(0).Value = dt.Rows(i)(0)
                End If
                dgv.Rows(i).Cells("colPNo1").Value = dt.Rows(i)(1)
                Dim Query As String
                ' The debit-note query uses the same taxable formula as the purchase query, so the
                ' subtraction below compares like with like.
                If aftertax = True Then
                    Query = UCase("SELECT d.Quantity,((d.up * d.Quantity)-d.DISCOUNTAMT) AS taxable, d.taxamt, d.DISCOUNTAMT, d.dutytaxamt, h.fright, h.discount, h.ed_cess, h.hed_cess, h.taxamt, h.roundoff, h.netvalue + h.fright + h.ed_cess + h.hed_cess + h.taxamt - h.discount AS netvalue,CGSTper,CGSTamt,SGSTper,SGSTamt FROM  debitnote_details AS d INNER JOIN debitnote_header AS h ON h.PurchaseNo = d.PurchaseNo WHERE (h.status = 0) AND (d.status = 0) AND (d.PurchaseNo = @PURCHASENO) and company=@company and item=@item and subcategory=@subcategory and bcode=@bcode ")
                Else
                    Query = UCase("SELECT d.Quantity, d.up * d.Quantity AS taxable, d.taxamt, d.DISCOUNTAMT, d.dutytaxamt, h.fright, h.discount, h.ed_cess, h.hed_cess, h.taxamt, h.roundoff, h.netvalue + h.fright + h.ed_cess + h.hed_cess + h.taxamt - h.discount AS netvalue,CGSTper,CGSTamt,SGSTper,SGSTamt FROM  debitnote_details AS d INNER JOIN debitnote_header AS h ON h.PurchaseNo = d.PurchaseNo WHERE (h.status = 0) AND (d.status = 0) AND (d.PurchaseNo = @PURCHASENO) and company=@company and item=@item and subcategory=@subcategory and bcode=@bcode ")
                End If

                ' Matches on purchase number, company, item, subcategory and bcode. Only the first
                ' returned row is subtracted below.
                Dim dadebit As New SqlClient.SqlDataAdapter(Query, dupcon)
                dadebit.SelectCommand.Parameters.Add("@PURCHASENO", SqlDbType.VarChar, 500).Value = dt.Rows(i)(1)
                dadebit.SelectCommand.Parameters.Add("company", SqlDbType.VarChar, 500).Value = dt.Rows(i)(7)
                dadebit.SelectCommand.Parameters.Add("item", SqlDbType.VarChar, 500).Value = dt.Rows(i)(8)
                dadebit.SelectCommand.Parameters.Add("subcategory", SqlDbType.VarChar, 500).Value = dt.Rows(i)(9)
                dadebit.SelectCommand.Parameters.Add("bcode", SqlDbType.VarChar, 500).Value = dt.Rows(i)(10)
                dadebit.Fill(dtnew)
                ' Purchase-level cells go on the first line of each purchase only. Lines of one
                ' purchase are adjacent because the result is ordered by ord.
                If ponov <> dt.Rows(i)(1) Then
                    dgv.Rows(i).Cells("Column2").Value = dt.Rows(i)(1)
                    dgv.Rows(i).Cells("Column3").Value = dt.Rows(i)(2)
                    dgv.Rows(i).Cells("Column4").Value = dt.Rows(i)(3)
                    dgv.Rows(i).Cells("Column29").Value = dt.Rows(i)(4)
                    dgv.Rows(i).Cells("Column30").Value = dt.Rows(i)(5)
                    dgv.Rows(i).Cells("colstate").Value = dt.Rows(i)(32)
                    dgv.Rows(i).Cells("colgst").Value = dt.Rows(i)(33)
                    dgv.Rows(i).Cells("coltpe").Value = inv_state
                    ' Purchase header amounts less the debit note's, by position: freight 19 less
                    ' 5, discount 20 less 6, hed_cess 24 less 8, tax 25 less 9, round-off 26 less
                    ' 10, net 27 less 11. A freight of 500 with a debit-note freight of 100 shows
                    ' 400.
                    If dtnew.Rows.Count > 0 Then
                        dgv.Rows(i).Cells("Column18").Value = dt.Rows(i)(19) - dtnew.Rows(0)(5)
                        dgv.Rows(i).Cells("Column19").Value = dt.Rows(i)(20) - dtnew.Rows(0)(6)
                        dgv.Rows(i).Cells("Column20").Value = dt.Rows(i)(21)
                        dgv.Rows(i).Cells("Column23").Value = dt.Rows(i)(24) - dtnew.Rows(0)(8)
                        dgv.Rows(i).Cells("Column27").Value = dt.Rows(i)(25) - dtnew.Rows(0)(9)
                        dgv.Rows(i).Cells("Column24").Value = dt.Rows(i)(26) - dtnew.Rows(0)(10)
                        dgv.Rows(i).Cells("Column25").Value = dt.Rows(i)(27) - dtnew.Rows(0)(11)
                    Else
                        dgv.Rows(i).Cells("Column18").Value = dt.Rows(i)(19)
                        dgv.Rows(i).Cells("Column19").Value = dt.Rows(i)(20)
                        dgv.Rows(i).Cells("Column20").Value = dt.Rows(i)(21)
                        dgv.Rows(i).Cells("Column23").Value = dt.Rows(i)(24)
                        dgv.Rows(i).Cells("Column27").Value = dt.Rows(i)(25)
                        dgv.Rows(i).Cells("Column24").Value = dt.Rows(i)(26)
                        dgv.Rows(i).Cells("Column25").Value = dt.Rows(i)(27)
                    End If
                    ' ed_cess is net of the debit note's ed_cess, column 22 less 7. The cess
                    ' percentages are copied unchanged.
                    dgv.Rows(i).Cells("Column21").Value = If(dtnew.Rows.Count > 0, dt.Rows(i)(22) - dtnew.Rows(0)(7), dt.Rows(i)(22))
                    dgv.Rows(i).Cells("Column22").Value = dt.Rows(i)(23)


                End If
                ' Item-level cells go on every row, unlike the purchase-level cells above.
                dgv.Rows(i).Cells("Column5").Value = dt.Rows(i)(6)
                dgv.Rows(i).Cells("Column6").Value = dt.Rows(i)(7)
                dgv.Rows(i).Cells("Column7").Value = dt.Rows(i)(8)
                dgv.Rows(i).Cells("Column8").Value = dt.Rows(i)(9)
                dgv.Rows(i).Cells("Column12").Value = dt.Rows(i)(10)
                dgv.Rows(i).Cells("Column9").Value = dt.Rows(i)(12)

                ' Arguments are passed as company, item, subcategory, category. Each call leaves
                ' dupcon closed.
                itax = fetchhsn(dt.Rows(i)(7), dt.Rows(i)(8), dt.Rows(i)(9), dt.Rows(i)(6))

                dgv.Rows(i).Cells("colhsn").Value = itax
                ' Only the after-tax result has a punit column; reading it in the other mode would
                ' throw.
                If aftertax = True Then
                    dgv.Rows(i).Cells("colpunit").Value = dt.Rows(i)("punit")
                End If
                ' Line values net of the debit note: quantity 10 with 2 returned shows 8. Taxable,
                ' discount and duty tax are reduced the same way.
                If dtnew.Rows.Count > 0 Then
                    dgv.Rows(i).Cells("Column10").Value = dt.Rows(i)(11) - dtnew.Rows(0)(0)
                    dgv.Rows(i).Cells("Column11").Value = dt.Rows(i)(13) - dtnew.Rows(0)(1)
                    dgv.Rows(i).Cells("Column15").Value = dt.Rows(i)(16) - dtnew.Rows(0)(3)
                    dgv.Rows(i).Cells("Column16").Value = dt.Rows(i)(18) - dtnew.Rows(0)(4)
                    ' In dtnew both d.taxamt and h.taxamt are unaliased, and Fill names the second
                    ' one TAXAMT1. So "taxamt" reads the line's tax, as it does in dt.
                    dgv.Rows(i).Cells("colitemtottax").Value = dt.Rows(i)("taxamt") - dtnew.Rows(0)("taxamt")
                    ' Inter State puts the tax rate and amount in Column13 and Column14 and zeroes
                    ' CGST and SGST. Intra State and a null state do the reverse.
                    If inv_state = "Inter State" Then
                        dgv.Rows(i).Cells("colCGST").Value = 0
                        dgv.Rows(i).Cells("colcgstamt").Value = 0
                        dgv.Rows(i).Cells("colSGST").Value = 0
                        dgv.Rows(i).Cells("colsgstamt").Value = 0
                        dgv.Rows(i).Cells("Column13").Value = dt.Rows(i)(14)
                        dgv.Rows(i).Cells("Column14").Value = dt.Rows(i)(15) - dtnew.Rows(0)(2)
                    Else
                        ' A null CGST or SGST shows 0. Otherwise the debit note's CGSTamt (13) and
                        ' SGSTamt (15) are subtracted.
                        dgv.Rows(i).Cells("colCGST").Value = If(IsDBNull(dt.Rows(i)(28)), 0, dt.Rows(i)(28))
                        dgv.Rows(i).Cells("colcgstamt").Value = If(IsDBNull(dt.Rows(i)(29)), 0, dt.Rows(i)(29) - dtnew.Rows(0)(13))
                        dgv.Rows(i).Cells("colSGST").Value = If(IsDBNull(dt.Rows(i)(30)), 0, dt.Rows(i)(30))
                        dgv.Rows(i).Cells("colsgstamt").Value = If(IsDBNull(dt.Rows(i)(31)), 0, dt.Rows(i)(31) - dtnew.Rows(0)(15))
                        dgv.Rows(i).Cells("Column13").Value = 0
                        dgv.Rows(i).Cells("Column14").Value = 0
                    End If
                Else
                    ' With no debit note, the values show as purchased.
                    dgv.Rows(i).Cells("Column10").Value = dt.Rows(i)(11)
                    dgv.Rows(i).Cells("Column11").Value = dt.Rows(i)(13)
                    dgv.Rows(i).Cells("Column15").Value = dt.Rows(i)(16)
                    dgv.Rows(i).Cells("Column16").Value = dt.Rows(i)(18)
                    dgv.Rows(i).Cells("colitemtottax").Value = dt.Rows(i)("taxamt")
                    If inv_state = "Inter State" Then
                        dgv.Rows(i).Cells("colCGST").Value = 0
                        dgv.Rows(i).Cells("colcgstamt").Value = 0
                        dgv.Rows(i).Cells("colSGST").Value = 0
                        dgv.Rows(i).Cells("colsgstamt").Value = 0
                        dgv.Rows(i).Cells("Column13").Value = dt.Rows(i)(14)
                        dgv.Rows(i).Cells("Column14").Value = dt.Rows(i)(15)
                    Else
                        dgv.Rows(i).Cells("colCGST").Value = If(IsDBNull(dt.Rows(i)(28)), 0, dt.Rows(i)(28))
                        dgv.Rows(i).Cells("colcgstamt").Value = If(IsDBNull(dt.Rows(i)(29)), 0, dt.Rows(i)(29))
                        dgv.Rows(i).Cells("colSGST").Value = If(IsDBNull(dt.Rows(i)(30)), 0, dt.Rows(i)(30))
                        dgv.Rows(i).Cells("colsgstamt").Value = If(IsDBNull(dt.Rows(i)(31)), 0, dt.Rows(i)(31))
                        dgv.Rows(i).Cells("Column13").Value = 0
                        dgv.Rows(i).Cells("Column14").Value = 0
                    End If

                End If
                ponov = dt.Rows(i)(1)
                navi = dt.Rows(i)(0).ToString
                ' Val gives 0 for cells left blank, so purchase-level amounts are counted once per
                ' purchase. Line-level cells count on every row.
                taxablevalue += Val(dgv.Rows(i).Cells("Column18").Value)
                totnetvalue += Val(dgv.Rows(i).Cells("Column19").Value)
                totdisc += Val(dgv.Rows(i).Cells("Column21").Value)
                totfreightamt += Val(dgv.Rows(i).Cells("Column23").Value)
                totsstamt += Val(dgv.Rows(i).Cells("Column27").Value)
                toteccamt += Val(dgv.Rows(i).Cells("Column24").Value)
                tothieccess += Val(dgv.Rows(i).Cells("Column25").Value)
                totitemtot += Val(dgv.Rows(i).Cells("Column11").Value)
                ' The variable names are crossed with the columns, but each total is written back
                ' to the column it was summed from.
                sgstamt += Val(dgv.Rows(i).Cells("colcgstamt").Value)
                cgstamt += Val(dgv.Rows(i).Cells("colsgstamt").Value)
                igstamt += Val(dgv.Rows(i).Cells("Column14").Value)
                totitemtax += Val(dgv.Rows(i).Cells("colitemtottax").Value)

            Next

            ' A blank row, then the totals on a row of their own: Mono keeps no values set on
            ' the new-row placeholder, so it goes before the totals are written.
            dgv.AllowUserToAddRows = False
            dgv.Rows.Add(2)

            ' With the placeholder turned off, Rows.Count - 1 is the second of the two rows just
            ' added.
            dgv.Rows(dgv.Rows.Count - 1).Cells("Column18").Value = taxablevalue
            dgv.Rows(dgv.Rows.Count - 1).Cells("Column19").Value = totnetvalue
            dgv.Rows(dgv.Rows.Count - 1).Cells("Column21").Value = totdisc
            dgv.Rows(dgv.Rows.Count - 1).Cells("Column23").Value = totfreightamt
            dgv.Rows(dgv.Rows.Count - 1).Cells("Column27").Value = totsstamt
            dgv.Rows(dgv.Rows.Count - 1).Cells("Column24").Value = toteccamt
            dgv.Rows(dgv.Rows.Count - 1).Cells("Column25").Value = tothieccess
            dgv.Rows(dgv.Rows.Count - 1).Cells("Column11").Value = totitemtot
            dgv.Rows(dgv.Rows.Count - 1).Cells("colcgstamt").Value = sgstamt
            dgv.Rows(dgv.Rows.Count - 1).Cells("colsgstamt").Value = cgstamt
            dgv.Rows(dgv.Rows.Count - 1).Cells("Column14").Value = igstamt
            dgv.Rows(dgv.Rows.Count - 1).Cells("colitemtottax").Value = totitemtax
            ' The label sits in the unit price column, which has no total.
            dgv.Rows(dgv.Rows.Count - 1).Cells("Column9").Value = "Total =========>"

        Catch ex As Exception
            ' Any failure, whether an SQL error, a failed ord cast or a conversion, ends the load
            ' with its message. Rows already added stay in the grid.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up an active item's HSN code by company, item, subcategory and category. It returns an
    ''' empty string when there is no match or the code is null.
    ''' </summary>
    Function fetchhsn(ByVal company As String, ByVal item As String, ByVal subcategory As String, ByVal category As String) As String
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select hsncode from ITEMMASTER where  company=@company and item=@item and subcategory=@subcategory and category=@category and status=0", dupcon)
        da.SelectCommand.Parameters.Add("company", SqlDbType.VarChar, 500).Value = company
        da.SelectCommand.Parameters.Add("item", SqlDbType.VarChar, 500).Value = item
        da.SelectCommand.Parameters.Add("subcategory", SqlDbType.VarChar, 500).Value = subcategory
        da.SelectCommand.Parameters.Add("category", SqlDbType.VarChar, 500).Value = category
        ' Opening here makes Fill leave the connection open until the Close below. Either way,
        ' dupcon is closed when the function returns.
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        da.Fill(dt)
        Dim hsn As String = ""
        ' With several matching rows, the first one returned is used.
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0)(0)) Then
                hsn = dt.Rows(0)(0)
            End If

        End If
        dupcon.Close()
        Return hsn
    End Function
    ''' <summary>
    ''' Same lookup without the category. When items differ only by category, it returns whichever
    ''' row the server gives first.
    ''' </summary>
    Function fetchhsn1(ByVal company As String, ByVal item As String, ByVal subcategory As String) As String
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select hsncode from ITEMMASTER where  company=@company and item=@item and subcategory=@subcategory and status=0", dupcon)
        da.SelectCommand.Parameters.Add("company", SqlDbType.VarChar, 500).Value = company
        da.SelectCommand.Parameters.Add("item", SqlDbType.VarChar, 500).Value = item
        da.SelectCommand.Parameters.Add("subcategory", SqlDbType.VarChar, 500).Value = subcategory
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        da.Fill(dt)
        Dim hsn As String = ""
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0)(0)) Then
                hsn = dt.Rows(0)(0)
            End If

        End If
        dupcon.Close()
        Return hsn
    End Function
End Class
