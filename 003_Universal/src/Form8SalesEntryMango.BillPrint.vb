' Builds the printable copy of the current sales bill from the item grid and the form's text
' boxes, stages it in database tables, and then starts a print routine. Print reads a
' company-details row and a settings row, then picks one of three routes. The first is a GST
' layout that fills All_Bill_Master, grouping rows through All_Bill_Master1 first when SoftType is
' COMPUTER. The second, entered at the MargarineCondition label for transaction type "W",
' recomputes prices from stored sale prices. The third, used when cb1 is unchecked, writes a
' simpler layout into duplicatebillmaster. Both GST routes truncate their tables first and finish
' at NormalEnd, which builds per-rate tax summaries and then prints directly or opens Print8Form;
' each insert opens the shared connection dupcon if it is closed and closes it afterwards.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Color
Imports System.Text.RegularExpressions
Imports System.Math
Partial Public Class Form8SalesEntryMango
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stages the bill for printing and starts the print. The BillType argument is overwritten from
    ''' the settings row before it is first read, so a value passed by a caller has no effect. Both
    ''' lookup tables must return at least one row, because Rows(0) on an empty DataTable throws. An
    ''' empty grid only shows a message; in that case no table is touched and the button states are
    ''' left as they were.
    ''' </summary>
    Sub Print(Optional ByVal BillType As String = "")
        ' Enabling AllowUserToAddRows gives the grid its blank new-entry row at the end. That is
        ' why every loop below stops at Rows.Count - 2, and why the empty-bill test compares
        ' Rows.Count - 1 with zero. The row is switched off again only at the end of a successful
        ' print.
        dgviewitem.AllowUserToAddRows = True
        Dim boxQty As Integer = 0
        Dim equatingunit As String
        Dim pcs As Double = 0
        Dim bcode As String = ""
        Dim TotalCessAmt As Double = 0
        Dim dt As New DataTable
        Dim dt1 As New DataTable
        ' Row 0 of dt supplies the seller header. By position, column 0 goes to company1, 1 is the
        ' address, 2 and 3 feed phone1 and mobile, 4 is the email, 5 goes to cst, 7 is the
        ' caption, and 8 starts gsd_no. The Turnover column is read by name.
        dt = com.fetchcompanydetails()
        ' Row 0 of dt1 holds the print settings. Columns are read both by name and by position:
        ' positions 30 to 33 are tested as Boolean flags, and position 0 is compared with "Direct"
        ' to pick the output route at the end.
        dt1 = op.selecttype(fetch_company)

        Dim roundoff As String = dt1.Rows(0).Item("minimize_roundoff")
        ' BillType now holds the same billing_mode text that billing_mode receives further down.
        ' It is later written into BillTypeInPrint on some routes and compared with "FIXED HALF"
        ' to shorten the seller address.
        BillType = dt1.Rows(0).Item("billing_mode")
        group_by_print = dt1.Rows(0).Item("group_by_print")
        Dim Gstotno1 As String = ""
        ' When taxinvoicetype is "Yes", the customer is tagged by whether a GST number was typed:
        ' an empty txtgst gives "B2C" and anything else gives "B2B". The tag is appended to the
        ' end of gsd_no; otherwise Gstotno1 stays empty.
        If dt1.Rows(0).Item("taxinvoicetype") = "Yes" Then
            Gstotno1 = IIf(txtgst.Text.Trim = "", "B2C", "B2B")
        End If
        ' Because the blank entry row is counted, a count of 1 means no real item rows, so only a
        ' retry message is shown and focus returns to the invoice number.
        If dgviewitem.Rows.Count - 1 = 0 Then
            MsgBox("Try again", MsgBoxStyle.Information)
            txtInvoiceNo.Focus()
        Else
            Dim dt2 As New DataTable
            ' Only the first column of the first row returned by fc.load_set_retail is used. When
            ' it equals "YES", control jumps to MargarineCondition, where prices are recomputed
            ' from stored sale prices instead of being taken from the grid totals.
            dt2 = fc.load_set_retail()
            Dim others As String = dt2.Rows(0).Item(0)
            Dim dt69 As New DataTable
            dt69 = op.selecttype(fetch_company)
            ' This reads the same billing_mode column a second time, from a fresh settings table,
            ' so it always matches BillType. It drives the "COMPOUND" and "NORMAL" tests in the
            ' GST routes.
            Dim billing_mode As String = dt69.Rows(0).Item("billing_mode")
            ' cb1 chooses between the GST print routes, which fill All_Bill_Master and end at
            ' NormalEnd, and the plain route further down, which fills duplicatebillmaster and
            ' calls duplicateprint.
            If cb1.Checked = True Then
                Dim GSTStatus As String = fc.load_GST_Status
                ' Both staging tables are shared by every print, so they are emptied before any
                ' row is written. dupcon is opened here if closed; every insert below closes it
                ' again.
                Dim cmdtr As New SqlCommand("truncate table All_Bill_Master;truncate table All_Bill_Master1", dupcon)
                If dupcon.State = ConnectionState.Closed Then dupcon.Open()
                cmdtr.ExecuteNonQuery()
                Dim sino As String = ""
                Dim sno As String = ""
                Dim siname As String = ""
                Dim slte As String = ""
                ' These accumulators are declared once, before any loop, and are never reset. Each
                ' inserted row therefore carries the running total of itself and all rows inserted
                ' before it, and only the last row holds the sums for the whole bill.
                Dim actualcgst, actualsgst, actualigst As Double
                Dim IGSTPER As String
                Dim fivetot, twelvetot, eighteentot, twentyeighttot As Double
                Dim fivealltot, twelvealltot, eighteenalltot, twentyeightalltot As Double
                Dim sstate As String
                Dim fifsi, twelsi, eighsi, twentysi As Double
                Dim Igstofcgst, twelcg, eighcg, twentycg As Double
                Dim sgsttype As String
                Dim cgstamts, sgstamts As Double
                ' With others set to "YES", the ordinary GST layout is skipped for now. The
                ' MargarineCondition block can still come back to StartMargarineCondition when
                ' TrnType is not "W".
                If others = "YES" Then
                    GoTo MargarineCondition
                End If
' This label is reached by falling through when others is not "YES", or by a GoTo from
' MargarineCondition when TrnType is not "W". Either way, the code below ends with GoTo NormalEnd,
' so the jump back cannot repeat.
StartMargarineCondition:
                ' For COMPUTER bills, grid rows are first copied into All_Bill_Master1 and then
                ' regrouped with SQL. Identical items therefore print as a single line whose
                ' description lists all their serial numbers.
                If StrComp(SoftType, "COMPUTER") = 0 Then
                    ' For each row i, the inner loop gathers the colBatterySlNo of every row,
                    ' including i itself, that has the same cell 2, cell 3, subcategory and cell 6
                    ' price. For example, three matching rows with serials A1, A2 and A3 each get
                    ' sino "A1,A2,A3", which later lets the GROUP BY merge them.
                    For i As Integer = 0 To dgviewitem.Rows.Count - 2
                        sino = ""
                        For k As Integer = 0 To dgviewitem.Rows.Count - 2
                            If dgviewitem.Rows(i).Cells(2).Value = dgviewitem.Rows(k).Cells(2).Value And dgviewitem.Rows(i).Cells(3).Value = dgviewitem.Rows(k).Cells(3).Value And dgviewitem.Rows(i).Cells("colsubcategory").Value = dgviewitem.Rows(k).Cells("colsubcategory").Value And dgviewitem.Rows(i).Cells(6).Value = dgviewitem.Rows(k).Cells(6).Value Then
                                If sino = "" Then
                                    sino = dgviewitem.Rows(k).Cells("colBatterySlNo").Value.ToString
                                Else
                                    sino = sino & "," & dgviewitem.Rows(k).Cells("colBatterySlNo").Value.ToString
                                End If
                            End If
                        Next
                        ' The text "nill" in colBatterySlNo marks a row without a serial. Such
                        ' rows get only item and subcategory in their description, without the " -
                        ' " serial list.
                        If dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString <> "nill" Then
                            siname = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & sino
                        Else
                            siname = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value
                        End If
                        Dim hsn As String = fetchhsn(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)
                        ' Each grid row becomes one staging row. The serial number is stored in
                        ' the remarks column through @slno, and the HSN from fetchhsn is stored in
                        ' caption, which the grouped query later returns as Item_Name.
                        Dim cmd1 As New SqlClient.SqlCommand("INSERT INTO All_Bill_Master1(company, Item_Name, Tax, Qty, Unit_Price,total,dis,batchcode,subcategory,remarks,bill_no,total1,cgstamt,sgstamt,cgst,sgst,caption,tax_amt) VALUES (@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total,@dis,@batchcode,@subcategory,@slno,@bill_no,@total1,@cgstamt,@sgstamt,@cgst,@sgst,@caption,@tax_amt)", dupcon)
                        cmd1.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
                        cmd1.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = siname
                        cmd1.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value
                        cmd1.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                        cmd1.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                        cmd1.Parameters.Add("@dis", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                        cmd1.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                        cmd1.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colsubcategory").Value
                        cmd1.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString
                        cmd1.Parameters.Add("@caption", SqlDbType.VarChar, 100).Value = hsn
                        ' When the settings flag at position 31 is true, the invoice number is
                        ' stored exactly as typed. Otherwise Remove(0, 1) drops its first
                        ' character, so "S105" is stored as "105"; this needs at least one
                        ' character in txtInvoiceNo, or Remove throws.
                        If dt1.Rows(0).Item(31) = True Then
                            cmd1.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                        Else
                            cmd1.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                        End If
                        ' With after_tax_sales "YES", total is the net value less the row
                        ' discount; otherwise it is the raw colNetVal. total1 is net - discount +
                        ' tax in both cases: for example, a net of 1000, a discount of 50 and a
                        ' tax of 171 give total 950 and total1 1121.
                        If dt1.Rows(0).Item("after_tax_sales") = "YES" Then
                            Dim novat = Val(dgviewitem.Rows(i).Cells("colNetVal").Value)
                            Dim cessamt As Double = (Val(novat) - Val(dgviewitem.Rows(i).Cells("coldis").Value)) * Val(dgviewitem.Rows(i).Cells(7).Value / 100)
                            cmd1.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value)
                            cmd1.Parameters.Add("@Total1", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value) + Val(dgviewitem.Rows(i).Cells("colTaxAmt").Value)
                        Else
                            cmd1.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells("colNetVal").Value
                            cmd1.Parameters.Add("@Total1", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value) + Val(dgviewitem.Rows(i).Cells("colTaxAmt").Value)
                        End If
                        cmd1.Parameters.Add("@tax_amt", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colTaxAmt").Value)
                        Dim tinno As String = ""
                        ' Whether the bill is intra-state depends only on whether the chosen
                        ' state, upper-cased and trimmed, equals the state field. Any other text,
                        ' including an empty combo box, is treated as inter-state.
                        If cmbstate.Text.Trim.ToUpper = state Then
                            tinno = "Intra State"
                        Else
                            tinno = "Inter State"
                        End If
                        ' For an inter-state row, the whole tax is carried in the cgst pair,
                        ' filled from the colSGST and colsgstamt cells, and the sgst pair is
                        ' zeroed. The grouped cgst and cgstamt values are later printed as IGST.
                        If StrComp(tinno, "Inter State") = 0 Then
                            cmd1.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                            cmd1.Parameters.Add("@SGST", SqlDbType.Float).Value = 0
                            cmd1.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = 0
                            cmd1.Parameters.Add("@cgst", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colSGST").Value)
                        Else
                            cmd1.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                            cmd1.Parameters.Add("@SGST", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colSGST").Value)
                            cmd1.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                            cmd1.Parameters.Add("@cgst", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colCGST").Value)
                        End If
                        ' dupcon is reopened before and closed after every row, so the connection
                        ' is never left open between statements, even though the loop runs once
                        ' per grid row.
                        If dupcon.State = ConnectionState.Closed Then
                            dupcon.Open()
                        End If
                        cmd1.ExecuteNonQuery()
                        dupcon.Close()
                    Next
                    Dim da1 As New SqlClient.SqlDataAdapter
                    Dim dt3 As New DataTable
                    ' Rows are merged when company, item, batchcode, tax, price, subcategory (the
                    ' description with its serial list), the two rates and the HSN caption all
                    ' match. Quantities, totals and tax amounts are summed: three identical rows
                    ' of quantity 1 become one row of quantity 3. Fill opens the closed connection
                    ' itself and closes it again.
                    Dim sel1 As String = "SELECT        company, Item_name, batchcode, Tax, Unit_Price, SUM(Qty) AS qty, SUM(Total) AS Total, subcategory,sum(total1) as total1,sum(cgstamt)as cgstamt,sum(sgstamt) as sgstamt,cgst,sgst,caption,sum(tax_amt) as tax_amt FROM  ALL_BILL_MASTER1 GROUP BY company, Item_name, batchcode, Tax, Unit_Price, subcategory,cgst,sgst,caption"
                    da1 = New SqlClient.SqlDataAdapter(sel1, dupcon)
                    da1.Fill(dt3)
                    ' The same index i is used for grouped row i of dt3 and for grid row i.
                    ' Quantity, totals, tax and HSN come from the grouped row, while serial
                    ' number, MRP, nos, pcs, rate, unit and GrantTotal1 come from the grid row
                    ' with the same position.
                    For i As Integer = 0 To dt3.Rows.Count - 1
                        Dim tax_type As String
                        If cmbstate.Text.Trim.ToUpper = state Then
                            tax_type = "Intra State"
                        Else
                            tax_type = "Inter State"
                        End If
                        Dim tin As String
                        If StrComp(tax_type, "Inter State") = 0 Then
                            tin = "IGST"
                        Else
                            tin = "CGST"
                            sstate = "SGST"
                        End If
                        ' A DBNull Turnover is replaced by the text "Less than INR 1.5 Cr". In the
                        ' other routes, this exact text decides whether the HSN is written into
                        ' the description or into Item_Name.
                        Dim cst As String = IIf(IsDBNull(dt.Rows(0).Item("Turnover")), "Less than INR 1.5 Cr", dt.Rows(0).Item("Turnover"))
                        Dim cmd As New SqlClient.SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,formtype,cgstprint,sgstprint,cgsttot,sgsttot,GrantTotal1,cess_new) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@rate,@gsd_no,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@IGSTper,@IGSTamt,@formtype,@cgstprint,@sgstprint,@cgsttot,@sgsttot,@GrantTotal1,@cess_new)", dupcon)
                        If dt1.Rows(0).Item(31) = True Then
                            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                        Else
                            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                        End If
                        cmd.Parameters.Add("@cess_new", SqlDbType.Float, 500).Value = txtCess.Text
                        cmd.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(0)
                        cmd.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dt.Rows(0).Item(7)
                        ' gsd_no joins the seller's column-8 value, the home state and its code,
                        ' and the B2B/B2C tag, separated by "|" and padding. For example, "X|
                        ' State-KERALA| State Code-32" is followed by spaces and "B2B".
                        cmd.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = dt.Rows(0).Item(8) & "| State-" & state & "| State Code-" & stcode & "         " & Gstotno1
                        Dim mail As String = ""
                        ' AndAlso stops at the DBNull test, so an empty email column never reaches
                        ' the string comparisons. Only a real address adds ", Email:" followed by
                        ' the lower-cased address.
                        If Not IsDBNull(dt.Rows(0).Item(4)) AndAlso dt.Rows(0).Item(4) <> "" AndAlso dt.Rows(0).Item(4) <> Nothing Then
                            mail = ", Email:" + dt.Rows(0).Item(4).ToString.ToLower
                        End If

                        ' The seller address is flattened to one line by replacing CR and LF
                        ' separately with commas, so a CRLF break becomes ",,": "12 Main St" +
                        ' CRLF + "Town" becomes "12 Main St,,Town". Every mode except "FIXED HALF"
                        ' then appends a line break, phone, mobile and email.
                        If StrComp(BillType, "FIXED HALF") <> 0 Then
                            Dim str As String = dt.Rows(0).Item(1)
                            Dim str1 As String = str.Replace(vbCr, ",").Replace(vbLf, ",")
                            cmd.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = (str1 & vbCrLf & " Ph:" & dt.Rows(0).Item(2) & ", Mob:" & dt.Rows(0).Item(3)) & mail
                        Else
                            Dim str As String = dt.Rows(0).Item(1)
                            Dim str1 As String = str.Replace(vbCr, ",").Replace(vbLf, ",")
                            cmd.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = str1
                        End If
                        cmd.Parameters.Add("@freight", SqlDbType.Money).Value = Val(txtfright.Text.Trim)
                        cmd.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dt.Rows(0).Item(2)
                        cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dt.Rows(0).Item(3)
                        cmd.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(4)
                        cmd.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dt.Rows(0).Item(5)
                        cmd.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                        cmd.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                        cmd.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtCST.Text.Trim
                        cmd.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtgst.Text.Trim.ToUpper
                        ' The short date string is converted back to a DateTime when the command
                        ' runs. The stored value therefore carries the bill date with its time at
                        ' midnight.
                        cmd.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                        ' The company column of All_Bill_Master holds the text "Intra State" or
                        ' "Inter State", not a company name; the seller name goes into company1.
                        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = tax_type
                        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dt3.Rows(i).Item("qty")
                        ' Despite the column names, Vat_Amount receives the text of
                        ' txtprint_round, and Cess_Amount receives DecNo. DecNo is also written
                        ' into decno.
                        cmd.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtprint_round.Text
                        cmd.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                        cmd.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = txtSubTotal.Text.Trim
                        cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                        cmd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dt3.Rows(i).Item("Unit_Price")
                        ' Math.Round with 0 digits uses banker's rounding, so 1234.5 becomes 1234
                        ' and 1235.5 becomes 1236. The same rounded grand total is repeated on
                        ' every row of the bill.
                        cmd.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Math.Round(Val(txtGrandTotal.Text.Trim), 0)
                        ' Taxable value is the subtotal box minus the total-tax box, both parsed
                        ' with Val. A subtotal of 1180 with tax of 180 gives 1000, and a
                        ' non-numeric box counts as 0.
                        cmd.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)
                        Dim pho As String = ""
                        Dim pho1 As String = ""
                        ' A numeric phone entry is appended to the customer address as ",Ph-...".
                        ' Any other non-empty text is upper-cased into formtype instead, so
                        ' "ka01ab" is stored as "KA01AB" and is left out of the address.
                        If txtphone.Text <> "" And txtphone.Text <> Nothing Then
                            If IsNumeric(txtphone.Text.Trim) Then
                                pho = ",Ph-" & txtphone.Text
                                pho1 = ""
                            Else
                                pho = ""
                                pho1 = txtphone.Text.Trim.ToUpper
                            End If
                        End If
                        ' The customer address block is the typed address, a line break, the state
                        ' name, ",Code-" with the state code, and the numeric phone suffix if
                        ' there is one.
                        cmd.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim & vbCrLf & cmbstate.Text & ",Code-" & txtst_code.Text & pho
                        cmd.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = dgviewitem.Rows(i).Cells("colmrp").Value
                        ' nos falls back to cell 4 only when colQty holds DBNull; an empty or
                        ' non-numeric colQty still goes through Val and becomes 0.
                        If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                            cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                        Else
                            cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                        End If

                        cmd.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colPcs").Value)
                        Dim hsn As String = fetchhsn(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)
                        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dt3.Rows(i).Item("subcategory")
                        cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = dt3.Rows(i).Item("caption")
                        cmd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(txtfright.Text)
                        cmd.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                        cmd.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                        ' The num2words column receives the unit text from fetchunit for the grid
                        ' row. The duplicatebillmaster route, by contrast, stores the grand total
                        ' in words in its own num2words column.
                        cmd.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = fetchunit(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)
                        ' The bill caption is chosen in this order. COMPOUND mode prints "BILL OF
                        ' SUPPLY"; otherwise the cashCredit_in_Print flag gives the combined
                        ' caption, and taxinvoicetype "Yes" gives a plain "TAX INVOICE". Failing
                        ' those, cash is printed only when cash plus paid equals the grand total
                        ' exactly: 500 + 500 against 1000 is CASH, while 999.99 is CREDIT.
                        If StrComp(billing_mode, "COMPOUND") = 0 Then 'unregistered bill
                            cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "BILL OF SUPPLY"
                        ElseIf dt1.Rows(0).Item("cashCredit_in_Print") = True Then
                            cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "TAX INVOICE, CASH/CREDIT"
                        ElseIf dt1.Rows(0).Item("taxinvoicetype") = "Yes" Then
                            cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "TAX INVOICE"
                        Else
                            cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "TAX INVOICE, CASH", "TAX INVOICE, CREDIT")
                        End If
                        ' Flag position 32 adds the seller name from fetch_company after "For, ";
                        ' without it, only "For," is printed.
                        If dt1.Rows(0).Item(32) = True Then
                            cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & fetch_company()
                        Else
                            cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                        End If
                        cmd.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = pho1
                        If dt1.Rows(0).Item(33) = True Then
                            cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                        Else
                            cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                        End If
                        TotalCessAmt = Val(dgviewitem.Rows(i).Cells("colcess").Value) / (Val(dgviewitem.Rows(i).Cells("colQuantity").Value) * Val(dgviewitem.Rows(i).Cells("colPcs").Value))

                        ' rate is the unit price with its tax added: a price of 100 at 18 gives
                        ' 100 * 18 / 100 + 100 = 118.
                        cmd.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(((dgviewitem.Rows(i).Cells(6).Value * Val(dgviewitem.Rows(i).Cells(7).Value)) / 100) + Val(dgviewitem.Rows(i).Cells(6).Value))
                        ' The money columns come from the grouped row, so a merged line prints the
                        ' combined total, tax and total1 of all the rows it absorbed.
                        cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = dt3.Rows(i).Item("Total")
                        cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dt3.Rows(i).Item("tax")
                        cmd.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dt3.Rows(i).Item("tax_amt")
                        cmd.Parameters.Add("@Total1", SqlDbType.Money, 100).Value = dt3.Rows(i).Item("total1")
                        cmd.Parameters.Add("@GrantTotal1", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells("colNetVal").Value)
                        ' For inter-state bills, the grouped cgst rate and cgstamt are moved into
                        ' the IGST columns and every CGST/SGST field is zero. Intra-state bills
                        ' use the grouped pairs as they are and zero the IGST columns.
                        If StrComp(tax_type, "Inter State") = 0 Then
                            cmd.Parameters.Add("@CGSTper", SqlDbType.Float).Value = 0
                            cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = 0
                            cmd.Parameters.Add("@SGSTper", SqlDbType.Float).Value = 0
                            cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = 0
                            cmd.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = dt3.Rows(i).Item("cgst")
                            cmd.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = dt3.Rows(i).Item("cgstamt")
                        Else
                            cmd.Parameters.Add("@CGSTper", SqlDbType.Float).Value = dt3.Rows(i).Item("cgst")
                            cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = dt3.Rows(i).Item("cgstamt")
                            cmd.Parameters.Add("@SGSTper", SqlDbType.Float).Value = dt3.Rows(i).Item("sgst")
                            cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = dt3.Rows(i).Item("sgstamt")
                            cmd.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = 0
                            cmd.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = 0
                        End If
                        ' The batchcode column carries the reverse-charge line. Its running sums
                        ' grow with each row, so for example, after two intra-state rows with CGST
                        ' 9 and 4.5, the second row reads "CGST|SGST - Rs. 13.5 | Rs. ..." and the
                        ' last row shows the bill total. COMPOUND mode and normal sales leave it
                        ' empty.
                        If StrComp(billing_mode, "COMPOUND") = 0 Then
                            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = ""
                        ElseIf cmbadv.Text = "REVERSE CHARGE" Then
                            actualcgst += Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                            actualsgst += Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                            actualigst += dgviewitem.Rows(i).Cells(9).Value
                            Dim taxamtsubject As String
                            If StrComp(tax_type, "Intra State") = 0 Then
                                taxamtsubject = "     CGST|SGST -     Rs.  " & Val(actualcgst) & "        |       Rs.  " & Val(actualsgst)
                            Else
                                taxamtsubject = "     IGST -     Rs.  " & actualigst
                            End If
                            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = " Amount of Tax Subject to Reverse Charges :" & taxamtsubject
                        Else
                            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = ""
                        End If
                        cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 5000).Value = IIf(txtTin.Text.Trim = "", "", " " & txtTin.Text.Trim)
                        ' Only NORMAL billing builds per-rate tax summaries, and only rows whose
                        ' colTaxP is exactly 5, 12, 18 or 28 count toward them. A row at any other
                        ' rate still prints, but it adds nothing to the summary strings.
                        If StrComp(billing_mode, "NORMAL") = 0 Then
                            Dim taxvalue As Double = dgviewitem.Rows(i).Cells("colTaxP").Value
                            If StrComp(tax_type, "Inter State") = 0 Then
                                If taxvalue = 5.0 Then
                                    fivetot += dgviewitem.Rows(i).Cells(9).Value
                                End If
                                If taxvalue = 12.0 Then
                                    twelvetot += dgviewitem.Rows(i).Cells(9).Value
                                End If
                                If taxvalue = 18.0 Then
                                    eighteentot += dgviewitem.Rows(i).Cells(9).Value
                                End If
                                If taxvalue = 28.0 Then
                                    twentyeighttot += dgviewitem.Rows(i).Cells(9).Value
                                End If
                                cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = "CGST"
                                ' The inter-state summary starts with "IGST" and lists each
                                ' non-zero rate with the running sum of cell 9. With a 5% row of
                                ' 45 and an 18% row of 90, it reads "IGST 5% 45 18% 90". A zero
                                ' sum leaves its rate out.
                                cmd.Parameters.Add("@cgstprint", SqlDbType.VarChar, 500).Value = tin & IIf(fivetot = 0 Or fivetot = 0.0, "", " 5% " & fivetot) & IIf(twelvetot = 0 Or twelvetot = 0.0, "", " 12% " & twelvetot) & IIf(eighteentot = 0 Or eighteentot = 0.0, "", " 18% " & eighteentot) & IIf(twentyeighttot = 0 Or twentyeighttot = 0.0, "", " 28% " & twentyeighttot)
                                cmd.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = txtTotaltax.Text.Trim
                                cmd.Parameters.Add("@sgstprint", SqlDbType.VarChar, 500).Value = ""
                                cmd.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = 0
                                cmd.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = "SGST"
                            Else
                                ' The names cross over: cgstamts reads colsgstamt and sgstamts
                                ' reads colcgstamt. The fivetot group, printed under the CGST
                                ' label, therefore sums colcgstamt, and the fivealltot group,
                                ' printed under SGST, sums colsgstamt, so each label gets its own
                                ' column's amounts.
                                cgstamts = dgviewitem.Rows(i).Cells("colsgstamt").Value
                                sgstamts = dgviewitem.Rows(i).Cells("colcgstamt").Value
                                If taxvalue = 5.0 Then
                                    fivetot += sgstamts
                                    fivealltot += cgstamts
                                End If
                                If taxvalue = 12.0 Then
                                    twelvetot += sgstamts
                                    twelvealltot += cgstamts
                                End If
                                If taxvalue = 18.0 Then
                                    eighteentot += sgstamts
                                    eighteenalltot += cgstamts
                                End If
                                If taxvalue = 28.0 Then
                                    twentyeighttot += sgstamts
                                    twentyeightalltot += cgstamts
                                End If
                                cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = "CGST"
                                cmd.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = "SGST"
                                ' Intra-state labels show half of each rate and round the amount
                                ' to 2 places. An 18% row with a CGST of 8.995 shows " 9%:9";
                                ' rates with no amount leave only their single-space separators
                                ' behind.
                                cmd.Parameters.Add("@cgstprint", SqlDbType.VarChar, 500).Value = tin & IIf(fivetot = 0 Or fivetot = 0.0, "", " 2.5%:" & Math.Round(fivetot, 2)) & " " & IIf(twelvetot = 0 Or twelvetot = 0.0, "", " 6%:" & Math.Round(twelvetot, 2)) & " " & IIf(eighteentot = 0 Or eighteentot = 0.0, "", " 9%:" & Math.Round(eighteentot, 2)) & " " & IIf(twentyeighttot = 0 Or twentyeighttot = 0.0, "", " 14%:" & Math.Round(twentyeighttot, 2))
                                cmd.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = txtcgstt.Text.Trim
                                cmd.Parameters.Add("@sgstprint", SqlDbType.VarChar, 500).Value = sstate & IIf(fivealltot = 0 Or fivealltot = 0.0, "", " 2.5%:" & Math.Round(fivealltot, 2)) & " " & IIf(twelvealltot = 0 Or twelvealltot = 0.0, "", " 6%:" & Math.Round(twelvealltot, 2)) & " " & IIf(eighteenalltot = 0 Or eighteenalltot = 0.0, "", " 9%:" & Math.Round(eighteenalltot, 2)) & " " & IIf(twentyeightalltot = 0 Or twentyeightalltot = 0.0, "", " 14%:" & Math.Round(twentyeightalltot, 2))
                                cmd.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = txtsgstt.Text.Trim
                            End If
                        Else
                            ' Outside NORMAL mode, no tax summary is built. The tin column holds
                            ' the customer's state name, BillTypeInPrint holds the billing mode
                            ' text, and all the summary columns are blank or zero.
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
                    ' After staging, a new bill and a reprint are allowed, and BtnPrint1 is
                    ' disabled so the same bill is not staged twice from that button.
                    btnPrintNew.Enabled = True
                    BtnPrint1.Enabled = False
                    btnReprint.Enabled = True
                Else
                    ' Outside COMPUTER mode there is no grouping: each grid row becomes exactly
                    ' one All_Bill_Master row, and its tax fields come directly from that row's
                    ' cells.
                    For i As Integer = 0 To dgviewitem.Rows.Count - 2
                        Dim tax_type As String
                        If cmbstate.Text.Trim.ToUpper = state Then
                            tax_type = "Intra State"
                        Else
                            tax_type = "Inter State"
                        End If
                        Dim tin As String
                        If StrComp(tax_type, "Inter State") = 0 Then
                            tin = "IGST"
                        Else
                            tin = "CGST"
                            sgsttype = "SGST"
                        End If
                        Dim cst As String = IIf(IsDBNull(dt.Rows(0).Item("Turnover")), "Less than INR 1.5 Cr", dt.Rows(0).Item("Turnover"))
                        ' Compared with the grouped route, this insert adds box_pcs, freight and
                        ' bcess. It also fills the fina_year column from @uom, which holds the
                        ' sale unit returned by fetch_uom with "sunit".
                        Dim cmd As New SqlClient.SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,formtype,cgstprint,sgstprint,cgsttot,sgsttot,GrantTotal1,box_pcs,cess_new,freight,fina_year,bcess) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@rate,@gsd_no,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@IGSTper,@IGSTamt,@formtype,@cgstprint,@sgstprint,@cgsttot,@sgsttot,@GrantTotal1,@box_pcs,@cess_new,@freight,@uom,@bcess)", dupcon)
                        cmd.Parameters.Add("@bcess", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells("colcess").Value
                        cmd.Parameters.Add("@uom", SqlDbType.VarChar, 100).Value = fetch_uom(dgviewitem.Rows(i).Cells("colitemcode").Value, "sunit")
                        If dt1.Rows(0).Item(31) = True Then
                            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                        Else
                            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                        End If
                        cmd.Parameters.Add("@cess_new", SqlDbType.Float, 900).Value = txtCess.Text.Trim
                        cmd.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(0)
                        cmd.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dt.Rows(0).Item(7)
                        cmd.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = dt.Rows(0).Item(8) & "| State-" & state & "| State Code-" & stcode & "      " & Gstotno1
                        Dim mail As String = ""
                        If Not IsDBNull(dt.Rows(0).Item(4)) AndAlso dt.Rows(0).Item(4) <> "" AndAlso dt.Rows(0).Item(4) <> Nothing Then
                            mail = ", Email:" + dt.Rows(0).Item(4).ToString.ToLower
                        End If
                        If StrComp(BillType, "FIXED HALF") <> 0 Then
                            Dim str As String = dt.Rows(0).Item(1)
                            Dim str1 As String = str.Replace(vbCr, ",").Replace(vbLf, ",")
                            ' Unlike the grouped route, this one puts phone and mobile on the same
                            ' line as the flattened address, with no line break before " Ph:".
                            cmd.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = (str1 & " Ph:" & dt.Rows(0).Item(2) & ", Mob:" & dt.Rows(0).Item(3)) & mail
                        Else
                            Dim str As String = dt.Rows(0).Item(1)
                            Dim str1 As String = str.Replace(vbCr, ",").Replace(vbLf, ",")
                            cmd.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = str1
                        End If
                        cmd.Parameters.Add("@freight", SqlDbType.Money).Value = Val(txtfright.Text.Trim)
                        cmd.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dt.Rows(0).Item(2)
                        cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dt.Rows(0).Item(3)
                        cmd.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(4)
                        cmd.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dt.Rows(0).Item(5)
                        cmd.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                        cmd.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                        cmd.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtCST.Text.Trim
                        cmd.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtgst.Text.Trim.ToUpper
                        cmd.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = tax_type
                        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                        cmd.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtprint_round.Text
                        cmd.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                        cmd.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = txtSubTotal.Text.Trim
                        cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                        ' For tax-inclusive rows under after_tax_sales, the per-unit discount is
                        ' added back to the printed price. A price of 90 with a row discount of 20
                        ' over a colQty of 2 prints 90 + 20 / 2 = 100.
                        If dt1.Rows(0).Item("after_tax_sales") = "YES" And dgviewitem.Rows(i).Cells("coltax_type").Value.ToString = "In" Then
                            cmd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value + (dgviewitem.Rows(i).Cells("coldis").Value / dgviewitem.Rows(i).Cells("colQty").Value)
                        Else
                            cmd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                        End If
                        cmd.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Math.Round(Val(txtGrandTotal.Text.Trim), 0)
                        cmd.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)
                        Dim pho As String = ""
                        Dim pho1 As String = ""
                        If txtphone.Text <> "" And txtphone.Text <> Nothing Then
                            If IsNumeric(txtphone.Text.Trim) Then
                                pho = ",Ph-" & txtphone.Text
                                pho1 = ""
                            Else
                                pho = ""
                                pho1 = txtphone.Text.Trim.ToUpper
                            End If
                        End If
                        ' tmr and TMR name the same variable, because Visual Basic ignores case.
                        ' When it is "YES", formtype always carries "Vehicle No:" plus the phone
                        ' box text, whether or not that text is numeric, and the same text becomes
                        ' the remarks further down.
                        If tmr.ToUpper = "YES" Then
                            pho1 = "Vehicle No:  " & txtphone.Text.Trim.ToUpper
                        End If
                        cmd.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim & vbCrLf & cmbstate.Text & ",Code-" & txtst_code.Text & pho
                        cmd.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = dgviewitem.Rows(i).Cells("colmrp").Value
                        If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                            cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                        Else
                            cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                        End If
                        ' With box_in_print "YES" and an item whose "punit" is "BOX", the count is
                        ' split into whole boxes and loose pieces. Note that the pcs column
                        ' receives the box count and box_pcs receives the leftover pieces.
                        If box_in_print.ToUpper = "YES" Then
                            If fetch_uom(dgviewitem.Rows(i).Cells("colitemcode").Value, "punit").ToUpper = "BOX" Then
                                equatingunit = fetch_uom(dgviewitem.Rows(i).Cells("colitemcode").Value, "equatingunit")
                                ' Worked example: colQuantity 27 with equatingunit 12 gives pcs =
                                ' 27 Mod 12 = 3, and a colbox of "2.25" is cut at the dot to "2".
                                ' The row then stores pcs 2 and box_pcs 3. boxQty is an Integer,
                                ' so its division result is rounded on assignment.
                                boxQty = dgviewitem.Rows(i).Cells("colQuantity").Value / CDbl(equatingunit)
                                pcs = Val(dgviewitem.Rows(i).Cells("colQuantity").Value) Mod equatingunit
                                Dim s As String = dgviewitem.Rows(i).Cells("colbox").Value
                                ' The box count is taken from the text before the first dot, not
                                ' by rounding: "3.9" prints as 3. A value with no dot is passed to
                                ' CInt whole, and a value that starts with the dot is also passed
                                ' whole, because IndexOf returns 0 and fails the test.
                                Dim iDot As Integer = s.IndexOf(".")
                                Dim boxtotal As String
                                If iDot > 0 Then
                                    boxtotal = s.Substring(0, iDot)
                                Else
                                    boxtotal = s
                                End If
                                cmd.Parameters.Add("@box_pcs", SqlDbType.Float, 100).Value = pcs
                                cmd.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = CInt(boxtotal)
                            Else
                                cmd.Parameters.Add("@box_pcs", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colbox").Value)
                                cmd.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = 0
                            End If
                        Else
                            cmd.Parameters.Add("@box_pcs", SqlDbType.Float, 100).Value = 0
                            cmd.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colPcs").Value)
                        End If
                        Dim hsn As String = fetchhsn(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)
                        ' Battery and computer bills always append the serial after " - ". A
                        ' seller whose Turnover text is the small-turnover default puts ", HSN-"
                        ' and the code inside the description and leaves Item_Name blank. Any
                        ' other seller gets the HSN in Item_Name, and an item with no HSN gets a
                        ' blank Item_Name.
                        If StrComp(SoftType, "BATTERY") = 0 Or StrComp(SoftType, "COMPUTER") = 0 Then
                            If hsn <> "" Then
                                If StrComp(cst, "Less than INR 1.5 Cr") = 0 Then
                                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & " , HSN-" & hsn
                                    cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                                Else
                                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & ""
                                    cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = hsn
                                End If
                            Else
                                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value
                                cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                            End If
                        Else
                            If hsn <> "" Then
                                If StrComp(cst, "Less than INR 1.5 Cr") = 0 Then
                                    ' When TMR is not "NO", the description gains the quantity and
                                    ' unit in brackets: a colQuantity of 5 with unit "KG" adds
                                    ' "(5KG)".
                                    If StrComp(TMR.ToUpper, "NO") = 0 Then
                                        slte = ""
                                    Else
                                        slte = "(" & Val(dgviewitem.Rows(i).Cells("colQuantity").Value) & fetchunit(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colitemcode").Value) & ")"
                                    End If
                                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " " & slte & " " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value
                                    cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = hsn
                                Else
                                    Dim batch As String = dgviewitem.Rows(i).Cells("colBatterySlNo").Value
                                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " " & slte & batch
                                    cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = hsn
                                End If
                            Else
                                slte = ""
                                If StrComp(TMR.ToUpper, "NO") = 0 Then
                                    slte = ""
                                Else
                                    slte = "(" & Val(dgviewitem.Rows(i).Cells("colQuantity").Value) & fetchunit(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colitemcode").Value) & ")"
                                End If

                                ' With BatchCode_InPrint "YES", the batch code is joined to the
                                ' description with a hyphen, for example "-B12"; otherwise nothing
                                ' is added.
                                If dt1.Rows(0).Item("BatchCode_InPrint") = "YES" Then
                                    bcode = "-" & dgviewitem.Rows(i).Cells("colbcode").Value
                                Else
                                    bcode = ""
                                End If
                                Dim gdf As String = ""
                                ' When box_in_print is "YES", the subcategory is dropped from the
                                ' description, because that route writes it into the batchcode
                                ' column instead.
                                If box_in_print.ToUpper = "YES" Then
                                    gdf = ""
                                Else
                                    gdf = dgviewitem.Rows(i).Cells("colsubcategory").Value
                                End If
                                cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & gdf & " " & slte & bcode
                            End If
                        End If
                        ' Non-computer bills store the row's own discount in dis. Computer bills
                        ' store the freight box there instead.
                        If StrComp(SoftType, "COMPUTER") <> 0 Then
                            cmd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                        Else
                            cmd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(txtfright.Text)
                        End If
                        cmd.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                        cmd.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                        cmd.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = fetchunit(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)
                        If StrComp(billing_mode, "COMPOUND") = 0 Then 'unregistered bill
                            cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "BILL OF SUPPLY"
                        ElseIf dt1.Rows(0).Item("cashCredit_in_Print") = True Then
                            cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "TAX INVOICE, CASH/CREDIT"
                        ElseIf dt1.Rows(0).Item("taxinvoicetype") = "Yes" Then
                            cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "TAX INVOICE"
                        Else
                            cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "TAX INVOICE, CASH", "TAX INVOICE, CREDIT")
                        End If
                        If dt1.Rows(0).Item(32) = True Then
                            cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & fetch_company()
                        Else
                            cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                        End If
                        cmd.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = pho1
                        If dt1.Rows(0).Item(33) = True Then
                            cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                        Else
                            cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                        End If
                        TotalCessAmt = Val(dgviewitem.Rows(i).Cells("colcess").Value) / (Val(dgviewitem.Rows(i).Cells("colQuantity").Value) * Val(dgviewitem.Rows(i).Cells("colPcs").Value))

                        cmd.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(((dgviewitem.Rows(i).Cells(6).Value * Val(dgviewitem.Rows(i).Cells(7).Value)) / 100) + Val(dgviewitem.Rows(i).Cells(6).Value))
                        ' Both branches store the row tax and colTaxAmt. after_tax_sales "YES"
                        ' makes total the net value less the row discount, while otherwise total
                        ' is colNetVal exactly as entered; total1 and GrantTotal1 are computed the
                        ' same way in both.
                        If dt1.Rows(0).Item("after_tax_sales") = "YES" Then
                            Dim novat = Val(dgviewitem.Rows(i).Cells("colNetVal").Value)
                            cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(7).Value)
                            Dim cessamt As Double = (Val(novat) - Val(dgviewitem.Rows(i).Cells("coldis").Value)) * Val(dgviewitem.Rows(i).Cells(7).Value / 100)
                            cmd.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells("colTaxAmt").Value
                            cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value)
                            cmd.Parameters.Add("@Total1", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value) + Val(dgviewitem.Rows(i).Cells("colTaxAmt").Value)
                            cmd.Parameters.Add("@GrantTotal1", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells("colNetVal").Value)
                        Else
                            cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells("colNetVal").Value
                            cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                            cmd.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells("colTaxAmt").Value
                            cmd.Parameters.Add("@Total1", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value) + Val(dgviewitem.Rows(i).Cells("colTaxAmt").Value)
                            cmd.Parameters.Add("@GrantTotal1", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells("colNetVal").Value)
                        End If
                        ' Inter-state rows store the full row rate (cell 7) and amount (cell 9) as
                        ' IGST. Intra-state rows store the CGST and SGST rates and amounts from
                        ' their named cells.
                        If StrComp(tax_type, "Inter State") = 0 Then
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
                        If StrComp(billing_mode, "COMPOUND") = 0 Then
                            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = ""
                        ElseIf cmbadv.Text = "REVERSE CHARGE" Then
                            actualcgst += Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                            actualsgst += Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                            actualigst += dgviewitem.Rows(i).Cells(9).Value
                            Dim taxamtsubject As String
                            If StrComp(tax_type, "Intra State") = 0 Then
                                taxamtsubject = "     CGST|SGST -     Rs.  " & Val(actualcgst) & "        |       Rs.  " & Val(actualsgst)
                            Else
                                taxamtsubject = "     IGST -     Rs.  " & actualigst
                            End If
                            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = " Amount of Tax Subject to Reverse Charges :" & taxamtsubject
                        Else
                            ' Outside COMPOUND mode and reverse charge, box_in_print "YES" moves
                            ' the subcategory text into batchcode, which mirrors its removal from
                            ' the description above.
                            If StrComp(box_in_print.ToUpper, "YES") = 0 Then
                                cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colsubcategory").Value
                            Else
                                cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = ""
                            End If

                        End If
                        ' As on the grouped route, only rates of exactly 5, 12, 18 and 28 are
                        ' accumulated. The sums grow row by row and are never reset, so only the
                        ' last row's summary covers the whole bill.
                        Dim taxvalue As Double = dgviewitem.Rows(i).Cells("colTaxP").Value
                        If StrComp(tax_type, "Inter State") = 0 Then
                            If taxvalue = 5.0 Then
                                fifsi += dgviewitem.Rows(i).Cells(9).Value
                            End If
                            If taxvalue = 12.0 Then
                                twelsi += dgviewitem.Rows(i).Cells(9).Value
                            End If
                            If taxvalue = 18.0 Then
                                eighsi += dgviewitem.Rows(i).Cells(9).Value
                            End If
                            If taxvalue = 28.0 Then
                                twentysi += dgviewitem.Rows(i).Cells(9).Value
                            End If
                            ' For inter-state bills, the tin column carries the IGST summary, with
                            ' amounts rounded to 2 places and separated by three spaces: a 5% sum
                            ' of 45 and a 12% sum of 60 give "IGST  5%:45    12%:60" followed by
                            ' padding.
                            cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = tin & IIf(fifsi = 0 Or fifsi = 0.0, "", "  5%:" & Math.Round(fifsi, 2)) & "   " & IIf(twelsi = 0 Or twelsi = 0.0, "", " 12%:" & Math.Round(twelsi, 2)) & "   " & IIf(eighsi = 0 Or eighsi = 0.0, "", " 18%:" & Math.Round(eighsi, 2)) & "   " & IIf(twentysi = 0 Or twentysi = 0.0, "", " 28%:" & Math.Round(twentysi, 2))
                            cmd.Parameters.Add("@cgstprint", SqlDbType.VarChar, 500).Value = tin & IIf(fifsi = 0 Or fifsi = 0.0, "", " 5% " & fifsi) & IIf(twelsi = 0 Or twelsi = 0.0, "", " 12% " & twelsi) & IIf(eighsi = 0 Or eighsi = 0.0, "", " 18% " & eighsi) & IIf(twentysi = 0 Or twentysi = 0.0, "", " 28% " & twentysi)
                            cmd.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = txtTotaltax.Text.Trim
                            cmd.Parameters.Add("@sgstprint", SqlDbType.VarChar, 500).Value = ""
                            cmd.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = 0
                            cmd.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = ""
                        Else
                            ' The names cross over again: fifsi and its group, printed under CGST
                            ' in tin and cgstprint, sum colcgstamt, while Igstofcgst and its
                            ' group, printed under SGST in BillTypeInPrint and sgstprint, sum
                            ' colsgstamt.
                            cgstamts = dgviewitem.Rows(i).Cells("colsgstamt").Value
                            sgstamts = dgviewitem.Rows(i).Cells("colcgstamt").Value

                            If taxvalue = 5.0 Then
                                fifsi += sgstamts
                                Igstofcgst += cgstamts
                            End If
                            If taxvalue = 12.0 Then
                                twelsi += sgstamts
                                twelcg += cgstamts
                            End If
                            If taxvalue = 18.0 Then
                                eighsi += sgstamts
                                eighcg += cgstamts
                            End If
                            If taxvalue = 28.0 Then
                                twentysi += sgstamts
                                twentycg += cgstamts
                            End If
                            ' The intra-state summaries show half rates. An 18% row with CGST and
                            ' SGST of 9 each gives tin "CGST ... 9:9" and BillTypeInPrint "SGST
                            ' ... 9%:9", each with padding between the rate slots.
                            cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = tin & IIf(fifsi = 0 Or fifsi = 0.0, "", "  2.5%:" & Math.Round(fifsi, 2)) & "   " & IIf(twelsi = 0 Or twelsi = 0.0, "", " 6%:" & Math.Round(twelsi, 2)) & "   " & IIf(eighsi = 0 Or eighsi = 0.0, "", " 9%:" & Math.Round(eighsi, 2)) & "   " & IIf(twentysi = 0 Or twentysi = 0.0, "", " 14%:" & Math.Round(twentysi, 2))
                            cmd.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = sgsttype & IIf(Igstofcgst = 0 Or Igstofcgst = 0.0, "", "  2.5%:" & Math.Round(Igstofcgst, 2)) & "   " & IIf(twelcg = 0 Or twelcg = 0.0, "", " 6%:" & Math.Round(twelcg, 2)) & "   " & IIf(eighcg = 0 Or eighcg = 0.0, "", " 9%:" & Math.Round(eighcg, 2)) & "   " & IIf(twentycg = 0 Or twentycg = 0.0, "", " 14%:" & Math.Round(twentycg, 2))
                            cmd.Parameters.Add("@cgstprint", SqlDbType.VarChar, 500).Value = tin & IIf(fifsi = 0 Or fifsi = 0.0, "", " 2.5%:" & Math.Round(fifsi, 2)) & " " & IIf(twelsi = 0 Or twelsi = 0.0, "", " 6%:" & Math.Round(twelsi, 2)) & " " & IIf(eighsi = 0 Or eighsi = 0.0, "", " 9%:" & Math.Round(eighsi, 2)) & " " & IIf(twentysi = 0 Or twentysi = 0.0, "", " 14%:" & Math.Round(twentysi, 2))
                            cmd.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = txtcgstt.Text.Trim
                            cmd.Parameters.Add("@sgstprint", SqlDbType.VarChar, 500).Value = sgsttype & IIf(Igstofcgst = 0 Or Igstofcgst = 0.0, "", " 2.5%:" & Math.Round(Igstofcgst, 2)) & " " & IIf(twelcg = 0 Or twelcg = 0.0, "", " 6%:" & Math.Round(twelcg, 2)) & " " & IIf(eighcg = 0 Or eighcg = 0.0, "", " 9%:" & Math.Round(eighcg, 2)) & " " & IIf(twentycg = 0 Or twentycg = 0.0, "", " 14%:" & Math.Round(twentycg, 2))
                            cmd.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = txtsgstt.Text.Trim

                        End If
                        ' With TMR "YES", remarks carries the vehicle-number text built above;
                        ' otherwise it carries txtTin with a leading space, or stays empty when
                        ' that box is blank.
                        If tmr.ToUpper = "YES" Then
                            cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = pho1
                        Else
                            cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = IIf(txtTin.Text.Trim = "", "", " " & txtTin.Text.Trim)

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
                End If

                ' This jump skips the MargarineCondition block, so a bill printed through the
                ' ordinary route never recomputes prices.
                GoTo NormalEnd
' This block recomputes each line from the stored sale price, which fetchpprice returns with
' "S_PRICE", instead of trusting the grid's value columns. It also recomputes the bill-wide tax
' and cess totals.
MargarineCondition:
                Dim Totalall As Double = 0
                Dim subTotal As Double = 0
                Dim mrpss As Double = 0
                Dim opsbp As Double = 0
                Dim igsts As Double = 0
                Dim ssgst As Double = 0
                Dim mrpssig As Double = 0
                Dim gram As Double = 0
                Dim Total As Double = 0
                ' Only transaction type "W" uses the recomputed prices. Any other TrnType jumps
                ' back to StartMargarineCondition and prints through the ordinary route.
                If StrComp(TrnType, "W") = 0 Then
                    ' For computer bills, grid rows are copied into All_Bill_Master1 with the same
                    ' serial-list merging used above, though this insert writes fewer columns.
                    If StrComp(SoftType, "COMPUTER") = 0 Then
                        For i As Integer = 0 To dgviewitem.Rows.Count - 2
                            sino = ""
                            For k As Integer = 0 To dgviewitem.Rows.Count - 2
                                If dgviewitem.Rows(i).Cells(2).Value = dgviewitem.Rows(k).Cells(2).Value And dgviewitem.Rows(i).Cells(3).Value = dgviewitem.Rows(k).Cells(3).Value And dgviewitem.Rows(i).Cells("colsubcategory").Value = dgviewitem.Rows(k).Cells("colsubcategory").Value And dgviewitem.Rows(i).Cells(6).Value = dgviewitem.Rows(k).Cells(6).Value Then
                                    If sino = "" Then
                                        sino = dgviewitem.Rows(k).Cells("colBatterySlNo").Value.ToString
                                    Else
                                        sino = sino & "," & dgviewitem.Rows(k).Cells("colBatterySlNo").Value.ToString
                                    End If
                                End If
                            Next
                            If dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString <> "nill" Then
                                siname = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & sino
                            Else
                                siname = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value
                            End If
                            Dim cmd1 As New SqlClient.SqlCommand("INSERT INTO All_Bill_Master1(company, Item_Name, Tax, Qty, Unit_Price,total,dis,batchcode,subcategory,remarks,bill_no) VALUES (@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total,@dis,@batchcode,@subcategory,@slno,@bill_no)", dupcon)
                            cmd1.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
                            cmd1.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = siname
                            cmd1.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value
                            cmd1.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                            cmd1.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(8).Value
                            cmd1.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                            cmd1.Parameters.Add("@dis", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                            cmd1.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                            cmd1.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colsubcategory").Value
                            cmd1.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString
                            If dt1.Rows(0).Item(31) = True Then
                                cmd1.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                            Else
                                cmd1.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                            End If
                            If dupcon.State = ConnectionState.Closed Then
                                dupcon.Open()
                            End If
                            cmd1.ExecuteNonQuery()
                            dupcon.Close()
                        Next
                    End If

                    For i As Integer = 0 To dgviewitem.Rows.Count - 2
                        Dim tax_type As String
                        If cmbstate.Text.Trim.ToUpper = state Then
                            tax_type = "Intra State"
                        Else
                            tax_type = "Inter State"
                        End If
                        ' Here the small-turnover default is applied to column 8 of the seller
                        ' row, the value that also starts gsd_no, rather than to the Turnover
                        ' column used by the other routes.
                        Dim cst As String = IIf(IsDBNull(dt.Rows(0).Item(8)), "Less than INR 1.5 Cr", dt.Rows(0).Item(8))
                        Dim cmd As New SqlClient.SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,formtype,cess_new,fina_year) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@rate,@gsd_no,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@IGSTper,@IGSTamt,@formtype,@cess_new,@uom)", dupcon)
                        cmd.Parameters.Add("@uom", SqlDbType.VarChar, 100).Value = fetch_uom(dgviewitem.Rows(i).Cells("colitemcode").Value, "sunit")
                        If dt1.Rows(0).Item(31) = True Then
                            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                        Else
                            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                        End If
                        cmd.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(0)
                        cmd.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dt.Rows(0).Item(7)
                        cmd.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = dt.Rows(0).Item(8) & "| State-" & state & "| State Code-" & stcode & "   " & Gstotno1
                        Dim mail As String = ""
                        If Not IsDBNull(dt.Rows(0).Item(4)) AndAlso dt.Rows(0).Item(4) <> "" AndAlso dt.Rows(0).Item(4) <> Nothing Then
                            mail = ", Email:" + dt.Rows(0).Item(4).ToString.ToLower
                        End If
                        Dim str As String = dt.Rows(0).Item(1)
                        If StrComp(BillType, "FIXED HALF") <> 0 Then
                            Dim str1 As String = str.Replace(vbCr, ",").Replace(vbLf, ",")
                            cmd.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = (str1 & vbCrLf & " Ph:" & dt.Rows(0).Item(2) & ", Mob:" & dt.Rows(0).Item(3)) & mail
                        Else
                            Dim str1 As String = str.Replace(vbCr, ",").Replace(vbLf, ",")
                            cmd.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = str1
                        End If
                        cmd.Parameters.Add("@freight", SqlDbType.Money).Value = Val(txtfright.Text.Trim)
                        cmd.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dt.Rows(0).Item(2)
                        cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dt.Rows(0).Item(3)
                        cmd.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(4)
                        cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = cmbstate.Text.Trim
                        cmd.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dt.Rows(0).Item(5)
                        cmd.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                        cmd.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                        ' This route fills Cus_Tin from txtTin; the other GST routes fill it from
                        ' txtCST.
                        cmd.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                        cmd.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtgst.Text.Trim.ToUpper
                        cmd.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = tax_type
                        Dim discount As Double = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                        ' opsbp is the stored sale price for the item, looked up by company, item,
                        ' batch code, subcategory and item code. The discount read from coldis is
                        ' applied only in the tax-exclusive branch.
                        opsbp = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)
                        Dim opsbpdisdt As Double = opsbp - discount
                        ' quantity is colQuantity times colPcs. Either cell being empty or
                        ' non-numeric makes it 0.
                        Dim quantity As Double = Val(dgviewitem.Rows(i).Cells("colQuantity").Value) * Val(dgviewitem.Rows(i).Cells("colPcs").Value)
                        Dim kfloat As Double = 0
                        Dim calc, calc1 As Double
                        ' For tax-inclusive ("IN") rows, the price is stripped of tax: an opsbp of
                        ' 118 at 18% gives diviod 1.18 and mrpss 100. With a quantity of 2 and
                        ' CGST and SGST of 9 each, igsts and ssgst both round to 18.000, and calc1
                        ' is 200. With a quantity of 0, the divide-then-multiply step yields NaN
                        ' rather than an error.
                        If StrComp(dgviewitem.Rows(i).Cells("coltax_type").Value.ToString.ToUpper.Trim, "IN") = 0 Then
                            If Val(dgviewitem.Rows(i).Cells("colcess").Value) > 0 Then kfloat = 1
                            Dim diviod = (100 + Val(dgviewitem.Rows(i).Cells("colTaxP").Value)) / 100
                            mrpss = opsbp / diviod / quantity * quantity
                            Dim skkfloat As Double = Math.Round(Val(opsbp) * quantity / diviod * Val(dgviewitem.Rows(i).Cells("colTaxP").Value) / 100, 3)
                            igsts = Math.Round(Val(opsbp) * quantity / diviod * Val(dgviewitem.Rows(i).Cells("colCGST").Value) / 100, 3)
                            ssgst = Math.Round(Val(opsbp) * quantity / diviod * Val(dgviewitem.Rows(i).Cells("colSGST").Value) / 100, 3)
                            calc = opsbp * quantity
                            calc1 = Val(opsbp) * quantity / diviod
                        Else
                            ' For tax-exclusive rows, the discount is taken off before the tax. A
                            ' price of 100, a discount of 10, a quantity of 2 and rates of 9 each
                            ' give igsts = ssgst = 90 * 2 * 0.09 = 16.2, while calc1 stays at the
                            ' undiscounted 100 * 2 = 200.
                            mrpss = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)
                            Dim discid As Double = mrpss - discount
                            igsts = (discid * quantity) * (Val(dgviewitem.Rows(i).Cells("colsgst").Value) / 100)
                            ssgst = (discid * quantity) * (Val(dgviewitem.Rows(i).Cells("colcgst").Value) / 100)
                            calc = (discid * Val(quantity)) + (mrpss * Val(quantity)) * (Val(dgviewitem.Rows(i).Cells("colTaxP").Value) / 100)
                            calc1 = Val(mrpss) * quantity
                        End If
                        cmdtr.Parameters.Add("@rate", SqlDbType.Money, 8).Value = mrpss
                        Dim IGSTamt As Double = 0
                        Totalall = 0
                        Dim cgst As Double = 0
                        Dim sgst As Double = 0
                        Dim Totals As Double = 0
                        Dim GrantTot As Double = 0
                        Total = 0
                        Dim igst As Double = 0
                        Dim Cesstotal As Double = 0
                        ' This inner loop goes over every grid row again for each outer row, so
                        ' the bill-wide totals are rebuilt n times, each with its own fetchpprice
                        ' call. The totals are reset before each pass, so every inserted row ends
                        ' up with the same full-bill figures.
                        For x As Integer = 0 To dgviewitem.Rows.Count - 2
                            cgst = 0
                            sgst = 0
                            IGSTamt = 0
                            kfloat = 0
                            gram = fetchpprice(dgviewitem.Rows(x).Cells("colcompany").Value, dgviewitem.Rows(x).Cells("colItem").Value, dgviewitem.Rows(x).Cells("colbcode").Value, dgviewitem.Rows(x).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(x).Cells("colitemcode").Value)
                            ' Inclusive rows add their tax-stripped value, and exclusive rows add
                            ' the price times quantity; discounts are applied in neither case. As
                            ' an example, an inclusive row at 118 with rate 18 and quantity 1 adds
                            ' 100, 9 and 9. An exclusive row at 50 with halves of 2.5, quantity 2
                            ' and a non-zero cess adds 100, 2.5, 2.5 and a cess of 1, which is 1%
                            ' of its value.
                            If StrComp(dgviewitem.Rows(x).Cells("coltax_type").Value.ToString.ToUpper.Trim, "IN") = 0 Then
                                If Val(dgviewitem.Rows(x).Cells("colcess").Value) > 0 Then kfloat = 1
                                Dim diviodcess = (100 + Val(dgviewitem.Rows(x).Cells("colTaxP").Value)) / 100
                                Dim quantityss As Double = Val(dgviewitem.Rows(x).Cells("colQuantity").Value) * Val(dgviewitem.Rows(x).Cells("colPcs").Value)
                                mrpssig = gram / diviodcess / quantityss * quantityss
                                IGSTamt = Val(mrpss) * quantityss / diviodcess * Val(dgviewitem.Rows(x).Cells("colTaxP").Value) / 100
                                cgst = Val(gram) * quantityss / diviodcess * Val(dgviewitem.Rows(x).Cells("colCGST").Value) / 100
                                sgst = Val(gram) * quantityss / diviodcess * Val(dgviewitem.Rows(x).Cells("colSGST").Value) / 100
                                Totalall += mrpssig * Val(quantityss)
                                Totals += cgst
                                GrantTot += sgst
                                If Val(dgviewitem.Rows(x).Cells("colcess").Value) > 0 Then
                                    Cesstotal += mrpssig * Val(quantityss) * 1 / 100
                                End If
                            Else
                                Dim quantityss As Double = Val(dgviewitem.Rows(x).Cells("colQuantity").Value) * Val(dgviewitem.Rows(x).Cells("colPcs").Value)
                                Totalall += gram * Val(quantityss)
                                Totals += gram * Val(quantityss) * (Val(dgviewitem.Rows(x).Cells("colcgst").Value) / 100)
                                GrantTot += gram * Val(quantityss) * (Val(dgviewitem.Rows(x).Cells("colsgst").Value) / 100)
                                If Val(dgviewitem.Rows(x).Cells("colcess").Value) > 0 Then
                                    Cesstotal += gram * Val(quantityss) * 1 / 100
                                End If
                            End If
                        Next
                        ' Total is cleared just before this line, so after the addition it equals
                        ' Totalall for the current outer row.
                        Total += Val(Totalall)
                        ' Inter-state rows print the two halves together as IGST. Intra-state rows
                        ' print ssgst, which was computed from colSGST, as the CGST amount, and
                        ' igsts, computed from colCGST, as the SGST amount; with equal halves, the
                        ' printed figures are the same either way.
                        If StrComp(tax_type, "Inter State") = 0 Then
                            cmd.Parameters.Add("@CGSTper", SqlDbType.Float).Value = 0
                            cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = 0
                            cmd.Parameters.Add("@SGSTper", SqlDbType.Float).Value = 0
                            cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = 0
                            cmd.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                            cmd.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = ssgst + igsts
                        Else
                            cmd.Parameters.Add("@CGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colCGST").Value)
                            cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = ssgst
                            cmd.Parameters.Add("@SGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colSGST").Value)
                            cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = igsts
                            cmd.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = 0
                            cmd.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = 0
                        End If
                        ' subTotal is the recomputed taxable value plus freight and round-off,
                        ' minus the bill discount. For example, 200 + 20 + 0.5 - 10 gives 210.5.
                        subTotal = Totalall + Val(txtfright.Text.Trim) + Val(txtroundoff.Text.Trim) - Val(txtdis.Text.Trim)
                        cmd.Parameters.Add("@cess_new", SqlDbType.Float, 500).Value = Cesstotal
                        cmdtr.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = Val(GrantTot)
                        cmdtr.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = Val(Totals)
                        cmdtr.Parameters.Add("@taxamt", SqlDbType.Money, 8).Value = Val(GrantTot) + Val(Totals)
                        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                        ' igst is never changed from 0 here, so total is just calc1, the pre-tax
                        ' line value. total1 then adds both tax halves.
                        cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = calc1 + igst
                        cmd.Parameters.Add("@total1", SqlDbType.Money, 100).Value = calc1 + Val(igsts) + Val(ssgst)
                        cmd.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtprint_round.Text
                        cmd.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                        ' The printed subtotal takes the recomputed CGST and SGST sums away from
                        ' subTotal, using the same full-bill figures on every row.
                        cmd.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = subTotal - (Val(GrantTot) + Val(Totals))
                        cmd.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = subTotal
                        cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                        cmd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = mrpss
                        ' grant_total is the recomputed pre-tax value plus both tax sums and the
                        ' cess, and it is not rounded here. With the worked rows above, 200 + 11.5
                        ' + 11.5 + 1 gives 224.
                        cmd.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Totalall + Totals + GrantTot + Cesstotal
                        cmd.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = (Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim))
                        Dim pho As String = ""
                        Dim pho1 As String = ""
                        If txtphone.Text <> "" And txtphone.Text <> Nothing Then
                            If IsNumeric(txtphone.Text.Trim) Then
                                pho = ",Ph-" & txtphone.Text
                                pho1 = ""
                            Else
                                pho = ""
                                pho1 = txtphone.Text.Trim.ToUpper
                            End If
                        End If
                        cmd.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = pho1
                        cmd.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim & vbCrLf & cmbstate.Text & ",Code-" & txtst_code.Text & pho
                        cmd.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = dgviewitem.Rows(i).Cells("colmrp").Value
                        If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                            cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                        Else
                            cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                        End If
                        cmd.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colPcs").Value)
                        Dim hsn As String = fetchhsn(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)
                        If StrComp(SoftType, "BATTERY") = 0 Or StrComp(SoftType, "COMPUTER") = 0 Then
                            If hsn <> "" Then
                                If StrComp(cst, "Less than INR 1.5 Cr") = 0 Then
                                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & " , HSN-" & hsn
                                    cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                                Else
                                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & ""
                                    cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = hsn
                                End If
                            Else
                                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value
                                cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                            End If
                        Else
                            If hsn <> "" Then
                                If StrComp(cst, "Less than INR 1.5 Cr") = 0 Then
                                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " , HSN-" & hsn
                                    cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                                Else
                                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " "
                                    cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = hsn
                                End If
                            Else
                                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " "
                                cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                            End If
                        End If
                        If StrComp(SoftType, "COMPUTER") <> 0 Then
                            cmd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                        Else
                            cmd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(txtfright.Text)
                        End If
                        cmd.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                        cmd.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                        cmd.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = fetchunit(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)
                        cmd.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType
                        ' On this route, flag position 30 prints "CASH/CREDIT". Otherwise cash
                        ' versus credit is decided by whether cash plus paid equals the grand
                        ' total exactly, and no "TAX INVOICE" prefix is used.
                        If dt1.Rows(0).Item(30) = True Then
                            cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "CASH/CREDIT"
                        Else
                            cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                        End If
                        If dt1.Rows(0).Item(32) = True Then
                            cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & fetch_company()
                        Else
                            cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                        End If
                        If dt1.Rows(0).Item(33) = True Then
                            cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                        Else
                            cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                        End If
                        cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = IIf(txtTin.Text.Trim = "", "", "" & txtTin.Text.Trim)
                        cmd.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(((dgviewitem.Rows(i).Cells(6).Value * Val(dgviewitem.Rows(i).Cells(7).Value)) / 100) + Val(dgviewitem.Rows(i).Cells(6).Value))
                        cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                        ' tax_amt is the sum of the two recomputed halves, so it matches the IGST
                        ' amount stored for inter-state rows.
                        cmd.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = igsts + ssgst
                        ' Reverse-charge running sums here come from the grid's tax cells, not
                        ' from the recomputed amounts, so the two can differ when the grid values
                        ' came from a different price.
                        If cmbadv.Text = "REVERSE CHARGE" Then
                            actualcgst += Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                            actualsgst += Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                            actualigst += dgviewitem.Rows(i).Cells(9).Value
                            Dim taxamtsubject As String
                            If StrComp(tax_type, "Intra State") = 0 Then
                                taxamtsubject = "     CGST|SGST -     Rs.  " & Val(actualcgst) & "        |       Rs.  " & Val(actualsgst)
                            Else
                                taxamtsubject = "     IGST -     Rs.  " & actualigst
                            End If
                            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = " Amount of Tax Subject to Reverse Charges :" & taxamtsubject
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
                    ' A TrnType other than "W" reuses the ordinary route, which was skipped
                    ' earlier only because others was "YES".
                    GoTo StartMargarineCondition
                End If
NormalEnd:
                ' NormalEnd sums the tax amounts per rate across every row staged in
                ' All_Bill_Master. Fill opens and closes dupcon for each query, because the loops
                ' above leave it closed.
                Dim daIgst As New SqlClient.SqlDataAdapter("SELECT        IGSTper, SUM(IGSTamt) AS igstamt FROM            ALL_BILL_MASTER GROUP BY IGSTper", dupcon)
                Dim dtIgst As New DataTable
                daIgst.Fill(dtIgst)
                Dim daCgst As New SqlDataAdapter("SELECT        CGSTper, SUM(CGSTamt) AS cgstamt FROM            ALL_BILL_MASTER GROUP BY CGSTper", dupcon)
                Dim dtCgst As New DataTable
                daCgst.Fill(dtCgst)
                Dim daSgst As New SqlDataAdapter("SELECT        SGSTper, SUM(SGSTamt) AS cgstamt FROM            ALL_BILL_MASTER GROUP BY SGSTper", dupcon)
                Dim dtSgst As New DataTable
                daSgst.Fill(dtSgst)
                ' cgstPer and SgstPer are reset before each build. The list then reads like "2.5 %
                ' : 2.5, 9 % : 27, ", and inter-state rows, which store a rate of 0, add their own
                ' "0 % : 0" group.
                cgstPer = ""
                SgstPer = ""
                For i As Integer = 0 To dtCgst.Rows.Count - 1
                    cgstPer = cgstPer & dtCgst.Rows(i).Item(0) & " % : " & Math.Round(dtCgst.Rows(i).Item(1), 2) & ", "
                Next
                For i As Integer = 0 To dtSgst.Rows.Count - 1
                    SgstPer = SgstPer & dtSgst.Rows(i).Item(0) & " % : " & Math.Round(dtSgst.Rows(i).Item(1), 2) & " , "
                Next

                ' IGSTPER starts as Nothing, which the & operator treats as empty text. On an
                ' intra-state bill the IGST list holds only the zero-rate group.
                For i As Integer = 0 To dtIgst.Rows.Count - 1
                    IGSTPER = IGSTPER & dtIgst.Rows(i).Item(0) & " % : " & Math.Round(dtIgst.Rows(i).Item(1), 2) & " , "
                Next
                ' When settings column 0 is "Direct", the bill goes straight to
                ' report8print_withsize8GST. Otherwise Print8Form receives the cash/credit label,
                ' the three per-rate summaries and the display switches before Show, so they are
                ' all in place when the form opens.
                If dt1.Rows(0).Item(0) = "Direct" Then
                    report8print_withsize8GST("sale", "", Today)
                Else
                    Print8Form.cashcredit = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                    Print8Form.sgstPer = "SGST " & SgstPer
                    Print8Form.cgstPer = "CGST " & cgstPer
                    Print8Form.IGSTPER = "IGST " & IGSTPER
                    Print8Form.SoftType = SoftType
                    Print8Form.TMR = TMR.ToUpper
                    ' The grouping button on the preview is shown only when group_by_print, read
                    ' from settings at the start, is "YES".
                    If group_by_print.ToUpper = "YES" Then
                        Print8Form.btngrp.Visible = True
                    Else
                        Print8Form.btngrp.Visible = False
                    End If
                    Print8Form.box_in_print = box_in_print.ToUpper
                    Print8Form.Show()
                End If

            Else
                ' When cb1 is unchecked, the bill goes into duplicatebillmaster with one row per
                ' grid line. The bill-level amounts are repeated on every row, and duplicateprint
                ' produces the output.
                Dim TotalCollection As Double = 0
                Dim IpOldBalance As Double
                Dim netOldbalance As Double
                Dim totalbalance As Double
                IpOldBalance = op.fetcholdbalance(txtTo.Text.Trim)
                For i As Integer = 0 To dgviewitem.Rows.Count - 2
                    TotalCollection += dgviewitem.Rows(i).Cells(7).Value
                Next
                totalbalance = IpOldBalance + TotalCollection
                netOldbalance = totalbalance - Val(txtPAmt.Text.Trim)
                Dim salebalance As Double = Val(txtSubTotal.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text) - Val(txtPAmt.Text)
                ' duplicatebillmaster is emptied first, so it only ever holds the lines of the
                ' bill being printed.
                Dim cmdr As New SqlCommand("truncate table duplicatebillmaster", dupcon)
                If dupcon.State = ConnectionState.Closed Then dupcon.Open()
                cmdr.ExecuteNonQuery()
                dupcon.Close()
                ' The invoice number follows the same position-31 rule as the GST routes: either
                ' stored as typed, or with its first character removed.
                For i As Integer = 0 To dgviewitem.Rows.Count - 2
                    Dim cmd4 As New SqlCommand("INSERT INTO duplicatebillmaster(billno,name,company,item,qty,rate,total,subtotal,taxamt,granttotal,dis,oldbalance,netbalance,paidamt,totalbalance,nos,pcs,subcategory,num2words)values(@billno,@name,@company,@item,@qty,@rate,@total,@subtotal,@taxamt,@granttotal,@dis,@oldbalance,@netbalance,@paidamt,@totalbalance,@nos,@pcs,@subcategory,@num2words)", dupcon)
                    If dt1.Rows(0).Item(31) = True Then
                        cmd4.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                    Else
                        cmd4.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                    End If

                    cmd4.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(2).Value
                    cmd4.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value
                    cmd4.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = txtTo.Text.Trim
                    cmd4.Parameters.Add("@qty", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                    cmd4.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(6).Value)
                    cmd4.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(10).Value)
                    cmd4.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim)
                    cmd4.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = Val(txtTotaltax.Text.Trim)
                    cmd4.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                    cmd4.Parameters.Add("@oldbalance", SqlDbType.Money, 100).Value = Val(txtoldbalance.Text.Trim)
                    ' netbalance is this bill's grand total plus the old balance shown on the
                    ' form. For example, 1000 + 250 gives 1250.
                    cmd4.Parameters.Add("@netbalance", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text.Trim)
                    cmd4.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = Val(txtPAmt.Text)
                    ' totalbalance is subtotal plus tax, minus the discount and the amount paid:
                    ' 1000 + 180 - 30 - 500 leaves 650.
                    cmd4.Parameters.Add("@totalbalance", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) + Val(txtTotaltax.Text.Trim) - Val(txtdis.Text) - Val(txtPAmt.Text)
                    cmd4.Parameters.Add("@dis", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                    If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                        cmd4.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                    Else
                        cmd4.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                    End If
                    cmd4.Parameters.Add("@pcs", SqlDbType.Int, 100).Value = dgviewitem.Rows(i).Cells("colPcs").Value
                    cmd4.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"
                    ' The amount in words is built from the grand-total box parsed with Val, so a
                    ' blank box is converted as 0.
                    cmd4.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                    If dupcon.State = ConnectionState.Closed Then dupcon.Open()
                    Dim i1 As Integer = cmd4.ExecuteNonQuery()
                    dupcon.Close()
                Next
                ' duplicateprint runs once, after every grid line has been written, so it sees the
                ' complete bill.
                duplicateprint()
            End If
            ' These buttons are set on every route that staged a bill. Turning AllowUserToAddRows
            ' off removes the blank entry row, so the printed grid cannot be extended until
            ' something enables it again.
            btnPrintNew.Enabled = True
            BtnPrint1.Enabled = False
            dgviewitem.AllowUserToAddRows = False
        End If
    End Sub
End Class
