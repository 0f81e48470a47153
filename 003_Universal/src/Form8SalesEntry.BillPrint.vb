' Builds the data for a sales bill printout from the invoice grid and the form's fields, then
' hands it to a report. Print reads the company profile and the billing settings first. When cb1
' is checked it fills the staging tables All_Bill_Master1 and All_Bill_Master; when it is not, it
' fills duplicatebillmaster and calls duplicateprint. The GST route picks one of three writers
' through labels: a grouped writer for COMPUTER that merges like grid rows, a per-row writer for
' other software types, and a repricing writer at xx1 for TrnType W, which jumps back to yy1 for
' any other transaction type. All three end at zz1, which sums tax per rate from All_Bill_Master
' and passes the results to Print8Form or to report8print_withsize8GST.
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Runtime.CompilerServices
Imports System.Math
Partial Public Class Form8SalesEntry

    ''' <summary>
    ''' Print ignores the value passed in BillType, because the billing_mode setting replaces it
    ''' before any use. The grid and the totals boxes (txtSubTotal, txtTotaltax, txtGrandTotal,
    ''' txtcgstt, txtsgstt, txtroundoff) must already hold the finished bill, since their text is
    ''' copied into every stored row. Only the xx1 route recomputes part of the totals itself, from
    ''' stored selling prices.
    ''' </summary>
    Sub Print(Optional ByVal BillType As String = "")
        ' Reverse-charge running sums used by all three writers. They start at 0 and are only
        ' added to within one call.
        Dim totcgstamt As Double
        Dim totsgstamt As Double
        Dim totigstamt As Double
        ' IGSTPer starts as Nothing, and the & concatenation at zz1 treats Nothing as an empty
        ' string, so the first IGST group is appended with nothing before it.
        Dim IGSTPer As String
        ' Per-rate tax buckets for the 5, 12, 18 and 28 percent slabs. Each writer adds a row's
        ' tax to the bucket for its rate before it builds that row's breakdown text, so the text
        ' on row n covers rows 1 to n and only the last row shows the whole bill.
        Dim Cgst5 As Double = 0, Cgst12 As Double = 0, Cgst18 As Double = 0, Cgst28 As Double = 0
        Dim Sgst5 As Double = 0, Sgst12 As Double = 0, Sgst18 As Double = 0, Sgst28 As Double = 0
        ' Only the per-row writer fills the Igst buckets; the grouped writer puts inter-state tax
        ' into the Cgst buckets instead.
        Dim Igst5 As Double = 0, Igst12 As Double = 0, Igst18 As Double = 0, Igst28 As Double = 0
        ' With the new-row placeholder on, the grid's last row is always the empty entry row. That
        ' is why the empty check below compares Count - 1 with 0 and every grid loop stops at
        ' Count - 2. The placeholder is turned off again at the end of the non-empty path.
        dgviewitem.AllowUserToAddRows = True
        ' Box split of the current row, used only by the per-row writer when boxes are printed;
        ' pcsbox holds the loose pieces left over after whole boxes.
        Dim box_qty As Integer = 0
        Dim pcsbox As Double = 0
        ' Holds fetch_uom's equating unit as text; VB converts it to a number in the division and
        ' Mod of the box split.
        Dim equatig_unit As String
        Dim i As Integer
        Dim j As Integer
        ' Either empty or a dash followed by the row's batch code, appended to the description in
        ' the per-row writer.
        Dim BatchCode As String = ""
        Dim cess As Double = 0
        ' Holds a bracketed quantity-and-unit suffix for the per-row writer's description. Only
        ' some branches assign it, so it keeps its value between rows unless the current branch
        ' sets it.
        Dim AvgRate As String
        ' In the COMPUTER writers qty holds the line description text, not a number: item,
        ' subcategory and, when serials exist, the joined serial numbers.
        Dim qty As String
        Dim minimize_round As String
        Dim gst_type As String
        ' Comma-joined serial numbers of every grid row that matches the current row; it is
        ' rebuilt from empty for each outer row.
        Dim slno As String
        Dim Num2Words As String
        Dim dt As New DataTable
        Dim dt1 As New DataTable
        ' Company profile row, read by index. Column 0 goes to company1, 1 is the multi-line
        ' address, 2 is the phone, 3 the mobile, 4 the email, 5 cst, 7 Caption, and 8 starts the
        ' gsd_no line. Turnover is read by name.
        dt = co.fetchcompanydetails()
        ' Billing settings row for the current company, read by name and by the indexes 0, 30, 31,
        ' 32 and 33. Only row 0 is used, so an empty result throws on the next line.
        dt1 = op.selecttype(fetch_company)
        minimize_round = dt1.Rows(0)("minimize_roundoff")

        ' BillType is overwritten here and again below, so a value passed by the caller never
        ' reaches any comparison.
        BillType = dt1.Rows(0)("billing_mode")
        ' group_by_print is a field; YES makes Print8Form show its group button at the end of the
        ' GST route.
        group_by_print = dt1.Rows(0)("group_by_print")


        Dim namepan As String = ""
        ' When the tax-invoice type is Yes, the bill is tagged B2B if a customer GST number was
        ' typed and B2C if not. The tag ends the gsd_no header line; with any other setting
        ' namepan stays empty.
        If dt1.Rows(0)("taxinvoicetype") = "Yes" Then
            namepan = IIf(txtgst.Text.Trim = "", "B2C", "B2B")
        End If

        ' With the placeholder on, Count - 1 is the number of entered rows, so 0 means the bill
        ' has no items. Focus returns to the invoice number and nothing is written or printed.
        If dgviewitem.Rows.Count - 1 = 0 Then
            MsgBox("Try again", MsgBoxStyle.Information)
            txtInvoiceNo.Focus()
        Else

            Dim bill_notype As String
            Dim dt5 As New DataTable
            ' The first cell of the retail setting decides the route. YES sends the GST path to
            ' xx1; anything else goes straight on to yy1.
            dt5 = fc.load_set_retail()
            bill_notype = dt5.Rows(0)(0)
            Dim dt4 As New DataTable
            ' billing_mode is read again from a fresh settings query. Every branch below compares
            ' this value with NORMAL, COMPOUND, COMPOUND TMR or FIXED HALF.
            dt4 = op.selecttype(fetch_company)

            BillType = dt4.Rows(0)("billing_mode")

            ' cb1 picks the output. Checked fills the GST staging tables and opens the GST report;
            ' unchecked builds the plain duplicate bill in duplicatebillmaster.
            If cb1.Checked = True Then
                Dim GST_Status As String = fc.load_GST_Status()

                ' Both staging tables are emptied whole, not by bill number, so they hold one bill
                ' at a time and any rows left by another print are lost. Each insert below closes
                ' dupcon again.
                Dim cmd2 As New SqlClient.SqlCommand("truncate table All_Bill_Master;truncate table All_Bill_Master1", dupcon)
                ' Opens the connection only when it is closed, because calling Open on an already
                ' open SqlConnection throws InvalidOperationException.
                If dupcon.State = ConnectionState.Closed Then dupcon.Open()
                cmd2.ExecuteNonQuery()

                slno = ""
                Num2Words = ""
                qty = ""
                AvgRate = ""
                ' The GoTo skips the yy1 writers. The xx1 block jumps back to yy1 itself when
                ' TrnType is not W, so the retail setting changes the output only for W
                ' transactions.
                If bill_notype = "YES" Then
                    GoTo xx1
                End If
' yy1 is reached either by falling through or by the jump from xx1, and after its writer finishes
' it leaves through GoTo zz1.
yy1:
                ' COMPUTER bills are written twice. Each grid row first goes to All_Bill_Master1,
                ' then a GROUP BY over that table produces one All_Bill_Master row per distinct
                ' line. Identical items with different serial numbers therefore print as one line
                ' with a summed quantity.
                If SoftType = "COMPUTER" Then


                    ' The outer loop walks the entered rows. The inner loop compares the current
                    ' row with every entered row, itself included.
                    For i = 0 To dgviewitem.Rows.Count - 2
                        slno = ""
                        For j = 0 To dgviewitem.Rows.Count - 2

                            ' Rows match when Cells(2), Cells(3), the subcategory and the unit
                            ' price in Cells(6) are all equal. Example: three rows of the same
                            ' item at 500 with serials A1, A2 and A3 each get slno A1,A2,A3 in
                            ' grid order. All three inserts then share one description and fall
                            ' into one group later.
                            If dgviewitem.Rows(i).Cells(2).Value = dgviewitem.Rows(j).Cells(2).Value And dgviewitem.Rows(i).Cells(3).Value = dgviewitem.Rows(j).Cells(3).Value And dgviewitem.Rows(i).Cells("colsubcategory").Value = dgviewitem.Rows(j).Cells("colsubcategory").Value And dgviewitem.Rows(i).Cells(6).Value = dgviewitem.Rows(j).Cells(6).Value Then
                                If slno = "" Then
                                    slno = dgviewitem.Rows(j).Cells("colBatterySlNo").Value.ToString
                                Else
                                    slno = slno + "," + dgviewitem.Rows(j).Cells("colBatterySlNo").Value.ToString
                                End If
                            End If
                        Next
                        ' A serial of nill marks an item without serials. Its description is only
                        ' item and subcategory, with no joined list.
                        If Not dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString = "nill" Then
                            qty = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & slno
                        Else
                            qty = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value
                        End If
                        ' fetchhsn's result is stored in caption, which is one of the GROUP BY
                        ' columns, so rows with different HSN values never merge.
                        Dim HSN_NO As String = fetchhsn(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)
                        ' The remarks column receives the row's own serial through @slno; the
                        ' grouped query below does not select it.
                        Dim cmd As New SqlClient.SqlCommand("INSERT INTO All_Bill_Master1(company, Item_Name, Tax, Qty, Unit_Price,total,dis,batchcode,subcategory,remarks,bill_no,total1,cgstamt,sgstamt,cgst,sgst,caption,tax_amt) VALUES (@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total,@dis,@batchcode,@subcategory,@slno,@bill_no,@total1,@cgstamt,@sgstamt,@cgst,@sgst,@caption,@tax_amt)", dupcon)
                        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
                        ' @subcategory receives the description held in qty, and that text is one
                        ' of the keys the GROUP BY merges on.
                        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = qty
                        cmd.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value
                        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                        cmd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                        cmd.Parameters.Add("@dis", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                        cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                        ' batchcode receives the raw subcategory, so it also takes part in
                        ' grouping.
                        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colsubcategory").Value
                        cmd.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString
                        cmd.Parameters.Add("@caption", SqlDbType.VarChar, 100).Value = HSN_NO

                        ' When settings column 31 is True, the invoice number is stored as typed;
                        ' otherwise its first character is dropped, so S125 is stored as 125. An
                        ' empty invoice box makes Remove throw ArgumentOutOfRangeException.
                        If dt1.Rows(0)(31) = True Then
                            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                        Else
                            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                        End If


                        ' With after-tax sales on, total is the net value less the line discount;
                        ' otherwise total is the net value as it stands. total1 is the same in
                        ' both branches: net value less discount plus the line tax, e.g. 1000 - 50
                        ' + 171 = 1121.
                        If dt1.Rows(0)("after_tax_sales") = "YES" Then
                            Dim VAL_AFTER As Double = Val(dgviewitem.Rows(i).Cells("colNetVal").Value)

                            Dim cgst_after As Double = (Val(VAL_AFTER) - Val(dgviewitem.Rows(i).Cells("coldis").Value)) * Val(dgviewitem.Rows(i).Cells(7).Value / 100)

                            cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = (Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value))

                            cmd.Parameters.Add("@Total1", SqlDbType.Money, 100).Value = (Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value)) + Val(dgviewitem.Rows(i).Cells("colTaxAmt").Value)
                        Else
                            cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells("colNetVal").Value
                            cmd.Parameters.Add("@Total1", SqlDbType.Money, 100).Value = (Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value)) + Val(dgviewitem.Rows(i).Cells("colTaxAmt").Value)
                        End If
                        ' tax_amt is the line's whole tax. The grouped query sums it per line, and
                        ' the inter-state breakdown later adds it to the buckets.
                        cmd.Parameters.Add("@tax_amt", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colTaxAmt").Value)


                        Dim cmp_intra As String = ""

                        ' The customer state is trimmed and upper-cased on the form side only, so
                        ' state must hold the upper-case name for a match to count as intra-state.
                        ' Any other text, an empty box included, counts as inter-state.
                        If cmbstate.Text.Trim.ToUpper = state Then
                            cmp_intra = "Intra State"
                        Else
                            cmp_intra = "Inter State"
                        End If

                        ' For inter-state lines the single tax figure goes into the cgst columns,
                        ' taken from the grid's SGST cells, and the sgst columns are zeroed. The
                        ' grouped insert later reads these cgst columns as the IGST rate and
                        ' amount.
                        If cmp_intra = "Inter State" Then
                            cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                            cmd.Parameters.Add("@SGST", SqlDbType.Float).Value = 0
                            cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = 0
                            cmd.Parameters.Add("@cgst", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colSGST").Value)
                        Else
                            ' Intra-state lines keep both halves, each taken from its own grid
                            ' column.
                            cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                            cmd.Parameters.Add("@SGST", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colSGST").Value)

                            cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                            cmd.Parameters.Add("@cgst", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colCGST").Value)
                        End If

                        ' Each insert opens dupcon if needed and closes it right after. The GROUP
                        ' BY fill below therefore starts on a closed connection, which
                        ' SqlDataAdapter.Fill opens and closes by itself.
                        If dupcon.State = ConnectionState.Closed Then
                            dupcon.Open()
                        End If
                        cmd.ExecuteNonQuery()
                        dupcon.Close()
                    Next

                    Dim SDA1 As New SqlClient.SqlDataAdapter
                    Dim dt11 As New DataTable
                    Dim query1 As String
                    ' Rows merge only when company, Item_name, batchcode, Tax, Unit_Price,
                    ' subcategory, cgst, sgst and caption all match; Qty, Total, total1, cgstamt,
                    ' sgstamt and tax_amt are summed. Example: two rows of qty 1, total 500 and
                    ' tax_amt 90 with the same description become one row of qty 2, total 1000 and
                    ' tax_amt 180.
                    query1 = "SELECT        company, Item_name, batchcode, Tax, Unit_Price, SUM(Qty) AS qty, SUM(Total) AS Total, subcategory,sum(total1) as total1,sum(cgstamt)as cgstamt,sum(sgstamt) as sgstamt,cgst,sgst,caption,sum(tax_amt) as tax_amt FROM  ALL_BILL_MASTER1 GROUP BY company, Item_name, batchcode, Tax, Unit_Price, subcategory,cgst,sgst,caption"
                    SDA1 = New SqlClient.SqlDataAdapter(query1, dupcon)
                    SDA1.Fill(dt11)
                    ' i now counts groups in dt11, while the grid reads in this loop (serial, mrp,
                    ' nos, pcs, HSN, unit and GrantTotal1) use the same index. The index stays in
                    ' range because grouping never yields more rows than were inserted.
                    For i = 0 To dt11.Rows.Count - 1

                        Dim cmpp As String
                        ' The state test gives the same answer for every group, since it depends
                        ' only on the form.
                        If cmbstate.Text.Trim.ToUpper = state Then
                            cmpp = "Intra State"
                        Else
                            cmpp = "Inter State"
                        End If

                        Dim gstype As String

                        ' gstype labels the first breakdown line. gst_type is set to SGST only for
                        ' intra-state bills, which is the only case where the SGST line is built.
                        If cmpp = "Inter State" Then
                            gstype = "IGST"
                        Else
                            gstype = "CGST"
                            gst_type = "SGST"
                        End If
                        Dim Turnover As String = IIf(IsDBNull(dt.Rows(0)("Turnover")), "Less than INR 1.5 Cr", dt.Rows(0)("Turnover"))
                        ' Writes one All_Bill_Master row per group. The shop header, customer
                        ' block and bill totals are repeated on every row next to the group's own
                        ' line values.
                        Dim cmd As New SqlClient.SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,formtype,cgstprint,sgstprint,cgsttot,sgsttot,GrantTotal1,cess_new) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@rate,@gsd_no,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@IGSTper,@IGSTamt,@formtype,@cgstprint,@sgstprint,@cgsttot,@sgsttot,@GrantTotal1,@cess_new)", dupcon)
                        If dt1.Rows(0)(31) = True Then
                            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                        Else
                            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                        End If
                        ' The txtCess text goes to a Float parameter without conversion. It
                        ' becomes a number only when the command executes, so an empty or
                        ' non-numeric box fails there.
                        cmd.Parameters.Add("@cess_new", SqlDbType.Float, 500).Value = txtCess.Text
                        cmd.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dt.Rows(0)(0)
                        cmd.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dt.Rows(0)(7)
                        ' gsd_no joins settings text from company column 8 with the shop state,
                        ' the state code and the B2B/B2C tag, separated by pipes.
                        cmd.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = dt.Rows(0)(8) & "| State-" & state & "| State Code-" & stcode & "         " & namepan

                        Dim email As String = ""
                        If dt.Rows(0)(4).ToString <> "" Then
                            email = ", Email:" & dt.Rows(0)(4).ToString.ToLower
                        End If
                        ' FIXED HALF prints the shop address alone. Other layouts add a second
                        ' line with phone, mobile and, when one is stored, the lower-cased email.
                        ' CR and LF are each replaced by a comma, so a CRLF break becomes two
                        ' commas: 12 Main St, CRLF, Town gives 12 Main St,,Town.
                        If BillType <> "FIXED HALF" Then
                            Dim dd As String = dt.Rows(0)(1)
                            Dim d As String = dd.Replace(vbCr, ",").Replace(vbLf, ",")
                            cmd.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = d & vbCrLf & " Ph:" & dt.Rows(0)(2) & ", Mob:" & dt.Rows(0)(3) & email
                        Else
                            Dim dd As String = dt.Rows(0)(1)
                            Dim d As String = dd.Replace(vbCr, ",").Replace(vbLf, ",")
                            cmd.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = d
                        End If


                        cmd.Parameters.Add("@freight", SqlDbType.Money).Value = Val(txtfright.Text.Trim)
                        ' These header fields are copied raw from the company row; a DBNull there
                        ' is sent to the table as a database null.
                        cmd.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dt.Rows(0)(2)
                        cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dt.Rows(0)(3)
                        cmd.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dt.Rows(0)(4)
                        cmd.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dt.Rows(0)(5)

                        ' The serial column takes the grid row at the group's index, not a value
                        ' from the group.
                        cmd.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                        cmd.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                        cmd.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtCST.Text.Trim
                        cmd.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtgst.Text.Trim.ToUpper
                        ' The parameter converts the short date string back to DateTime at execute
                        ' time. The time of day is dropped, and the parse follows the current
                        ' culture.
                        cmd.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cmpp
                        ' qty is the group's summed quantity, not the quantity of a single grid
                        ' row.
                        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dt11.Rows(i).Item("qty")
                        ' Vat_Amount receives the text of txtprint_round, and Cess_Amount receives
                        ' DecNo, the same value that is also sent as decno.
                        cmd.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtprint_round.Text
                        cmd.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo

                        cmd.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = txtSubTotal.Text.Trim

                        cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                        cmd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dt11.Rows(i).Item("Unit_Price")
                        ' Math.Round with 0 digits uses banker's rounding for Double, so 10.5
                        ' becomes 10 and 11.5 becomes 12.
                        cmd.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Math.Round(Val(txtGrandTotal.Text.Trim), 0)

                        ' The whole-bill taxable value is taken from the form as subtotal minus
                        ' total tax, e.g. 1180 - 180 = 1000, and it is the same on every row.
                        cmd.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)

                        Dim pno As String = ""
                        Dim veh As String = ""
                        ' A numeric phone box is added to the customer address as ,Ph- followed by
                        ' the number. Any other text is taken as a vehicle number, upper-cased and
                        ' stored in formtype. For example, 12345 goes to the address, and kl07 ab
                        ' 12 goes to formtype as KL07 AB 12.
                        If txtphone.Text <> "" And txtphone.Text <> Nothing Then
                            If IsNumeric(txtphone.Text.Trim) Then
                                pno = ",Ph-" & txtphone.Text
                                veh = ""
                            Else
                                pno = ""
                                veh = txtphone.Text.Trim.ToUpper
                            End If
                        End If

                        ' The customer block is the typed address, a line break, then the state
                        ' name, ,Code- with the state code, and the phone suffix if there is one.
                        cmd.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim & vbCrLf & cmbstate.Text & ",Code-" & txtst_code.Text & pno
                        cmd.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = dgviewitem.Rows(i).Cells("colmrp").Value

                        ' nos prefers colQty and falls back to Cells(4) only when colQty holds
                        ' DBNull.
                        If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                            cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                        Else
                            cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                        End If


                        cmd.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colPcs").Value)

                        Dim HSN_NO As String = fetchhsn(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)
                        ' Description and HSN come from the group, so a merged line prints once
                        ' with its joined serials.
                        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dt11.Rows(i)("subcategory")
                        cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = dt11.Rows(i)("caption")
                        ' In this writer @dis carries the freight box, not a discount.
                        cmd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(txtfright.Text)
                        cmd.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                        cmd.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                        ' num2words holds fetchunit's unit text for the item, not an amount in
                        ' words.
                        cmd.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = fetchunit(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)


                        ' The heading is chosen by the first rule that matches. COMPOUND bills
                        ' print BILL OF SUPPLY. Otherwise the cash/credit-in-print setting prints
                        ' both words, the tax-invoice type Yes prints TAX INVOICE alone, and in
                        ' every other case the payment boxes decide.
                        If BillType = "COMPOUND" Then
                            cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "BILL OF SUPPLY"
                        Else
                            If dt1.Rows(0)("cashCredit_in_Print") = True Then
                                cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "TAX INVOICE, CASH/CREDIT"
                            Else
                                If dt1.Rows(0)("taxinvoicetype") = "Yes" Then
                                    cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "TAX INVOICE"
                                Else
                                    ' CASH is printed only when cash plus paid amount equals the
                                    ' grand total exactly. For example, 500 + 0 against 500 gives
                                    ' CASH, and 300 + 100 against 500 gives CREDIT.
                                    cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf((Val(txtcamt.Text) + Val(txtPAmt.Text)) = Val(txtGrandTotal.Text), "TAX INVOICE, CASH", "TAX INVOICE, CREDIT")
                                End If
                            End If
                        End If
                        ' Settings column 32 adds the shop name from fetch_company after For, in
                        ' the signature line; otherwise only For, is stored.
                        If dt1.Rows(0)(32) = True Then
                            cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & fetch_company()
                        Else
                            cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                        End If

                        cmd.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = veh

                        ' Settings column 33 is passed on as the text YES or NO.
                        If dt1.Rows(0)(33) = True Then
                            cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                        Else
                            cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                        End If


                        cess = (Val(dgviewitem.Rows(i).Cells("colcess").Value) / ((Val(dgviewitem.Rows(i).Cells("colQuantity").Value) * Val(dgviewitem.Rows(i).Cells("colPcs").Value))))

                        ' rate is the unit price grossed up by its tax percent: 100 at 18 percent
                        ' gives 100 * 18 / 100 + 100 = 118.
                        cmd.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(((dgviewitem.Rows(i).Cells(6).Value * Val(dgviewitem.Rows(i).Cells(7).Value) / 100) + Val(dgviewitem.Rows(i).Cells(6).Value)))

                        ' The money columns take the group's sums; GrantTotal1 alone is read from
                        ' the grid row at the same index.
                        cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = dt11.Rows(i)("Total")
                        cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dt11.Rows(i)("tax")
                        cmd.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dt11.Rows(i)("tax_amt")
                        cmd.Parameters.Add("@Total1", SqlDbType.Money, 100).Value = dt11.Rows(i)("total1")
                        cmd.Parameters.Add("@GrantTotal1", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells("colNetVal").Value)
                        ' Inter-state groups move their cgst pair into the IGST columns and zero
                        ' both halves. Intra-state groups keep CGST and SGST and zero IGST.
                        If cmpp = "Inter State" Then

                            cmd.Parameters.Add("@CGSTper", SqlDbType.Float).Value = 0
                            cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = 0
                            cmd.Parameters.Add("@SGSTper", SqlDbType.Float).Value = 0
                            cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = 0
                            cmd.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = dt11.Rows(i)("cgst")
                            cmd.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = dt11.Rows(i)("cgstamt")


                        Else
                            cmd.Parameters.Add("@CGSTper", SqlDbType.Float).Value = dt11.Rows(i)("cgst")
                            cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = dt11.Rows(i)("cgstamt")
                            cmd.Parameters.Add("@SGSTper", SqlDbType.Float).Value = dt11.Rows(i)("sgst")
                            cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = dt11.Rows(i)("sgstamt")
                            cmd.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = 0
                            cmd.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = 0
                        End If
                        ' COMPOUND bills never carry reverse-charge text in batchcode.
                        If BillType = "COMPOUND" Then
                            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = ""
                        Else
                            ' Reverse-charge totals are running sums over the rows written so far.
                            ' Each row carries a larger figure and only the last row holds the
                            ' full amount. Example: CGST 9 then 18 gives 9 on the first row and 27
                            ' on the second. Inter state sums the group's whole tax instead.
                            If cmbadv.Text = "REVERSE CHARGE" Then
                                totcgstamt = totcgstamt + Val(dt11.Rows(i)("cgstamt"))
                                totsgstamt = totsgstamt + Val(dt11.Rows(i)("sgstamt"))
                                totigstamt = totigstamt + dt11.Rows(i)("tax_amt")
                                Dim ssss As String
                                If cmpp = "Intra State" Then
                                    ssss = "     CGST|SGST -     Rs.  " & Val(totcgstamt) & "        |       Rs.  " & Val(totsgstamt)
                                Else
                                    ssss = "     IGST -     Rs.  " & totigstamt
                                End If

                                cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = " Amount of Tax Subject to Reverse Charges :" & ssss
                            Else
                                cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = ""
                            End If
                        End If

                        ' remarks holds the txtTin text after one leading space, or stays empty
                        ' when the box is blank.
                        cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 5000).Value = IIf(txtTin.Text.Trim = "", "", " " & txtTin.Text.Trim)


                        ' Only NORMAL bills get the per-rate breakdown strings. Every other type
                        ' stores the state name in tin and blank breakdown fields.
                        If BillType = "NORMAL" Then

                            ' Rates are matched exactly against 5, 12, 18 and 28. A line at any
                            ' other rate adds to no bucket and does not appear in the breakdown
                            ' text.
                            Dim TP As Double = dt11.Rows(i)("tax")

                            If cmpp = "Inter State" Then

                                ' Inter-state IGST amounts (the group's whole tax) go into the Cgst buckets
                                ' and are labelled with the full rate behind the IGST prefix.
                                If TP = 5 Then
                                    Cgst5 = Cgst5 + dt11.Rows(i)("tax_amt")
                                End If
                                If TP = 12 Then
                                    Cgst12 = Cgst12 + dt11.Rows(i)("tax_amt")
                                End If
                                If TP = 18 Then
                                    Cgst18 = Cgst18 + dt11.Rows(i)("tax_amt")
                                End If
                                If TP = 28 Then
                                    Cgst28 = Cgst28 + dt11.Rows(i)("tax_amt")
                                End If

                                ' In this writer tin always holds the literal CGST and
                                ' BillTypeInPrint the literal SGST; the labelled amounts go into
                                ' cgstprint and sgstprint.
                                cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = "CGST"
                                ' The inter-state breakdown is IGST followed by each non-zero slab
                                ' in the order 5, 12, 18, 28 with its unrounded running amount,
                                ' e.g. IGST 12% 60 18% 180.
                                cmd.Parameters.Add("@cgstprint", SqlDbType.VarChar, 500).Value = gstype & IIf(Cgst5 = 0 Or Cgst5 = 0, "", " 5% " & Cgst5) & IIf(Cgst12 = 0 Or Cgst12 = 0, "", " 12% " & Cgst12) & IIf(Cgst18 = 0 Or Cgst18 = 0, "", " 18% " & Cgst18) & IIf(Cgst28 = 0 Or Cgst28 = 0, "", " 28% " & Cgst28)
                                ' The totals come from the form boxes, not from the buckets:
                                ' txtTotaltax for inter-state bills, txtcgstt and txtsgstt for
                                ' intra-state bills.
                                cmd.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = txtTotaltax.Text.Trim
                                cmd.Parameters.Add("@sgstprint", SqlDbType.VarChar, 500).Value = ""
                                cmd.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = 0
                                cmd.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = "SGST"
                            Else
                                ' Intra-state groups add each half of the tax to the matching Cgst
                                ' and Sgst bucket.
                                Dim singroup As Double = dt11.Rows(i)("sgstamt")
                                Dim cengroup As Double = dt11.Rows(i)("cgstamt")

                                If TP = 5 Then
                                    Cgst5 = Cgst5 + cengroup
                                    Sgst5 = Sgst5 + singroup
                                End If
                                If TP = 12 Then
                                    Cgst12 = Cgst12 + cengroup
                                    Sgst12 = Sgst12 + singroup
                                End If
                                If TP = 18 Then
                                    Cgst18 = Cgst18 + cengroup
                                    Sgst18 = Sgst18 + singroup
                                End If
                                If TP = 28 Then
                                    Cgst28 = Cgst28 + cengroup
                                    Sgst28 = Sgst28 + singroup
                                End If

                                cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = "CGST"
                                cmd.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = "SGST"
                                ' Each half is labelled with half the slab and its amount rounded
                                ' to two places, and the slabs always appear in the order 5, 12,
                                ' 18, 28. An 18 percent group with CGST 90 gives CGST 9%:90. If a
                                ' later 5 percent group adds CGST 12.5, the next row reads CGST
                                ' 2.5%:12.5 followed by 9%:90, and each empty slab still leaves
                                ' its separator space.
                                cmd.Parameters.Add("@cgstprint", SqlDbType.VarChar, 500).Value = gstype & IIf(Cgst5 = 0 Or Cgst5 = 0, "", " 2.5%:" & System.Math.Round(Cgst5, 2)) & " " & IIf(Cgst12 = 0 Or Cgst12 = 0, "", " 6%:" & System.Math.Round(Cgst12, 2)) & " " & IIf(Cgst18 = 0 Or Cgst18 = 0, "", " 9%:" & System.Math.Round(Cgst18, 2)) & " " & IIf(Cgst28 = 0 Or Cgst28 = 0, "", " 14%:" & System.Math.Round(Cgst28, 2))
                                cmd.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = txtcgstt.Text.Trim
                                cmd.Parameters.Add("@sgstprint", SqlDbType.VarChar, 500).Value = gst_type & IIf(Sgst5 = 0 Or Sgst5 = 0, "", " 2.5%:" & System.Math.Round(Sgst5, 2)) & " " & IIf(Sgst12 = 0 Or Sgst12 = 0, "", " 6%:" & System.Math.Round(Sgst12, 2)) & " " & IIf(Sgst18 = 0 Or Sgst18 = 0, "", " 9%:" & System.Math.Round(Sgst18, 2)) & " " & IIf(Sgst28 = 0 Or Sgst28 = 0, "", _
                                    " 14%:" & System.Math.Round(Sgst28, 2))
                                cmd.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = txtsgstt.Text.Trim
                            End If

                        Else
                            ' Non-NORMAL types put the customer state name in tin and the bill
                            ' type itself in BillTypeInPrint, with zero tax totals.
                            cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = cmbstate.Text.Trim


                            cmd.Parameters.Add("@cgstprint", SqlDbType.VarChar, 500).Value = ""
                            cmd.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = 0
                            cmd.Parameters.Add("@tindetails", SqlDbType.VarChar, 500).Value = ""

                            cmd.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = 0


                            cmd.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType
                            cmd.Parameters.Add("@sgstprint", SqlDbType.VarChar, 500).Value = ""

                        End If
                        If dupcon.State = ConnectionState.Closed Then
                            dupcon.Open()
                        End If
                        cmd.ExecuteNonQuery()
                        dupcon.Close()

                    Next

                    ' Switches the buttons so the bill can be printed anew or reprinted but not
                    ' sent through BtnPrint1 again; the same switch follows each writer.
                    btnPrintNew.Enabled = True
                    BtnPrint1.Enabled = False
                    btnReprint.Enabled = True
                Else

                    ' The per-row writer serves every software type except COMPUTER. It writes one
                    ' All_Bill_Master row per grid row, with no grouping and no All_Bill_Master1
                    ' step.
                    For i = 0 To dgviewitem.Rows.Count - 2

                        Dim cmpp As String
                        If cmbstate.Text.Trim.ToUpper = state Then
                            cmpp = "Intra State"
                        Else
                            cmpp = "Inter State"
                        End If
                        Dim cmpp1 As String
                        If cmpp = "Inter State" Then
                            cmpp1 = "IGST"
                        Else
                            cmpp1 = "CGST"
                            gst_type = "SGST"
                        End If
                        Dim Turn_Over As String
                        Turn_Over = IIf(IsDBNull(dt.Rows(0)("Turnover")), "Less than INR 1.5 Cr", dt.Rows(0)("Turnover"))

                        ' This insert also fills box_pcs, freight, fina_year and bcess, on top of
                        ' the columns the grouped writer fills.
                        Dim cmd As New SqlClient.SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,formtype,cgstprint,sgstprint,cgsttot,sgsttot,GrantTotal1,box_pcs,cess_new,freight,fina_year,bcess) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@rate,@gsd_no,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@IGSTper,@IGSTamt,@formtype,@cgstprint,@sgstprint,@cgsttot,@sgsttot,@GrantTotal1,@box_pcs,@cess_new,@freight,@uom,@bcess)", dupcon)
                        ' bcess takes the grid's cess cell as it is, while cess_new takes the
                        ' bill's cess box.
                        cmd.Parameters.Add("@bcess", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells("colcess").Value
                        ' The fina_year column receives the item's sale unit from fetch_uom
                        ' through the @uom parameter.
                        cmd.Parameters.Add("@uom", SqlDbType.VarChar, 100).Value = fetch_uom(dgviewitem.Rows(i).Cells("colitemcode").Value, "sunit")


                        If dt1.Rows(0)(31) = True Then
                            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                        Else
                            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                        End If
                        cmd.Parameters.Add("@cess_new", SqlDbType.Float, 900).Value = txtCess.Text.Trim
                        cmd.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dt.Rows(0)(0)
                        cmd.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dt.Rows(0)(7)
                        cmd.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = dt.Rows(0)(8) & "| State-" & state & "| State Code-" & stcode & "      " & namepan

                        Dim email As String = ""
                        If dt.Rows(0)(4).ToString <> "" Then
                            email = ", Email:" & dt.Rows(0)(4).ToString.ToLower
                        End If
                        If BillType <> "FIXED HALF" Then
                            Dim dd As String = dt.Rows(0)(1)
                            Dim d As String = dd.Replace(vbCr, ",").Replace(vbLf, ",")
                            ' Unlike the grouped writer, the phone part follows the address on the
                            ' same line, with no CRLF in between.
                            cmd.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = d & " Ph:" & dt.Rows(0)(2) & ", Mob:" & dt.Rows(0)(3) & email
                        Else
                            Dim dd As String = dt.Rows(0)(1)
                            Dim d As String = dd.Replace(vbCr, ",").Replace(vbLf, ",")
                            cmd.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = d
                        End If
                        cmd.Parameters.Add("@freight", SqlDbType.Money).Value = Val(txtfright.Text.Trim)
                        cmd.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dt.Rows(0)(2)
                        cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dt.Rows(0)(3)
                        cmd.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dt.Rows(0)(4)
                        cmd.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dt.Rows(0)(5)

                        cmd.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                        cmd.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                        cmd.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtCST.Text.Trim
                        cmd.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtgst.Text.Trim.ToUpper
                        cmd.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cmpp
                        ' qty is the raw grid quantity of this row.
                        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                        cmd.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtprint_round.Text
                        cmd.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                        cmd.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = txtSubTotal.Text.Trim
                        cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)


                        ' With after-tax sales on and an In tax type, the per-unit discount is
                        ' added back to the price. A price of 95 with a line discount of 10 over
                        ' quantity 2 gives 95 + 10 / 2 = 100. Every other row stores Cells(6)
                        ' unchanged.
                        If dt1.Rows(0)("after_tax_sales") = "YES" And dgviewitem.Rows(i).Cells("coltax_type").Value.ToString = "In" Then

                            cmd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value + (dgviewitem.Rows(i).Cells("coldis").Value / dgviewitem.Rows(i).Cells("colQty").Value)
                        Else
                            cmd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                        End If

                        cmd.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Math.Round(Val(txtGrandTotal.Text.Trim), 0)
                        cmd.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)
                        Dim pno As String = ""
                        Dim veh As String = ""
                        If txtphone.Text <> "" And txtphone.Text <> Nothing Then
                            If IsNumeric(txtphone.Text.Trim) Then
                                pno = ",Ph-" & txtphone.Text
                                veh = ""
                            Else
                                pno = ""
                                veh = txtphone.Text.Trim.ToUpper
                            End If
                        End If
                        ' With tmr on, formtype and remarks get Vehicle No: followed by the phone
                        ' box text, whether or not that text is numeric. This replaces the
                        ' phone/vehicle split made just above.
                        If tmr.ToUpper = "YES" Then
                            veh = "Vehicle No:  " & txtphone.Text.Trim.ToUpper
                        End If
                        cmd.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim & vbCrLf & cmbstate.Text & ",Code-" & txtst_code.Text & pno
                        cmd.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = dgviewitem.Rows(i).Cells("colmrp").Value

                        If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                            cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                        Else
                            cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                        End If

                        ' When boxes are printed and the item's purchase unit is BOX, pcs gets
                        ' whole boxes and box_pcs the loose pieces. A non-box item keeps its
                        ' colbox value as box_pcs and stores 0 pieces.
                        If box_in_print.ToUpper = "YES" Then

                            If fetch_uom(dgviewitem.Rows(i).Cells("colitemcode").Value, "punit").ToUpper = "BOX" Then
                                equatig_unit = fetch_uom(dgviewitem.Rows(i).Cells("colitemcode").Value, "equatingunit")
                                box_qty = dgviewitem.Rows(i).Cells("colQuantity").Value / equatig_unit
                                ' Loose pieces are the quantity modulo the equating unit: 25
                                ' pieces at 12 per box leave 1.
                                pcsbox = Val(dgviewitem.Rows(i).Cells("colQuantity").Value) Mod equatig_unit
                                ' Whole boxes come from the text of colbox cut at its first dot,
                                ' so 2.08 becomes 2, and text with no dot is used whole. CInt then
                                ' needs that text to be numeric.
                                Dim nospack As String = dgviewitem.Rows(i).Cells("colbox").Value
                                Dim n As Integer = (nospack).IndexOf(".")
                                Dim no As String
                                If (n > 0) Then
                                    no = nospack.Substring(0, n)
                                Else
                                    no = nospack
                                End If


                                cmd.Parameters.Add("@box_pcs", SqlDbType.Float, 100).Value = pcsbox


                                cmd.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = CInt(no)
                            Else

                                cmd.Parameters.Add("@box_pcs", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colbox").Value)
                                cmd.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = 0
                            End If
                        Else
                            ' With box printing off, box_pcs is 0 and pcs is the grid's colPcs
                            ' value.
                            cmd.Parameters.Add("@box_pcs", SqlDbType.Float, 100).Value = 0
                            cmd.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colPcs").Value)
                        End If

                        ' The HSN lookup result decides where the HSN is printed and what the
                        ' description contains.
                        Dim HSN_NO As String = fetchhsn(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)

                        ' SoftType is never COMPUTER in this writer, so this branch serves
                        ' BATTERY. Its description is item, subcategory and serial.
                        If SoftType = "BATTERY" Or SoftType = "COMPUTER" Then
                            If HSN_NO <> "" Then
                                ' When turnover is stored as Less than INR 1.5 Cr, or is missing
                                ' (which reads the same), the HSN is appended to the description
                                ' and Item_Name is left empty. Otherwise the HSN goes into
                                ' Item_Name on its own.
                                If Turn_Over = "Less than INR 1.5 Cr" Then
                                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & " , HSN-" & HSN_NO
                                    cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                                Else
                                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & ""
                                    cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = HSN_NO
                                End If
                            Else
                                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value
                                cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                            End If
                        Else
                            If HSN_NO <> "" Then
                                If Turn_Over = "Less than INR 1.5 Cr" Then
                                    ' For other software, a bracketed quantity-and-unit suffix is
                                    ' added when tmr is anything other than NO, or when tmr is NO
                                    ' and the bill type is COMPOUND TMR. Quantity 5 with a unit
                                    ' text of KG gives (5KG).
                                    If tmr.ToUpper = "NO" Then
                                        If BillType = "COMPOUND TMR" Then
                                            AvgRate = "(" & Val(dgviewitem.Rows(i).Cells("colQuantity").Value) & fetchunit(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colitemcode").Value) & ")"
                                        Else
                                            AvgRate = ""
                                        End If

                                    Else
                                        AvgRate = "(" & Val(dgviewitem.Rows(i).Cells("colQuantity").Value) & fetchunit(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colitemcode").Value) & ")"
                                    End If
                                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " " & AvgRate & " " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value
                                    cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = HSN_NO
                                Else
                                    ' A row whose serial is nill prints no serial. This branch
                                    ' puts no space before the serial, and AvgRate keeps whatever
                                    ' the last branch that set it left there.
                                    Dim slnoo As String = ""
                                    If dgviewitem.Rows(i).Cells("colBatterySlNo").Value <> "nill" Then
                                        slnoo = dgviewitem.Rows(i).Cells("colBatterySlNo").Value
                                    End If
                                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " " & AvgRate & slnoo
                                    cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = HSN_NO
                                End If
                            Else
                                ' Without an HSN, the description is the item, then the
                                ' subcategory unless boxes are printed, then the quantity suffix
                                ' for any tmr other than NO, then a dash and the batch code when
                                ' BatchCode_InPrint is YES.
                                AvgRate = ""
                                If tmr.ToUpper = "NO" Then
                                    AvgRate = ""
                                Else
                                    AvgRate = "(" & Val(dgviewitem.Rows(i).Cells("colQuantity").Value) & fetchunit(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colitemcode").Value) & ")"
                                End If
                                If dt1.Rows(0)("BatchCode_InPrint") = "YES" Then
                                    BatchCode = "-" & dgviewitem.Rows(i).Cells("colbcode").Value
                                Else
                                    BatchCode = ""
                                End If
                                Dim subcat As String = ""
                                ' Box printing moves the subcategory out of the description; it
                                ' goes into batchcode instead.
                                If box_in_print.ToUpper = "YES" Then
                                    subcat = ""
                                Else
                                    subcat = dgviewitem.Rows(i).Cells("colsubcategory").Value
                                End If
                                cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & subcat & " " & AvgRate & BatchCode

                            End If
                        End If
                        ' SoftType is not COMPUTER in this writer, so @dis takes the row's
                        ' discount.
                        If SoftType <> "COMPUTER" Then
                            cmd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                        Else
                            cmd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(txtfright.Text)
                        End If

                        cmd.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                        cmd.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                        cmd.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = fetchunit(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)


                        ' The heading follows the same order of rules as in the grouped writer.
                        If BillType = "COMPOUND" Then
                            cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "BILL OF SUPPLY"
                        Else
                            If dt1.Rows(0)("cashCredit_in_Print") = True Then
                                cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "TAX INVOICE, CASH/CREDIT"
                            Else
                                If dt1.Rows(0)("taxinvoicetype") = "Yes" Then
                                    cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "TAX INVOICE"
                                Else
                                    cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf((Val(txtcamt.Text) + Val(txtPAmt.Text)) = Val(txtGrandTotal.Text), "TAX INVOICE, CASH", "TAX INVOICE, CREDIT")
                                End If
                            End If
                        End If
                        If dt1.Rows(0)(32) = True Then
                            cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & fetch_company()
                        Else
                            cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                        End If

                        cmd.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = veh

                        If dt1.Rows(0)(33) = True Then
                            cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                        Else
                            cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                        End If


                        cess = (Val(dgviewitem.Rows(i).Cells("colcess").Value) / ((Val(dgviewitem.Rows(i).Cells("colQuantity").Value) * Val(dgviewitem.Rows(i).Cells("colPcs").Value))))

                        ' rate is grossed up from the grid's unit price in the same way as in the
                        ' grouped writer.
                        cmd.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(((dgviewitem.Rows(i).Cells(6).Value * Val(dgviewitem.Rows(i).Cells(7).Value) / 100) + Val(dgviewitem.Rows(i).Cells(6).Value)))
                        ' The after-tax setting changes only total here: net value less discount
                        ' when it is on, the net value unchanged when it is off. tax, tax_amt,
                        ' total1 and GrantTotal1 are the same either way.
                        If dt1.Rows(0)("after_tax_sales") = "YES" Then
                            Dim VAL_AFTER As Double = Val(dgviewitem.Rows(i).Cells("colNetVal").Value)
                            cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(7).Value)
                            Dim cgst_after As Double = (Val(VAL_AFTER) - Val(dgviewitem.Rows(i).Cells("coldis").Value)) * Val(dgviewitem.Rows(i).Cells(7).Value / 100)

                            cmd.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells("colTaxAmt").Value

                            cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = (Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value))

                            cmd.Parameters.Add("@Total1", SqlDbType.Money, 100).Value = (Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value)) + Val(dgviewitem.Rows(i).Cells("colTaxAmt").Value)

                            cmd.Parameters.Add("@GrantTotal1", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells("colNetVal").Value)
                        Else
                            cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells("colNetVal").Value
                            cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                            cmd.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells("colTaxAmt").Value
                            cmd.Parameters.Add("@Total1", SqlDbType.Money, 100).Value = (Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value)) + Val(dgviewitem.Rows(i).Cells("colTaxAmt").Value)
                            cmd.Parameters.Add("@GrantTotal1", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells("colNetVal").Value)
                        End If


                        ' Inter-state rows put the full rate from Cells(7) and the full tax from
                        ' Cells(9) into the IGST columns.
                        If cmpp = "Inter State" Then
                            cmd.Parameters.Add("@CGSTper", SqlDbType.Float).Value = 0
                            cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = 0
                            cmd.Parameters.Add("@SGSTper", SqlDbType.Float).Value = 0
                            cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = 0
                            cmd.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                            cmd.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(9).Value


                        Else
                            cmd.Parameters.Add("@CGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colCGST").Value)
                            cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                            cmd.Parameters.Add("@SGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colSGST").Value)
                            cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                            cmd.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = 0
                            cmd.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = 0
                        End If

                        If BillType = "COMPOUND" Then
                            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = ""
                        Else
                            ' In this writer the reverse-charge sums read the grid's tax cells,
                            ' and Cells(9) feeds the IGST sum.
                            If cmbadv.Text = "REVERSE CHARGE" Then
                                totcgstamt = totcgstamt + Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                                totsgstamt = totsgstamt + Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                                totigstamt = totigstamt + dgviewitem.Rows(i).Cells(9).Value
                                Dim ssss As String
                                If cmpp = "Intra State" Then
                                    ssss = "     CGST|SGST -     Rs.  " & Val(totcgstamt) & "        |       Rs.  " & Val(totsgstamt)
                                Else
                                    ssss = "     IGST -     Rs.  " & totigstamt
                                End If

                                cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = " Amount of Tax Subject to Reverse Charges :" & ssss
                            Else
                                ' Without reverse charge, box printing stores the subcategory
                                ' here, matching its removal from the description.
                                If box_in_print.ToUpper = "YES" Then
                                    cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colsubcategory").Value
                                Else
                                    cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = ""
                                End If
                            End If
                        End If

                        ' colTaxP holds the full slab used to pick a bucket. It must hold a
                        ' number, because the assignment to Double throws on text or DBNull.
                        Dim TP As Double = dgviewitem.Rows(i).Cells("colTaxP").Value

                        If cmpp = "Inter State" Then

                            ' Inter-state tax fills the Igst buckets from Cells(9).
                            If TP = 5 Then
                                Igst5 = Igst5 + dgviewitem.Rows(i).Cells(9).Value
                            End If
                            If TP = 12 Then
                                Igst12 = Igst12 + dgviewitem.Rows(i).Cells(9).Value
                            End If
                            If TP = 18 Then
                                Igst18 = Igst18 + dgviewitem.Rows(i).Cells(9).Value
                            End If
                            If TP = 28 Then
                                Igst28 = Igst28 + dgviewitem.Rows(i).Cells(9).Value
                            End If

                            ' tin gets the IGST breakdown rounded to two places with three-space
                            ' gaps, cgstprint gets the same amounts unrounded, and BillTypeInPrint
                            ' is left empty.
                            cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = cmpp1 & IIf(Igst5 = 0 Or Igst5 = 0, "", "  5%:" & System.Math.Round(Igst5, 2)) & "   " & IIf(Igst12 = 0 Or Igst12 = 0, "", " 12%:" & System.Math.Round(Igst12, 2)) & "   " & IIf(Igst18 = 0 Or Igst18 = 0, "", " 18%:" & System.Math.Round(Igst18, 2)) & "   " & IIf(Igst28 = 0 Or Igst28 = 0, "", " 28%:" & System.Math.Round(Igst28, 2))

                            cmd.Parameters.Add("@cgstprint", SqlDbType.VarChar, 500).Value = cmpp1 & IIf(Igst5 = 0 Or Igst5 = 0, "", " 5% " & Igst5) & IIf(Igst12 = 0 Or Igst12 = 0, "", " 12% " & Igst12) & IIf(Igst18 = 0 Or Igst18 = 0, "", " 18% " & Igst18) & IIf(Igst28 = 0 Or Igst28 = 0, "", " 28% " & Igst28)
                            cmd.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = txtTotaltax.Text.Trim
                            cmd.Parameters.Add("@sgstprint", SqlDbType.VarChar, 500).Value = ""
                            cmd.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = 0
                            cmd.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = ""
                        Else

                            Dim singroup As Double = dgviewitem.Rows(i).Cells("colsgstamt").Value
                            Dim cengroup As Double = dgviewitem.Rows(i).Cells("colcgstamt").Value



                            If TP = 5 Then
                                Cgst5 = Cgst5 + cengroup
                                Sgst5 = Sgst5 + singroup
                            End If
                            If TP = 12 Then
                                Cgst12 = Cgst12 + cengroup
                                Sgst12 = Sgst12 + singroup
                            End If
                            If TP = 18 Then
                                Cgst18 = Cgst18 + cengroup
                                Sgst18 = Sgst18 + singroup
                            End If
                            If TP = 28 Then
                                Cgst28 = Cgst28 + cengroup
                                Sgst28 = Sgst28 + singroup
                            End If

                            ' For intra-state rows, tin and cgstprint both carry the CGST
                            ' breakdown, and BillTypeInPrint and sgstprint both carry the SGST
                            ' breakdown; the pairs differ only in spacing.
                            cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = cmpp1 & IIf(Cgst5 = 0 Or Cgst5 = 0, "", "  2.5%:" & System.Math.Round(Cgst5, 2)) & "   " & IIf(Cgst12 = 0 Or Cgst12 = 0, "", " 6%:" & System.Math.Round(Cgst12, 2)) & "   " & IIf(Cgst18 = 0 Or Cgst18 = 0, "", " 9%:" & System.Math.Round(Cgst18, 2)) & "   " & IIf(Cgst28 = 0 Or Cgst28 = 0, "", " 14%:" & System.Math.Round(Cgst28, 2))


                            cmd.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = gst_type & IIf(Sgst5 = 0 Or Sgst5 = 0, "", "  2.5%:" & System.Math.Round(Sgst5, 2)) & "   " & IIf(Sgst12 = 0 Or Sgst12 = 0, "", " 6%:" & System.Math.Round(Sgst12, 2)) & "   " & IIf(Sgst18 = 0 Or Sgst18 = 0, "", " 9%:" & System.Math.Round(Sgst18, 2)) & "   " & IIf(Sgst28 = 0 Or Sgst28 = 0, "", " 14%:" & System.Math.Round(Sgst28, 2))


                            cmd.Parameters.Add("@cgstprint", SqlDbType.VarChar, 500).Value = cmpp1 & IIf(Cgst5 = 0 Or Cgst5 = 0, "", " 2.5%:" & System.Math.Round(Cgst5, 2)) & " " & IIf(Cgst12 = 0 Or Cgst12 = 0, "", " 6%:" & System.Math.Round(Cgst12, 2)) & " " & IIf(Cgst18 = 0 Or Cgst18 = 0, "", " 9%:" & System.Math.Round(Cgst18, 2)) & " " & IIf(Cgst28 = 0 Or Cgst28 = 0, "", " 14%:" & System.Math.Round(Cgst28, 2))

                            cmd.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = txtcgstt.Text.Trim

                            cmd.Parameters.Add("@sgstprint", SqlDbType.VarChar, 500).Value = gst_type & IIf(Sgst5 = 0 Or Sgst5 = 0, "", " 2.5%:" & System.Math.Round(Sgst5, 2)) & " " & IIf(Sgst12 = 0 Or Sgst12 = 0, "", " 6%:" & System.Math.Round(Sgst12, 2)) & " " & IIf(Sgst18 = 0 Or Sgst18 = 0, "", " 9%:" & System.Math.Round(Sgst18, 2)) & " " & IIf(Sgst28 = 0 Or Sgst28 = 0, "", " 14%:" & System.Math.Round(Sgst28, 2))

                            cmd.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = txtsgstt.Text.Trim
                        End If


                        ' With tmr on, remarks also gets the vehicle text; otherwise remarks is
                        ' the txtTin text after a space.
                        If tmr.ToUpper = "YES" Then
                            cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = veh
                        Else
                            cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = IIf(txtTin.Text.Trim = "", "", " " & txtTin.Text.Trim)
                        End If
                        ' Same open-if-closed, execute, close sequence as the other writers, so
                        ' every row is its own round trip with no transaction around the bill.
                        If dupcon.State = ConnectionState.Closed Then
                            dupcon.Open()
                        End If
                        cmd.ExecuteNonQuery()
                        dupcon.Close()
                    Next

                    btnPrintNew.Enabled = True
                    BtnPrint1.Enabled = False
                    btnReprint.Enabled = True
                End If
                ' Skips the xx1 block, which is reached only by the jump from the retail check.
                GoTo zz1

' The xx1 writer handles TrnType W. It reprices every row from the stored selling price that
' fetchpprice returns for S_PRICE, instead of using the grid's amounts, and computes the
' whole-bill totals itself.
xx1:
                Dim tot_taxable As Double
                Dim grand_tot As Double
                Dim rate_ex As Double
                Dim s_price As Double
                Dim sgst_amt As Double
                Dim cgst_amt As Double
                Dim rate_in As Double
                Dim price_in As Double
                Dim tot_val As Double
                Dim ii As Integer
                tot_taxable = 0
                grand_tot = 0
                rate_ex = 0
                s_price = 0
                sgst_amt = 0
                cgst_amt = 0
                rate_in = 0
                price_in = 0
                tot_val = 0
                ' Any TrnType other than W jumps back to yy1 and uses the grouped or per-row
                ' writer.
                If TrnType = "W" Then
                    If SoftType = "COMPUTER" Then
                        ' COMPUTER rows are also written to All_Bill_Master1 with the same serial
                        ' joining as in the grouped writer, but with fewer columns and with total
                        ' taken from Cells(8). The loop after this one writes All_Bill_Master
                        ' directly, without grouping.
                        For i = 0 To dgviewitem.Rows.Count - 2
                            slno = ""
                            For j = 0 To dgviewitem.Rows.Count - 2
                                If dgviewitem.Rows(i).Cells(2).Value = dgviewitem.Rows(j).Cells(2).Value And dgviewitem.Rows(i).Cells(3).Value = dgviewitem.Rows(j).Cells(3).Value And dgviewitem.Rows(i).Cells("colsubcategory").Value = dgviewitem.Rows(j).Cells("colsubcategory").Value And dgviewitem.Rows(i).Cells(6).Value = dgviewitem.Rows(j).Cells(6).Value Then
                                    If slno = "" Then
                                        slno = dgviewitem.Rows(j).Cells("colBatterySlNo").Value.ToString
                                    Else
                                        slno = slno + "," + dgviewitem.Rows(j).Cells("colBatterySlNo").Value.ToString
                                    End If
                                End If
                            Next
                            If Not dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString = "nill" Then
                                qty = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & slno
                            Else
                                qty = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value
                            End If
                            Dim cmd As New SqlClient.SqlCommand("INSERT INTO All_Bill_Master1(company, Item_Name, Tax, Qty, Unit_Price,total,dis,batchcode,subcategory,remarks,bill_no) VALUES (@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total,@dis,@batchcode,@subcategory,@slno,@bill_no)", dupcon)
                            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
                            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = qty
                            cmd.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value
                            cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                            cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(8).Value
                            cmd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                            cmd.Parameters.Add("@dis", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                            cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colsubcategory").Value
                            cmd.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString
                            If dt1.Rows(0)(31) = True Then
                                cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                            Else
                                cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                            End If
                            If dupcon.State = ConnectionState.Closed Then
                                dupcon.Open()
                            End If
                            cmd.ExecuteNonQuery()
                            dupcon.Close()
                        Next
                    End If

                    ' Writes one All_Bill_Master row per grid row, using repriced amounts.
                    For i = 0 To dgviewitem.Rows.Count - 2
                        Dim cmpp As String
                        If cmbstate.Text.Trim.ToUpper = state Then
                            cmpp = "Intra State"
                        Else
                            cmpp = "Inter State"
                        End If
                        ' Turn_Over falls back to Less than INR 1.5 Cr when the company row holds
                        ' DBNull, so a missing turnover takes the HSN-in-description layout.
                        Dim Turn_Over As String = IIf(IsDBNull(dt.Rows(0)("Turnover")), "Less than INR 1.5 Cr", dt.Rows(0)("Turnover"))
                        ' This insert has no cgstprint, sgstprint, cgsttot, sgsttot, GrantTotal1
                        ' or box_pcs columns, so this writer does not fill them.
                        Dim cmd As New SqlClient.SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,formtype,cess_new,fina_year) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@rate,@gsd_no,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@IGSTper,@IGSTamt,@formtype,@cess_new,@uom)", dupcon)
                        cmd.Parameters.Add("@uom", SqlDbType.VarChar, 100).Value = fetch_uom(dgviewitem.Rows(i).Cells("colitemcode").Value, "sunit")
                        If dt1.Rows(0)(31) = True Then
                            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                        Else
                            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                        End If
                        cmd.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dt.Rows(0)(0)
                        cmd.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dt.Rows(0)(7)
                        cmd.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = dt.Rows(0)(8) & "| State-" & state & "| State Code-" & stcode & "   " & namepan

                        Dim email As String = ""
                        If dt.Rows(0)(4).ToString <> "" Then
                            email = ", Email:" & dt.Rows(0)(4).ToString.ToLower
                        End If
                        Dim dd As String = dt.Rows(0)(1)
                        If BillType <> "FIXED HALF" Then
                            Dim d As String = dd.Replace(vbCr, ",").Replace(vbLf, ",")
                            cmd.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = d & vbCrLf & " Ph:" & dt.Rows(0)(2) & ", Mob:" & dt.Rows(0)(3) & email
                        Else
                            Dim d As String = dd.Replace(vbCr, ",").Replace(vbLf, ",")
                            cmd.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = d
                        End If
                        cmd.Parameters.Add("@freight", SqlDbType.Money).Value = Val(txtfright.Text.Trim)
                        cmd.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dt.Rows(0)(2)
                        cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dt.Rows(0)(3)
                        cmd.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dt.Rows(0)(4)
                        ' This writer stores the customer state in tin and the txtTin text in
                        ' Cus_Tin, where the other writers use txtCST.
                        cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = cmbstate.Text.Trim
                        cmd.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dt.Rows(0)(5)
                        cmd.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                        cmd.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                        cmd.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                        cmd.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtgst.Text.Trim.ToUpper
                        cmd.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cmpp

                        ' The row's discount, its stored selling price and its piece count
                        ' (quantity times pieces per unit) drive the repricing. Because Val
                        ' returns 0 for non-numeric text, qty_pcs is 0 whenever either cell holds
                        ' such text.
                        Dim dis_amt As Double = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                        s_price = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)
                        Dim net_price As Double = s_price - dis_amt
                        Dim qty_pcs As Double = Val(dgviewitem.Rows(i).Cells("colQuantity").Value) * Val(dgviewitem.Rows(i).Cells("colPcs").Value)
                        Dim cess_flag As Double = 0
                        Dim tax_val As Double
                        Dim tot_with_tax As Double
                        Dim taxable_val As Double
                        ' Tax-inclusive rows treat the stored price as gross. A price of 118 at 18
                        ' percent gives tax_div 1.18, a taxable value of 118 * 2 / 1.18 = 200 for
                        ' two pieces, and tax of 36. Dividing by qty_pcs and multiplying back
                        ' leaves rate_ex at 100 per piece, but a zero piece count makes it NaN.
                        If dgviewitem.Rows(i).Cells("coltax_type").Value.ToString.ToUpper.Trim = "IN" Then
                            If Val(dgviewitem.Rows(i).Cells("colcess").Value) > 0 Then cess_flag = 1
                            Dim tax_div As Double = (100 + Val(dgviewitem.Rows(i).Cells("colTaxP").Value)) / 100
                            rate_ex = s_price / tax_div / qty_pcs * qty_pcs
                            tax_val = Math.Round(Val(s_price) * qty_pcs / tax_div * Val(dgviewitem.Rows(i).Cells("colTaxP").Value) / 100, 3)
                            sgst_amt = Math.Round(Val(s_price) * qty_pcs / tax_div * Val(dgviewitem.Rows(i).Cells("colCGST").Value) / 100, 3)
                            cgst_amt = Math.Round(Val(s_price) * qty_pcs / tax_div * Val(dgviewitem.Rows(i).Cells("colSGST").Value) / 100, 3)
                            tot_with_tax = s_price * qty_pcs
                            taxable_val = Val(s_price) * qty_pcs / tax_div
                        Else
                            ' Exclusive rows treat the stored price as net of tax and take the
                            ' discount off before tax. Price 100, discount 10, two pieces and 9
                            ' percent halves give each half 90 * 2 * 0.09 = 16.2, while the
                            ' taxable value stays 100 * 2 = 200, before the discount.
                            rate_ex = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)
                            Dim net_rate As Double = rate_ex - dis_amt
                            sgst_amt = net_rate * qty_pcs * (dgviewitem.Rows(i).Cells("colsgst").Value / 100)
                            cgst_amt = net_rate * qty_pcs * (dgviewitem.Rows(i).Cells("colcgst").Value / 100)
                            tot_with_tax = net_rate * Val(qty_pcs) + rate_ex * Val(qty_pcs) * (dgviewitem.Rows(i).Cells("colTaxP").Value / 100)
                            taxable_val = Val(rate_ex) * qty_pcs
                        End If
                        cmd2.Parameters.Add("@rate", SqlDbType.Money, 8).Value = rate_ex

                        ' The bill totals are reset for every outer row and rebuilt by scanning
                        ' the whole grid, so every row of the bill stores the same totals. A bill
                        ' of n rows makes n * n price lookups.
                        Dim tax_in As Double = 0
                        tot_taxable = 0
                        Dim cgst_in As Double = 0
                        Dim sgst_in As Double = 0
                        Dim tot_cgst As Double = 0
                        Dim tot_sgst As Double = 0
                        tot_val = 0
                        Dim dis_tot As Double = 0
                        Dim cess_tot As Double = 0
                        For ii = 0 To dgviewitem.Rows.Count - 2
                            cgst_in = 0
                            sgst_in = 0
                            tax_in = 0
                            cess_flag = 0
                            ' Each scanned row is priced from fetchpprice again, not from the
                            ' grid, so every total below follows the stored selling prices.
                            price_in = fetchpprice(dgviewitem.Rows(ii).Cells("colcompany").Value, dgviewitem.Rows(ii).Cells("colItem").Value, dgviewitem.Rows(ii).Cells("colbcode").Value, dgviewitem.Rows(ii).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(ii).Cells("colitemcode").Value)
                            Dim qty_in As Double
                            ' Inclusive rows add their ex-tax value to tot_taxable, plus the two
                            ' halves computed from the gross price. Exclusive rows add price times
                            ' pieces and the halves on top. Neither case subtracts a discount.
                            If dgviewitem.Rows(ii).Cells("coltax_type").Value.ToString.ToUpper.Trim = "IN" Then
                                If Val(dgviewitem.Rows(ii).Cells("colcess").Value) > 0 Then cess_flag = 1
                                Dim tax_div1 As Double = (100 + Val(dgviewitem.Rows(ii).Cells("colTaxP").Value)) / 100
                                qty_in = Val(dgviewitem.Rows(ii).Cells("colQuantity").Value) * Val(dgviewitem.Rows(ii).Cells("colPcs").Value)
                                rate_in = price_in / tax_div1 / qty_in * qty_in
                                tax_in = Val(rate_ex) * qty_in / tax_div1 * Val(dgviewitem.Rows(ii).Cells("colTaxP").Value) / 100
                                cgst_in = Val(price_in) * qty_in / tax_div1 * Val(dgviewitem.Rows(ii).Cells("colCGST").Value) / 100
                                sgst_in = Val(price_in) * qty_in / tax_div1 * Val(dgviewitem.Rows(ii).Cells("colSGST").Value) / 100
                                tot_taxable = tot_taxable + rate_in * Val(qty_in)
                                tot_cgst = tot_cgst + cgst_in
                                tot_sgst = tot_sgst + sgst_in
                                ' cess_tot adds 1 percent of the taxable value of each row whose
                                ' cess cell is positive, e.g. 2 on a taxable 200, whatever the
                                ' value in the cess cell is.
                                If Val(dgviewitem.Rows(ii).Cells("colcess").Value) > 0 Then
                                    cess_tot = cess_tot + rate_in * Val(qty_in) * 1 / 100
                                End If
                            Else
                                qty_in = Val(dgviewitem.Rows(ii).Cells("colQuantity").Value) * Val(dgviewitem.Rows(ii).Cells("colPcs").Value)
                                tot_taxable = tot_taxable + price_in * Val(qty_in)
                                tot_cgst = tot_cgst + price_in * Val(qty_in) * (Val(dgviewitem.Rows(ii).Cells("colcgst").Value) / 100)
                                tot_sgst = tot_sgst + price_in * Val(qty_in) * (Val(dgviewitem.Rows(ii).Cells("colsgst").Value) / 100)
                                If Val(dgviewitem.Rows(ii).Cells("colcess").Value) > 0 Then
                                    cess_tot = cess_tot + price_in * Val(qty_in) * 1 / 100
                                End If
                            End If
                        Next
                        ' tot_val was zeroed above, so here it simply equals tot_taxable.
                        tot_val = tot_val + Val(tot_taxable)

                        If cmpp = "Inter State" Then
                            cmd.Parameters.Add("@CGSTper", SqlDbType.Float).Value = 0
                            cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = 0
                            cmd.Parameters.Add("@SGSTper", SqlDbType.Float).Value = 0
                            cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = 0
                            cmd.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                            ' The IGST amount is the sum of both computed halves, e.g. 16.2 + 16.2
                            ' = 32.4.
                            cmd.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = cgst_amt + sgst_amt
                        Else
                            cmd.Parameters.Add("@CGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colCGST").Value)
                            cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = cgst_amt
                            cmd.Parameters.Add("@SGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colSGST").Value)
                            cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = sgst_amt
                            cmd.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = 0
                            cmd.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = 0
                        End If

                        ' grand_tot is the whole-bill taxable value plus freight and round-off,
                        ' less the bill discount: 1000 + 50 + 0.4 - 20 = 1030.4. It is stored as
                        ' SubTotal.
                        grand_tot = tot_taxable + Val(txtfright.Text.Trim) + Val(txtroundoff.Text.Trim) - Val(txtdis.Text.Trim)
                        cmd.Parameters.Add("@cess_new", SqlDbType.Float, 500).Value = cess_tot
                        cmd2.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = Val(tot_sgst)
                        cmd2.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = Val(tot_cgst)
                        cmd2.Parameters.Add("@taxamt", SqlDbType.Money, 8).Value = Val(tot_sgst) + Val(tot_cgst)
                        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                        ' total is the row's taxable value, and total1 adds the row's two computed
                        ' tax halves to it.
                        cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = taxable_val + dis_tot
                        cmd.Parameters.Add("@total1", SqlDbType.Money, 100).Value = taxable_val + Val(sgst_amt) + Val(cgst_amt)
                        cmd.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtprint_round.Text
                        cmd.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                        cmd.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = grand_tot
                        cmd.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = grand_tot
                        cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                        ' Unit_Price is the repriced ex-tax rate per piece.
                        cmd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = rate_ex
                        ' Grant_Total is recomputed from the scan as taxable plus both tax totals
                        ' plus cess, e.g. 1000 + 90 + 90 + 10 = 1190. The other writers use the
                        ' form's grand total instead.
                        cmd.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = tot_taxable + tot_cgst + tot_sgst + cess_tot
                        ' taxable still comes from the form boxes, so it can differ from the
                        ' recomputed figures above.
                        cmd.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)

                        Dim pno As String = ""
                        Dim veh As String = ""
                        If txtphone.Text <> "" And txtphone.Text <> Nothing Then
                            If IsNumeric(txtphone.Text.Trim) Then
                                pno = ",Ph-" & txtphone.Text
                                veh = ""
                            Else
                                pno = ""
                                veh = txtphone.Text.Trim.ToUpper
                            End If
                        End If
                        cmd.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = veh
                        cmd.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim & vbCrLf & cmbstate.Text & ",Code-" & txtst_code.Text & pno
                        cmd.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = dgviewitem.Rows(i).Cells("colmrp").Value

                        If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                            cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                        Else
                            cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                        End If
                        cmd.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colPcs").Value)

                        Dim HSN_NO As String = fetchhsn(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)

                        ' Here SoftType may be COMPUTER or BATTERY. The HSN is placed by the same
                        ' turnover rule as in the per-row writer.
                        If SoftType = "BATTERY" Or SoftType = "COMPUTER" Then
                            If HSN_NO <> "" Then
                                If Turn_Over = "Less than INR 1.5 Cr" Then
                                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & " , HSN-" & HSN_NO
                                    cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                                Else
                                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & ""
                                    cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = HSN_NO
                                End If
                            Else
                                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value
                                cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                            End If
                        Else
                            ' Other software gets no quantity suffix and no batch code in this
                            ' writer's description.
                            If HSN_NO <> "" Then
                                If Turn_Over = "Less than INR 1.5 Cr" Then
                                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " , HSN-" & HSN_NO
                                    cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                                Else
                                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " "
                                    cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = HSN_NO
                                End If
                            Else
                                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " "
                                cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                            End If
                        End If
                        ' COMPUTER rows store the freight box in @dis; other rows store the row
                        ' discount.
                        If SoftType <> "COMPUTER" Then
                            cmd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                        Else
                            cmd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(txtfright.Text)
                        End If

                        cmd.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                        cmd.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                        cmd.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = fetchunit(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)
                        ' In this writer BillTypeInPrint holds the billing mode itself.
                        cmd.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType

                        ' Settings column 30 prints CASH/CREDIT. Otherwise the payment boxes
                        ' choose CASH or CREDIT, without the TAX INVOICE prefix that the other
                        ' writers add.
                        If dt1.Rows(0)(30) = True Then
                            cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "CASH/CREDIT"
                        Else
                            cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf((Val(txtcamt.Text) + Val(txtPAmt.Text)) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                        End If
                        If dt1.Rows(0)(32) = True Then
                            cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & fetch_company()
                        Else
                            cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                        End If
                        If dt1.Rows(0)(33) = True Then
                            cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                        Else
                            cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                        End If
                        ' In this writer remarks has no leading space before the txtTin text.
                        cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = IIf(txtTin.Text.Trim = "", "", "" & txtTin.Text.Trim)
                        ' rate is grossed up from the grid's Cells(6), not from the repriced
                        ' rate_ex stored in Unit_Price.
                        cmd.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(((dgviewitem.Rows(i).Cells(6).Value * Val(dgviewitem.Rows(i).Cells(7).Value) / 100) + Val(dgviewitem.Rows(i).Cells(6).Value)))
                        cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                        ' tax_amt is the sum of this row's two recomputed halves.
                        cmd.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = sgst_amt + cgst_amt

                        ' The reverse-charge sums read the grid's stored tax cells, not the
                        ' recomputed halves.
                        If cmbadv.Text = "REVERSE CHARGE" Then
                            totcgstamt = totcgstamt + Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                            totsgstamt = totsgstamt + Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                            totigstamt = totigstamt + dgviewitem.Rows(i).Cells(9).Value
                            Dim ssss As String
                            If cmpp = "Intra State" Then
                                ssss = "     CGST|SGST -     Rs.  " & Val(totcgstamt) & "        |       Rs.  " & Val(totsgstamt)
                            Else
                                ssss = "     IGST -     Rs.  " & totigstamt
                            End If

                            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = " Amount of Tax Subject to Reverse Charges :" & ssss
                        Else
                            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = ""
                        End If

                        If dupcon.State = ConnectionState.Closed Then
                            dupcon.Open()
                        End If
                        cmd.ExecuteNonQuery()
                        dupcon.Close()
                    Next

                    btnPrintNew.Enabled = True
                    BtnPrint1.Enabled = False
                    btnReprint.Enabled = True
                Else
                    ' Non-W transactions return to yy1.
                    GoTo yy1
                End If

' zz1 summarises whatever the chosen writer left in All_Bill_Master. Since the table was truncated
' first, it holds only this bill.
zz1:
                Dim dt_iGST_final, dt_cGST_final, dt_sgst_final As DataTable
                Dim SDA_iGST_final, SDA_cGST_final, SDA_sgst_final As SqlDataAdapter
                Dim query As String
                ' Three GROUP BY queries total the IGST, CGST and SGST amounts per rate. Zero-rate
                ' groups are included, so an intra-state bill yields one IGST group with rate 0
                ' and amount 0. No ORDER BY is given, so the server decides the order of the
                ' groups.
                query = "SELECT        IGSTper, SUM(IGSTamt) AS igstamt FROM            ALL_BILL_MASTER GROUP BY IGSTper"
                SDA_iGST_final = New SqlDataAdapter(query, dupcon)
                dt_iGST_final = New DataTable
                SDA_iGST_final.Fill(dt_iGST_final)

                query = "SELECT        CGSTper, SUM(CGSTamt) AS cgstamt FROM            ALL_BILL_MASTER GROUP BY CGSTper"
                SDA_cGST_final = New SqlDataAdapter(query, dupcon)
                dt_cGST_final = New DataTable
                SDA_cGST_final.Fill(dt_cGST_final)

                query = "SELECT        SGSTper, SUM(SGSTamt) AS cgstamt FROM            ALL_BILL_MASTER GROUP BY SGSTper"
                SDA_sgst_final = New SqlDataAdapter(query, dupcon)
                dt_sgst_final = New DataTable
                SDA_sgst_final.Fill(dt_sgst_final)


                ' cgstPer and SgstPer are fields passed to Print8Form, and they are cleared before
                ' being rebuilt. CGST groups 9 with 13.5 and 2.5 with 5 give 9 % : 13.5, 2.5 % :
                ' 5, in the order the rows came back.
                cgstPer = ""
                SgstPer = ""
                For i = 0 To dt_cGST_final.Rows.Count - 1
                    cgstPer = cgstPer & dt_cGST_final.Rows(i)(0) & " % : " & Math.Round(dt_cGST_final.Rows(i)(1), 2) & ", "
                Next

                ' SGST and IGST entries end with space, comma, space, while CGST entries end with
                ' comma, space. The third query names its sum cgstamt, but rows are read by
                ' position, so the name does not matter here.
                For i = 0 To dt_sgst_final.Rows.Count - 1
                    SgstPer = SgstPer & dt_sgst_final.Rows(i)(0) & " % : " & Math.Round(dt_sgst_final.Rows(i)(1), 2) & " , "
                Next

                For i = 0 To dt_iGST_final.Rows.Count - 1
                    IGSTPer = IGSTPer & dt_iGST_final.Rows(i)(0) & " % : " & Math.Round(dt_iGST_final.Rows(i)(1), 2) & " , "
                Next
                ' When settings column 0 equals Direct, the bill prints straight through
                ' report8print_withsize8GST; any other value fills Print8Form's fields and shows
                ' the form.
                If dt1.Rows(0)(0) = "Direct" Then
                    report8print_withsize8GST("sale", "", Today)
                Else
                    ' The report form gets the cash/credit word from the payment boxes, the three
                    ' labelled rate lists, the software type, the upper-cased tmr flag and the box
                    ' setting.
                    Print8Form.cashcredit = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                    Print8Form.sgstPer = "SGST " & SgstPer
                    Print8Form.cgstPer = "CGST " & cgstPer
                    Print8Form.IGSTPER = "IGST " & IGSTPer

                    Print8Form.SoftType = SoftType
                    Print8Form.TMR = tmr.ToUpper


                    ' The group button is shown only when group_by_print is YES in any letter
                    ' case.
                    If group_by_print.ToUpper = "YES" Then
                        Print8Form.btngrp.Visible = True
                    Else
                        Print8Form.btngrp.Visible = False
                    End If

                    Print8Form.box_in_print = box_in_print.ToUpper

                    Print8Form.Show()
                End If
            Else

                Dim totdis As Double = 0


                Dim oldbalance As Double = op.fetcholdbalance(txtTo.Text.Trim)
                For i = 0 To dgviewitem.Rows.Count - 2
                    totdis = totdis + dgviewitem.Rows(i).Cells(7).Value
                Next
                Dim totbalance As Double = oldbalance + totdis
                Dim netbalance As Double = totbalance - Val(txtPAmt.Text.Trim)
                Dim totbalnow As Double = (Val(txtSubTotal.Text) + Val(txtTotaltax.Text)) - Val(txtdis.Text) - Val(txtPAmt.Text)

                ' Plain duplicate bill: duplicatebillmaster is emptied whole and refilled with one
                ' row per grid row, and then duplicateprint prints it.
                Dim cmdd As New SqlCommand("truncate table duplicatebillmaster", con.dupcon)

                If con.dupcon.State = ConnectionState.Closed Then
                    con.dupcon.Open()
                End If
                cmdd.ExecuteNonQuery()
                con.dupcon.Close()

                For i = 0 To dgviewitem.Rows.Count - 2

                    Dim cmdd1 As New SqlCommand("INSERT INTO duplicatebillmaster(billno,name,company,item,qty,rate,total,subtotal,taxamt,granttotal,dis,oldbalance,netbalance,paidamt,totalbalance,nos,pcs,subcategory,num2words)values(@billno,@name,@company,@item,@qty,@rate,@total,@subtotal,@taxamt,@granttotal,@dis,@oldbalance,@netbalance,@paidamt,@totalbalance,@nos,@pcs,@subcategory,@num2words)", con.dupcon)
                    ' The invoice number follows the same rule on settings column 31 as in the GST
                    ' writers.
                    If dt1.Rows(0)(31) = True Then
                        cmdd1.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                    Else
                        cmdd1.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                    End If
                    cmdd1.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(2).Value
                    cmdd1.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value

                    cmdd1.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = txtTo.Text.Trim
                    cmdd1.Parameters.Add("@qty", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                    cmdd1.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(6).Value)
                    ' total is the row's Cells(10), while rate is Cells(6) and qty is Cells(4).
                    cmdd1.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(10).Value)
                    cmdd1.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim)
                    cmdd1.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = Val(txtTotaltax.Text.Trim)
                    cmdd1.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                    ' The balances repeat on every row. netbalance is the grand total plus
                    ' txtoldbalance, and totalbalance is subtotal plus tax less discount and paid
                    ' amount, e.g. 1000 + 180 - 50 - 500 = 630.
                    cmdd1.Parameters.Add("@oldbalance", SqlDbType.Money, 100).Value = Val(txtoldbalance.Text.Trim)
                    cmdd1.Parameters.Add("@netbalance", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text.Trim)
                    cmdd1.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = Val(txtPAmt.Text)
                    cmdd1.Parameters.Add("@totalbalance", SqlDbType.Money, 100).Value = (Val(txtSubTotal.Text.Trim) + Val(txtTotaltax.Text.Trim)) - Val(txtdis.Text) - Val(txtPAmt.Text)
                    cmdd1.Parameters.Add("@dis", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                    If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                        cmdd1.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                    Else
                        cmdd1.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                    End If
                    ' colPcs is passed without Val, unlike the other numeric cells here, so the
                    ' Int parameter converts it only at execute time.
                    cmdd1.Parameters.Add("@pcs", SqlDbType.Int, 100).Value = dgviewitem.Rows(i).Cells("colPcs").Value

                    ' The subcategory is stored as the item followed by the subcategory in
                    ' brackets.
                    cmdd1.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"
                    ' num2words carries the grand total passed through Num.ConvertNumberToWords,
                    ' and it is the same on every row.
                    cmdd1.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))

                    If dupcon.State = ConnectionState.Closed Then
                        dupcon.Open()
                    End If

                    Dim exec As Integer = cmdd1.ExecuteNonQuery
                    dupcon.Close()
                Next
                ' duplicateprint runs only after every row has been inserted.
                duplicateprint()
            End If

            ' This end is shared by both outputs: BtnPrint1 is disabled, and the grid's new-row
            ' placeholder switched on at the start is removed.
            btnPrintNew.Enabled = True
            BtnPrint1.Enabled = False
            dgviewitem.AllowUserToAddRows = False
        End If
    End Sub

End Class
