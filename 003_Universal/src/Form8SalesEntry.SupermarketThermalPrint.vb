' Prints a supermarket-style thermal receipt. If the bill is still unsaved, the handler saves it
' first, then empties the thermalprint table and writes one row per item in the item grid.
' Bill-level totals are repeated on every row, so whatever prints next can read the whole bill
' from that one table. When fc.load_GST_Status returns an empty string, only item and bill amounts
' are stored. Otherwise it also builds CGST/SGST or IGST slab breakdowns, a per-row name-length
' figure and a customer GST/state line, and a closing UPDATE stamps the final slab totals on every
' row. Settings from op.selecttype then choose a direct print routine or the printTprint form, and
' con.dupcon is opened and closed around each command.
Imports System.Data.SqlClient
Imports Universal.Form8SalesEntry
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports UNIVERSAL.CLS
Imports System.Data.Sql

Imports excel = Microsoft.Office.Interop.Excel

Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    'super market
    Private Sub btnTPrintSuper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTPrintSuper.Click
        ' savestatus is cleared first so that only a value set by btnSave_Click during this click
        ' can stop the print; a non-empty value ends the handler before anything is written.
        savestatus = ""
        If btnSave.Enabled = True Then
            Call btnSave_Click(sender, e)
            If savestatus <> "" Then
                Exit Sub
            End If
        End If
        ' Turning on the new-row placeholder makes the grid end with one empty row. Every loop
        ' below stops at Rows.Count - 2, and no_of_items uses Rows.Count - 1, on that basis, so
        ' this must stay on until the last line turns it off.
        dgviewitem.AllowUserToAddRows = True
        Dim sxct As Double
        sxct = 0
        Dim dstcheck As DataTable
        dstcheck = New DataTable
        dstcheck = fc.load_set_retail
        Dim dpcheck, gsty, form8title As String
        ' dpcheck is the first column of the first row of the retail settings; "YES" resets the
        ' per-item working figures in the GST path, and together with TrnType "W" it makes prices
        ' and totals be rebuilt from fetched S_PRICE values.
        dpcheck = dstcheck.Rows(0).Item(0)
        If rbopt1.Checked = True Then
            form8title = "FORM 8D"
        ElseIf rbopt2.Checked = True Then
            form8title = "FORM 8B"

        ElseIf rbopt3.Checked = True Then
            form8title = "FORM 8"
        Else
            form8title = "FORM H"
        End If
        Dim cmdclear As SqlCommand
        ' thermalprint is emptied before each print so that it holds only the rows of the current
        ' bill.
        cmdclear = New SqlCommand("truncate table thermalprint", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim iclear As Integer
        ' ExecuteNonQuery returns -1 for TRUNCATE because no row count applies, so the later
        ' iclear = -1 checks mean the clear ran before any insert.
        iclear = cmdclear.ExecuteNonQuery
        con.dupcon.Close()
        Dim isert As Integer
        Dim dt9 As DataTable
        dt9 = New DataTable
        ' The first row of dt9 carries the print settings read below: column 0 (print mode),
        ' column 15, estbillno, Turnover, softwaretype and termal_In_estimate.
        dt9 = op.selecttype(com.fetch_company())
        Dim cop As String
        ' "WITHCOMPANY" puts the company name on every row; any other value stores "-".
        If dt9.Rows(0).Item(15) = "WITHCOMPANY" Then
            cop = com.fetch_company()
        Else
            cop = "-"
        End If

        ' An empty GST status takes the plain path; any other value takes the GST path with tax
        ' breakups.
        gsty = fc.load_GST_Status()
        If gsty = "" Then
            If iclear = -1 Then
                Dim cmd As SqlCommand
                Dim m As Integer
                m = 0
                ' One insert per item row, skipping the trailing placeholder row; grand total,
                ' tax, discount, cash received and change come from the form and are copied onto
                ' every row.
                Do While (m <= dgviewitem.Rows.Count - 2)

                    'insert command to thermalprint

                    cmd = New SqlCommand("insert into thermalprint(billdate,billno,name,item,qty,rate,total,billtotal,taxamt,discount,formtype,mrp,tax,company,subcategory,cashreceived,change,CU_GST)values(@billdate,@billno,@name,@item,@qty,@rate,@total,@billtotal,@taxamt,@discount,@formtype,@mrp,@tax,@company,@subcategory,@cashreceived,@change,@CU_GST)", con.dupcon)
                    ' Only the date part is sent; the time held by the picker is dropped.
                    cmd.Parameters.Add("@billdate", SqlDbType.DateTime, 8).Value = dtpdate.Value.ToShortDateString
                    ' With estbillno "AT_ONCE" the bill number comes from lblestinno, otherwise
                    ' from lblest; the GST path repeats the same rule.
                    If dt9.Rows(0).Item("estbillno") = "AT_ONCE" Then
                        cmd.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = lblestinno.Text.Trim
                    Else
                        cmd.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = lblest.Text.Trim
                    End If

                    cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim.ToUpper
                    cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cop
                    ' The invoice text is upper-cased and its first character removed, so "x8b" is
                    ' stored as "8B".
                    cmd.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text.Trim.ToUpper.Remove(0, 1)

                    cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(m).Cells("colItem").Value
                    cmd.Parameters.Add("@qty", SqlDbType.Float, 8).Value = dgviewitem.Rows(m).Cells("colQuantity").Value
                    'tax percentage of the item
                    cmd.Parameters.Add("@tax", SqlDbType.Float, 8).Value = dgviewitem.Rows(m).Cells("colTaxP").Value
                    cmd.Parameters.Add("@rate", SqlDbType.Money, 8).Value = dgviewitem.Rows(m).Cells("colUp").Value
                    cmd.Parameters.Add("@mrp", SqlDbType.Money, 8).Value = dgviewitem.Rows(m).Cells("colmrp").Value

                    cmd.Parameters.Add("@total", SqlDbType.Money, 8).Value = dgviewitem.Rows(m).Cells("colTotal").Value
                    cmd.Parameters.Add("@billtotal", SqlDbType.Money, 8).Value = txtGrandTotal.Text.Trim
                    ' The plain path stores "item(subcategory)"; the GST path stores
                    ' "item-subcategory" instead.
                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(m).Cells("colItem").Value & "(" & dgviewitem.Rows(m).Cells("colsubcategory").Value & ")"
                    cmd.Parameters.Add("@taxamt", SqlDbType.Money, 8).Value = txtTotaltax.Text.Trim
                    cmd.Parameters.Add("@discount", SqlDbType.Money, 8).Value = txtdis.Text.Trim
                    cmd.Parameters.Add("@cashreceived", SqlDbType.Money, 8).Value = txtCashreceived.Text.Trim
                    cmd.Parameters.Add("@change", SqlDbType.Money, 8).Value = txtChange.Text.Trim
                    cmd.Parameters.Add("@CU_GST", SqlDbType.VarChar, 50).Value = txtgst.Text.Trim
                    If con.dupcon.State = ConnectionState.Closed Then
                        con.dupcon.Open()
                    End If

                    ' isert keeps only the count from the last insert; with no item rows it stays
                    ' at its default of 0 and nothing is printed.
                    isert = cmd.ExecuteNonQuery
                    con.dupcon.Close()
                    m = m + 1
                Loop
            End If

            If isert > 0 Then

                ' Column 0 "Direct" prints at once; any other value opens the printTprint form
                ' instead.
                If dt9.Rows(0).Item(0) = "Direct" Then
                    Call printthermal()
                Else

                    printTprint.Show()

                End If

            End If

        Else
            'calculation of tax
            Dim stat As String
            Dim totalcgst, totalsgst As String
            Dim sgst6, cgst6, sgst9, cgst14 As Double
            Dim ssgst5, ssgst12, ssgst18, ssgst28 As Double
            If iclear = -1 Then
                ' The upper-cased customer state is compared with state: a match gives an
                ' intra-state bill labelled CGST and SGST, otherwise a single IGST label is used.
                ' totalsgst is set only for intra-state bills, the only ones that use it.
                If cmbstate.Text.Trim.ToUpper = state Then
                    stat = "Intra State"
                Else
                    stat = "Inter State"
                End If

                If stat = "Inter State" Then

                    totalcgst = "IGST"
                Else

                    totalcgst = "CGST"
                    totalsgst = "SGST"

                End If
                Dim cmd As SqlCommand
                Dim rate2, sprice, pr, pr1 As Double
                Dim gross, calgst4, totalbillamount, ttotalsgst, ttotalcgst, sgst7, cgst7, cgst3, sgst3, itemtax, dprtax As Double
                rate2 = 0
                sprice = 0
                pr = 0
                pr1 = 0
                Dim rs As Integer = 0
                Dim product As String
                Dim division As Integer = 0
                Dim a As Integer = 0
                For i As Integer = 0 To dgviewitem.Rows.Count - 2

                    product = dgviewitem.Rows(i).Cells("colItem").Value
                    ' Assigning the Double quotient to an Integer rounds to the nearest whole
                    ' number. A 22-character name gives 22/15 = 1.47, so 1; a 23-character name
                    ' gives 1.53, so 2; names under 8 characters give 0.
                    division = product.Length / 15
                    Dim c As Double = division


                    ' divstr is built from a whole number, so TryParse succeeds and rs takes the
                    ' rounded value; the Else branch would keep the digits before the decimal
                    ' point and add 1.
                    Dim divstr As String = Convert.ToString(c)
                    'Check if the conversion is successful
                    If Int32.TryParse(divstr, c) Then
                        'Numeric value
                        rs = divstr
                    Else
                        'non-numeric value
                        Dim p As Integer = divstr.IndexOf(".")
                        Dim wholepart As String
                        wholepart = divstr.Substring(0, p)
                        rs = wholepart + 1
                    End If

                    ' a sums the per-item figures for the whole bill and is handed to linecount
                    ' after the loop.
                    a = a + rs

                    ' The GST insert adds per-row tax labels, slab amounts, taxable value, piece
                    ' count, item count, cess, round-off and the customer GST/state line to the
                    ' plain fields.
                    cmd = New SqlCommand("insert into thermalprint(billdate,billno,name,item,qty,rate,total,billtotal,taxamt,discount,formtype,mrp,tax,company,subcategory,cgstamt,sgstamt,cgsttot,sgsttot,GSTno,pcs,TotDiscount,no_of_items,CESS_NEW,gst0,gst5,gst12,gst18,gst28,taxable,roundoff,cashreceived,change,CU_GST)values(@billdate,@billno,@name,@item,@qty,@rate,@total,@billtotal,@taxamt,@discount,@formtype,@mrp,@tax,@company,@subcategory,@cgstamt,@sgstamt,@cgsttot,@sgsttot,@GSTno,@pcs,@TotDiscount,@no_of_items,@CESS_NEW,@gst0,@gst5,@gst12,@gst18,@gst28,@taxable,@roundoff,@cashreceived,@change,@CU_GST)", con.dupcon)
                    cmd.Parameters.Add("@billdate", SqlDbType.DateTime, 8).Value = dtpdate.Value.ToShortDateString

                    cmd.Parameters.Add("@CU_GST", SqlDbType.VarChar, 50).Value = txtgst.Text.Trim
                    If dt9.Rows(0).Item("estbillno") = "AT_ONCE" Then
                        cmd.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = lblestinno.Text.Trim
                    Else
                        cmd.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = lblest.Text.Trim
                    End If

                    cmd.Parameters.Add("@cashreceived", SqlDbType.Money, 8).Value = txtCashreceived.Text.Trim
                    cmd.Parameters.Add("@change", SqlDbType.Money, 8).Value = txtChange.Text.Trim
                    cmd.Parameters.Add("@CESS_NEW", SqlDbType.Money, 8).Value = txtCess.Text.Trim
                    cmd.Parameters.Add("@roundoff", SqlDbType.Money, 8).Value = txtroundoff.Text.Trim

                    cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim.ToUpper
                    cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cop
                    cmd.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text.Trim.ToUpper.Remove(0, 1)


                    Dim nooitem As String

                    ' HSN text is fetched only when Turnover is "Gtr than INR 1.5 Cr", with two
                    ' spaces appended; otherwise nooitem is empty.
                    If dt9.Rows(0).Item("Turnover") = "Gtr than INR 1.5 Cr" Then
                        nooitem = fetchhsn("", "", "", "", dgviewitem.Rows(i).Cells("colitemcode").Value) + "  "
                    Else
                        nooitem = ""
                    End If

                    ' The TEXTILE and TEXTILE_BARCODE software types store nooitem in place of the
                    ' item name, so at a lower turnover their item column is empty.
                    If dt9.Rows(0).Item("softwaretype") = "TEXTILE" Or dt9.Rows(0).Item("softwaretype") = "TEXTILE_BARCODE" Then
                        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = nooitem
                    Else
                        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colItem").Value
                    End If


                    ' Taxable value is unit price times quantity, e.g. 50 × 3 = 150, stored as
                    ' text.
                    cmd.Parameters.Add("@taxable", SqlDbType.VarChar, 500).Value = Val(dgviewitem.Rows(i).Cells("colUP").Value * dgviewitem.Rows(i).Cells("colQuantity").Value)

                    cmd.Parameters.Add("@qty", SqlDbType.Float, 8).Value = dgviewitem.Rows(i).Cells("colQuantity").Value
                    cmd.Parameters.Add("@mrp", SqlDbType.Money, 8).Value = dgviewitem.Rows(i).Cells("colmrp").Value


                    cmd.Parameters.Add("@TotDiscount", SqlDbType.Money).Value = Val(txtdis.Text)


                    Dim newc As Integer
                    ' Rows.Count includes the placeholder row, so 3 items give 4 rows and
                    ' no_of_items = 3.
                    newc = dgviewitem.Rows.Count - 1
                    cmd.Parameters.Add("@no_of_items", SqlDbType.Int).Value = Val(newc)


                    ' With dpcheck "YES", the figures left over from the previous item are zeroed
                    ' before this row is worked out.
                    If dpcheck = "YES" Then
                        ''***************CALCULATION FOR TAX BREAKUP********
                        gross = 0
                        sxct = 0
                        rate2 = 0
                        sprice = 0
                        sgst7 = 0
                        cgst7 = 0
                    End If
                    ' Only dpcheck "YES" with TrnType "W" rebuilds rate, total and bill totals
                    ' from the S_PRICE returned by fetchpprice. Every other case uses the grid
                    ' values and form totals in the Else part.
                    If dpcheck = "YES" AndAlso TrnType = "W" Then
                        sprice = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)

                        'checks whether the price is IncType
                        If dgviewitem.Rows(i).Cells("coltax_type").Value.ToString.ToUpper.Trim = "IN" Then
                            Dim prtax As Double
                            prtax = (100 + Val(dgviewitem.Rows(i).Cells("colTaxP").Value)) / 100
                            ' Dividing by quantity and multiplying by it again cancels, leaving
                            ' sprice / prtax.
                            rate2 = ((sprice / prtax) / dgviewitem.Rows(i).Cells("colQuantity").Value) * dgviewitem.Rows(i).Cells("colQuantity").Value

                            calgst4 = Math.Round((Val(sprice) * dgviewitem.Rows(i).Cells("colQuantity").Value / prtax) * Val(dgviewitem.Rows(i).Cells("colTaxP").Value) / 100, 3)
                            ' sgst7 takes the colCGST percentage and cgst7 the colSGST percentage;
                            ' both are rounded to 3 decimals.
                            sgst7 = Math.Round((Val(sprice) * dgviewitem.Rows(i).Cells("colQuantity").Value / prtax) * Val(dgviewitem.Rows(i).Cells("colCGST").Value) / 100, 3)

                            cgst7 = Math.Round((Val(sprice) * dgviewitem.Rows(i).Cells("colQuantity").Value / prtax) * Val(dgviewitem.Rows(i).Cells("colSGST").Value) / 100, 3)

                            totalbillamount = sprice * dgviewitem.Rows(i).Cells("colQuantity").Value
                        Else

                            ' For tax-exclusive prices S_PRICE is the net rate and tax is added on
                            ' top, so 100 × 2 at 18% gives 200 + 36 = 236.
                            rate2 = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)
                            sgst7 = rate2 * dgviewitem.Rows(i).Cells("colQuantity").Value * (dgviewitem.Rows(i).Cells("colsgst").Value / 100)
                            cgst7 = rate2 * dgviewitem.Rows(i).Cells("colQuantity").Value * (dgviewitem.Rows(i).Cells("colcgst").Value / 100)
                            totalbillamount = (rate2 * Val(dgviewitem.Rows(i).Cells("colQuantity").Value)) + ((rate2 * Val(dgviewitem.Rows(i).Cells("colQuantity").Value)) * (dgviewitem.Rows(i).Cells("colTaxP").Value / 100))
                        End If

                        cmd.Parameters.Add("@rate", SqlDbType.Money, 8).Value = rate2
                        cmd.Parameters.Add("@total", SqlDbType.Money, 8).Value = totalbillamount

                        itemtax = 0
                        gross = 0
                        cgst3 = 0
                        sgst3 = 0
                        ttotalcgst = 0
                        ttotalsgst = 0

                        ' For each outer row, this inner pass walks every item again and refetches
                        ' prices to rebuild the whole-bill gross and the CGST and SGST totals.
                        ' gross ends up tax-inclusive in both branches.
                        For j As Integer = 0 To (dgviewitem.Rows.Count - 2)
                            cgst3 = 0
                            sgst3 = 0
                            itemtax = 0

                            If dgviewitem.Rows(j).Cells("coltax_type").Value.ToString.ToUpper.Trim = "IN" Then


                                dprtax = (100 + Val(dgviewitem.Rows(j).Cells("colTaxP").Value)) / 100
                                pr1 = fetchpprice(dgviewitem.Rows(j).Cells("colcompany").Value, dgviewitem.Rows(j).Cells("colItem").Value, dgviewitem.Rows(j).Cells("colbcode").Value, dgviewitem.Rows(j).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(j).Cells("colitemcode").Value)

                                pr = ((pr1 / dprtax) / dgviewitem.Rows(j).Cells("colQuantity").Value) * dgviewitem.Rows(j).Cells("colQuantity").Value
                                itemtax = (Val(pr1) * dgviewitem.Rows(j).Cells("colQuantity").Value / dprtax) * Val(dgviewitem.Rows(j).Cells("colTaxP").Value) / 100

                                cgst3 = (Val(pr1) * dgviewitem.Rows(j).Cells("colQuantity").Value / dprtax) * Val(dgviewitem.Rows(j).Cells("colCGST").Value) / 100
                                sgst3 = (Val(pr1) * dgviewitem.Rows(j).Cells("colQuantity").Value / dprtax) * Val(dgviewitem.Rows(j).Cells("colSGST").Value) / 100
                                ' Inclusive prices add pr1 × quantity directly, since the tax is
                                ' already inside them.
                                gross = gross + pr1 * Val(dgviewitem.Rows(j).Cells("colQuantity").Value)
                                ttotalcgst = ttotalcgst + cgst3
                                ttotalsgst = ttotalsgst + sgst3


                            Else

                                pr = fetchpprice(dgviewitem.Rows(j).Cells("colcompany").Value, dgviewitem.Rows(j).Cells("colItem").Value, dgviewitem.Rows(j).Cells("colbcode").Value, dgviewitem.Rows(j).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(j).Cells("colitemcode").Value)

                                'This is gross
                                gross = gross + pr * Val(dgviewitem.Rows(j).Cells("colQuantity").Value) + ((pr * Val(dgviewitem.Rows(j).Cells("colQuantity").Value)) * (dgviewitem.Rows(j).Cells("colTaxP").Value / 100))
                                ttotalcgst = ttotalcgst + pr * Val(dgviewitem.Rows(j).Cells("colQuantity").Value) * (Val(dgviewitem.Rows(j).Cells("colcgst").Value) / 100)
                                ttotalsgst = ttotalsgst + pr * Val(dgviewitem.Rows(j).Cells("colQuantity").Value) * (Val(dgviewitem.Rows(j).Cells("colsgst").Value) / 100)
                            End If
                        Next
                        ' The bill total is gross plus freight and round-off less discount, e.g.
                        ' 236 + 10 + 0 − 6 = 240; Val turns blank boxes into 0.
                        sxct = gross + Val(txtfright.Text.Trim) + Val(txtroundoff.Text.Trim) - Val(txtdis.Text.Trim)
                        cmd.Parameters.Add("@billtotal", SqlDbType.Money, 8).Value = sxct

                        cmd.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = Val(ttotalsgst)
                        cmd.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = Val(ttotalcgst)
                        cmd.Parameters.Add("@taxamt", SqlDbType.Money, 8).Value = Val(ttotalsgst) + Val(ttotalcgst)
                    Else

                        ' Rows that are not recomputed take the per-item CGST and SGST amounts
                        ' from the grid for the slab sums, and all totals from the form.
                        sgst7 = dgviewitem.Rows(i).Cells("colsgstamt").Value
                        cgst7 = dgviewitem.Rows(i).Cells("colcgstamt").Value
                        cmd.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = Val(txtsgstt.Text.Trim)
                        cmd.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = Val(txtcgstt.Text.Trim)
                        cmd.Parameters.Add("@taxamt", SqlDbType.Money, 8).Value = txtTotaltax.Text.Trim
                        cmd.Parameters.Add("@rate", SqlDbType.Money, 8).Value = dgviewitem.Rows(i).Cells("colUp").Value
                        cmd.Parameters.Add("@total", SqlDbType.Money, 8).Value = dgviewitem.Rows(i).Cells("colTotal").Value
                        cmd.Parameters.Add("@billtotal", SqlDbType.Money, 8).Value = txtGrandTotal.Text.Trim

                    End If

                    cmd.Parameters.Add("@tax", SqlDbType.Float, 8).Value = dgviewitem.Rows(i).Cells("colTaxP").Value
                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells("colItem").Value & "-" & dgviewitem.Rows(i).Cells("colsubcategory").Value
                    ' Stores Val of the per-item discount, which is 0 when the cell is blank or
                    ' not numeric.
                    cmd.Parameters.Add("@discount", SqlDbType.Money, 8).Value = IIf(Val(dgviewitem.Rows(i).Cells("coldis").Value) = 0, 0, Val(dgviewitem.Rows(i).Cells("coldis").Value))

                    cmd.Parameters.Add("@pcs", SqlDbType.Int, 8).Value = dgviewitem.Rows(i).Cells("colPcs").Value
                    'changes in gst


                    Dim consuno As String
                    ' gsty held the GST status, which has already been checked, so it is reused
                    ' for the customer line, e.g. "GST no. G1, State: S", or just "State: S" when
                    ' no GST number is entered.
                    consuno = txtgst.Text.ToUpper

                    If consuno <> "" Then
                        gsty = "GST no. " & consuno & ", "
                    Else
                        gsty = ""
                    End If
                    gsty = gsty + "State: " + cmbstate.Text

                    cmd.Parameters.Add("@GSTno", SqlDbType.VarChar, 250).Value = gsty

                    Dim perper As Double
                    ' Slabs are chosen by exact tax percent; any rate other than 5, 12, 18 or 28
                    ' adds to no slab and appears in none of the gst columns.
                    perper = dgviewitem.Rows(i).Cells("colTaxP").Value

                    If stat = "Inter State" Then


                        If perper = 5 Then

                            ' Inter-state slabs add the cell at index 9 of the item row, read by
                            ' position rather than by column name.
                            sgst6 = sgst6 + dgviewitem.Rows(i).Cells(9).Value

                        End If
                        If perper = 12 Then

                            cgst6 = cgst6 + dgviewitem.Rows(i).Cells(9).Value
                        End If
                        If perper = 18 Then
                            sgst9 = sgst9 + dgviewitem.Rows(i).Cells(9).Value
                        End If
                        If perper = 28 Then

                            cgst14 = cgst14 + dgviewitem.Rows(i).Cells(9).Value
                        End If

                        ' The slab sums are running totals, so each inserted row carries the
                        ' totals only up to itself. The UPDATE after the loop replaces them with
                        ' the full-bill figures. The whole tax replaces the CGST and SGST totals
                        ' that were added above.
                        cmd.Parameters.Add("@cgstamt", SqlDbType.VarChar, 500).Value = totalcgst & IIf(sgst6 = vbNullString Or sgst6 = 0, "", " 5% " & sgst6) & IIf(cgst6 = vbNullString Or cgst6 = 0, "", " 12% " & cgst6) & IIf(sgst9 = vbNullString Or sgst9 = 0, "", " 18% " & sgst9) & IIf(cgst14 = vbNullString Or cgst14 = 0, "", " 28% " & cgst14)
                        cmd.Parameters("@cgsttot").Value = txtTotaltax.Text.Trim
                        cmd.Parameters.Add("@sgstamt", SqlDbType.VarChar, 500).Value = ""
                        cmd.Parameters("@sgsttot").Value = 0
                        'total gst amt calculations
                        cmd.Parameters.Add("@gst0", SqlDbType.VarChar, 500).Value = 0
                        cmd.Parameters.Add("@gst5", SqlDbType.VarChar, 500).Value = sgst6
                        cmd.Parameters.Add("@gst12", SqlDbType.VarChar, 500).Value = cgst6
                        cmd.Parameters.Add("@gst18", SqlDbType.VarChar, 500).Value = sgst9
                        cmd.Parameters.Add("@gst28", SqlDbType.VarChar, 500).Value = cgst14

                    Else
                        ' Intra-state slabs put cgst7 into sgst6, cgst6, sgst9 and cgst14 and put
                        ' sgst7 into ssgst5 to ssgst28. As in the inter-state case these are
                        ' running totals, and the UPDATE after the loop replaces them.
                        If perper = 5 Then

                            sgst6 = sgst6 + cgst7
                            ssgst5 = ssgst5 + sgst7
                        End If
                        If perper = 12 Then

                            cgst6 = cgst6 + cgst7
                            ssgst12 = ssgst12 + sgst7
                        End If
                        If perper = 18 Then
                            sgst9 = sgst9 + cgst7
                            ssgst18 = ssgst18 + sgst7
                        End If
                        If perper = 28 Then

                            cgst14 = cgst14 + cgst7
                            ssgst28 = ssgst28 + sgst7
                        End If

                        ' The labels show half the slab rate because each part is half of it: a 5%
                        ' item adds to "CGST 2.5%:x" and "SGST 2.5%:y". Zero slabs are left out
                        ' and the values are rounded to 2 decimals.
                        cmd.Parameters.Add("@cgstamt", SqlDbType.VarChar, 500).Value = totalcgst & IIf(sgst6 = vbNullString Or sgst6 = 0, "", " 2.5%:" & Math.Round(sgst6, 2)) & " " & IIf(cgst6 = vbNullString Or cgst6 = 0, "", " 6%:" & Math.Round(cgst6, 2)) & " " & IIf(sgst9 = vbNullString Or sgst9 = 0, "", " 9%:" & Math.Round(sgst9, 2)) & " " & IIf(cgst14 = vbNullString Or cgst14 = 0, "", " 14%:" & Math.Round(cgst14, 2))
                        cmd.Parameters.Add("@sgstamt", SqlDbType.VarChar, 500).Value = totalsgst & IIf(ssgst5 = vbNullString Or ssgst5 = 0, "", " 2.5%:" & Math.Round(ssgst5, 2)) & " " & IIf(ssgst12 = vbNullString Or ssgst12 = 0, "", " 6%:" & Math.Round(ssgst12, 2)) & " " & IIf(ssgst18 = vbNullString Or ssgst18 = 0, "", " 9%:" & Math.Round(ssgst18, 2)) & " " & IIf(ssgst28 = vbNullString Or ssgst28 = 0, "", " 14%:" & Math.Round(ssgst28, 2))
                        'total gst amt calculations
                        cmd.Parameters.Add("@gst0", SqlDbType.VarChar, 500).Value = 0
                        ' Each slab column holds both halves together, so a net 100 item at 5%
                        ' gives 2.5 + 2.5, and gst5 = 5.
                        cmd.Parameters.Add("@gst5", SqlDbType.VarChar, 500).Value = sgst6 + ssgst5
                        cmd.Parameters.Add("@gst12", SqlDbType.VarChar, 500).Value = cgst6 + ssgst12
                        cmd.Parameters.Add("@gst18", SqlDbType.VarChar, 500).Value = sgst9 + ssgst18
                        cmd.Parameters.Add("@gst28", SqlDbType.VarChar, 500).Value = cgst14 + ssgst28

                    End If
                    ''*****************CALCULATION OF TAX BREAKUP ENDED********************
                    If con.dupcon.State = ConnectionState.Closed Then
                        con.dupcon.Open()
                    End If
                    ' Only this last count survives the loop, and the check after the loop relies
                    ' on it.
                    isert = cmd.ExecuteNonQuery
                    con.dupcon.Close()

                Next

                ' linecount receives the summed name-length figure for the whole bill.
                linecount = a

            End If

            ' Runs only when the last insert added a row; with an empty grid, or when iclear was
            ' not -1, isert stays 0 and nothing is printed.
            If isert > 0 Then
                Dim xy As Integer = 0
                Dim st1 As String = ""
                If cmbstate.Text.Trim.ToUpper = state Then
                    st1 = "Intra State"
                Else
                    st1 = "Inter State"
                End If
                ''''''''''''''''''''''''''TAX 
                Dim cmd1 As SqlCommand
                ' The UPDATE has no WHERE clause, so it reaches every row in thermalprint, which
                ' after the truncate holds only this bill. Each row gets the complete slab totals
                ' in place of the partial running ones.
                cmd1 = New SqlCommand("update  thermalprint set  gst0=@gst0,gst5=@gst5,gst12=@gst12,gst18=@gst18,gst28=@gst28,cgstamt=@cgstamt,sgstamt=@sgstamt ", con.dupcon)
                cmd1.Parameters.Add("@gst0", SqlDbType.Money, 8).Value = 0
                ' In inter-state bills nothing is ever added to the ssgst accumulators, so these
                ' sums equal the IGST slab totals.
                cmd1.Parameters.Add("@gst5", SqlDbType.Money, 8).Value = sgst6 + ssgst5
                cmd1.Parameters.Add("@gst12", SqlDbType.Money, 8).Value = cgst6 + ssgst12
                cmd1.Parameters.Add("@gst18", SqlDbType.Money, 8).Value = sgst9 + ssgst18
                cmd1.Parameters.Add("@gst28", SqlDbType.Money, 8).Value = cgst14 + ssgst28

                If st1 = "Inter State" Then
                    ' These are the same labels as in the inter-state insert, now built from
                    ' complete totals, e.g. "IGST 5% 10 18% 36".
                    cmd1.Parameters.Add("@cgstamt", SqlDbType.VarChar, 500).Value = totalcgst & IIf(sgst6 = vbNullString Or sgst6 = 0, "", " 5% " & sgst6) & IIf(cgst6 = vbNullString Or cgst6 = 0, "", " 12% " & cgst6) & IIf(sgst9 = vbNullString Or sgst9 = 0, "", " 18% " & sgst9) & IIf(cgst14 = vbNullString Or cgst14 = 0, "", " 28% " & cgst14)

                    cmd1.Parameters.Add("@sgstamt", SqlDbType.VarChar, 500).Value = ""

                Else

                    cmd1.Parameters.Add("@cgstamt", SqlDbType.VarChar, 500).Value = totalcgst & IIf(sgst6 = vbNullString Or sgst6 = 0, "", " 2.5%:" & Math.Round(sgst6, 2)) & " " & IIf(cgst6 = vbNullString Or cgst6 = 0, "", " 6%:" & Math.Round(cgst6, 2)) & " " & IIf(sgst9 = vbNullString Or sgst9 = 0, "", " 9%:" & Math.Round(sgst9, 2)) & " " & IIf(cgst14 = vbNullString Or cgst14 = 0, "", " 14%:" & Math.Round(cgst14, 2))
                    cmd1.Parameters.Add("@sgstamt", SqlDbType.VarChar, 500).Value = totalsgst & IIf(ssgst5 = vbNullString Or ssgst5 = 0, "", " 2.5%:" & Math.Round(ssgst5, 2)) & " " & IIf(ssgst12 = vbNullString Or ssgst12 = 0, "", " 6%:" & Math.Round(ssgst12, 2)) & " " & IIf(ssgst18 = vbNullString Or ssgst18 = 0, "", " 9%:" & Math.Round(ssgst18, 2)) & " " & IIf(ssgst28 = vbNullString Or ssgst28 = 0, "", " 14%:" & Math.Round(ssgst28, 2))


                End If

                If con.dupcon.State = ConnectionState.Closed Then
                    con.dupcon.Open()
                End If
                xy = cmd1.ExecuteNonQuery
                con.dupcon.Close()
                ' Direct printing uses the estimate-style supermarket routine when
                ' termal_In_estimate is "YES" and the GST thermal routine otherwise; any other
                ' print mode opens printTprint.
                If dt9.Rows(0).Item(0) = "Direct" Then
                    If dt9.Rows(0).Item("termal_In_estimate") = "YES" Then
                        Call printthermalgst_estimate_supermarket()
                    Else
                        Call printthermalgst()
                    End If
                Else

                    printTprint.Show()
                End If


            End If
        End If

        ' Turning the placeholder row off again restores the grid once all the row loops are done.
        dgviewitem.AllowUserToAddRows = False

    End Sub

End Class
