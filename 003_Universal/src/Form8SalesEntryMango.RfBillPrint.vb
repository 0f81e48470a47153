' Builds the print data for the invoice shown on the form and starts printing it. When cb1 is
' checked, it empties All_Bill_Master and All_Bill_Master1 and writes one All_Bill_Master row per
' grid line, plus one All_Bill_Master1 row per line for SoftType "COMPUTER". It then sums tax per
' rate back out of All_Bill_Master into a summary string, stores that string on every row, and
' opens either a direct report or Print8Form. When cb1 is unchecked, it refills
' duplicatebillmaster instead and calls duplicateprint. One branch takes amounts straight from the
' grid and total boxes, while the branch marked nonrtl recomputes them from prices fetched with
' fetchpprice.
Imports System.Drawing.Printing
Imports Universal.ClsGeneral
Imports System.Net.Mail
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports Universal.clsMainTransaction

Partial Public Class Form8SalesEntryMango
    Inherits Form

    ''' <summary>
    ''' BillType is optional and empty by default. It reaches the BillTypeInPrint column only in the
    ''' nonrtl branch, and the update after both branches replaces that column on every row with the
    ''' tax summary string built in j.
    ''' </summary>
    Public Sub Printrf(Optional ByVal BillType As String = "")
        ' Allowing the placeholder row makes Rows.Count one higher than the number of real lines.
        ' That is why every line loop below runs to Rows.Count - 2, and why the empty check
        ' compares Rows.Count - 1 with zero. Both the early exit and the normal end of the method
        ' set it back to False.
        dgviewitem.AllowUserToAddRows = True
        Dim j As String

        ' j starts as the header of the tax summary printed on the bill. It has CGST and SGST
        ' columns when the trimmed, upper-cased customer state equals state, and a single IGST
        ' column otherwise. Commas act as line breaks, and one line per tax rate is appended after
        ' All_Bill_Master is filled.
        If cmbstate.Text.Trim.ToUpper = state Then
            j = "Taxable Value   CGST%  SGST%   Amt  ,-------------------------------------------------,"
        Else
            j = "Taxable Value          IGST%    Amt  ,-------------------------------------------------,"
        End If

        ' Row 0 of this table supplies the seller header: column 0 goes to company1, 1 is the
        ' address, 2 and 3 are phone and mobile, 4 is the email, 5 goes to cst, 7 is the Caption
        ' in the nonrtl branch, and 8 is the gsd_no prefix and the gg1 value.
        Dim dtcmp As DataTable = New DataTable
        dtcmp = co.fetchcompanydetails

        ' Row 0 of dtcmp1 holds the print switches used below. Column 0 equal to "Direct" picks
        ' the report path, 30 forces CASH/CREDIT in the nonrtl branch, 31 keeps the invoice number
        ' whole, 32 adds the company name after "For,", and 33 sets roundto_one.
        Dim dtcmp1 As DataTable = New DataTable
        dtcmp1 = op.selecttype(com.fetch_company())

        ' Because the placeholder row is counted, a count of 1 means there are no real lines. The
        ' method stops here before any table is touched and returns focus to the invoice number
        ' box.
        If dgviewitem.Rows.Count - 1 = 0 Then
            MsgBox("Try again", MsgBoxStyle.Information)
            txtInvoiceNo.Focus()
            dgviewitem.AllowUserToAddRows = False
            Exit Sub
        End If
        Dim dtsetretail As DataTable = New DataTable
        ' Only cell (0, 0) of this table is read. Its value "YES" sends the bill through the first
        ' branch below, even when TrnType is "W".
        dtsetretail = fc.load_set_retail()
        Dim rtmd As String
        rtmd = dtsetretail.Rows(0).Item(0)
        ' cb1 chooses between the GST print tables (All_Bill_Master and All_Bill_Master1) and the
        ' simpler duplicatebillmaster path in the Else part.
        If cb1.Checked = True Then
            Dim GSTstatus As String
            GSTstatus = fc.load_GST_Status()

            ' Both tables are emptied first so they hold only this bill. The GROUP BY and the
            ' update after the branches read and change every row in All_Bill_Master with no bill
            ' filter, so leftover rows from an earlier bill would mix into the totals.
            Dim comm1 As New SqlCommand("truncate table All_Bill_Master;truncate table All_Bill_Master1", con.dupcon())
            If con.dupcon().State = ConnectionState.Closed Then
                con.dupcon().Open()
            End If
            comm1.ExecuteNonQuery()
            Dim pp As String = ""
            Dim brNos As String = ""

            ' The first branch copies prices, tax amounts and totals from grid cells and the total
            ' boxes. The nonrtl branch recomputes unit prices, GST and bill totals from each
            ' line's S_PRICE returned by fetchpprice.
            If rtmd = "YES" OrElse TrnType <> "W" Then
                For i As Integer = 0 To dgviewitem.Rows.Count - 2

                    ' Only SoftType "COMPUTER" writes All_Bill_Master1, with one row per grid
                    ' line.
                    If SoftType = "COMPUTER" Then
                        pp = ""
                        ' Collects the colBatterySlNo of every line that matches line i on company
                        ' (cell 2), item (cell 3), colsubcategory and unit price (cell 6),
                        ' including line i itself, joined with commas in grid order. Example: two
                        ' lines of the same item and price with serials A1 and A2 each get
                        ' "A1,A2", so both inserted rows carry the same list.
                        For ii As Integer = 0 To dgviewitem.Rows.Count - 2
                            If dgviewitem.Rows(i).Cells(2).Value = dgviewitem.Rows(ii).Cells(2).Value And dgviewitem.Rows(i).Cells(3).Value = dgviewitem.Rows(ii).Cells(3).Value And dgviewitem.Rows(i).Cells("colsubcategory").Value = dgviewitem.Rows(ii).Cells("colsubcategory").Value And dgviewitem.Rows(i).Cells(6).Value = dgviewitem.Rows(ii).Cells(6).Value Then
                                If pp = "" Then
                                    pp = dgviewitem.Rows(ii).Cells("colBatterySlNo").Value.ToString
                                Else
                                    pp = pp & "," & dgviewitem.Rows(ii).Cells("colBatterySlNo").Value.ToString
                                End If

                            End If
                        Next

                        ' A line whose own serial is the text "nill" gets only item and
                        ' subcategory, with no serial list, even when matching lines have serials.
                        If dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString <> "nill" Then
                            brNos = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & pp
                        Else
                            brNos = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value
                        End If


                        ' In All_Bill_Master1 the joined description goes to subcategory, the raw
                        ' colsubcategory goes to batchcode, and the line's own serial number
                        ' (@slno) goes to the remarks column.
                        Dim comm11 As New SqlCommand("INSERT INTO All_Bill_Master1(company, Item_Name, Tax, Qty, Unit_Price,total,dis,batchcode,subcategory,remarks,bill_no) VALUES (@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total,@dis,@batchcode,@subcategory,@slno,@bill_no)", con.dupcon())
                        comm11.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
                        comm11.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = brNos
                        comm11.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value
                        comm11.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                        comm11.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(8).Value
                        comm11.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                        ' The discount box text is passed as a string into a Money parameter. It
                        ' is converted when the command executes, so the box must hold a number at
                        ' that point.
                        comm11.Parameters.Add("@dis", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                        comm11.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                        comm11.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colsubcategory").Value
                        comm11.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString
                        ' Column 31 decides the stored bill number. True keeps the trimmed invoice
                        ' text as it is; otherwise the first character is dropped, so "S1024" is
                        ' stored as "1024". Remove(0, 1) needs at least one character in the box.
                        If dtcmp1.Rows(0).Item(31) = True Then
                            comm11.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                        Else
                            comm11.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                        End If
                        ' Each insert opens the connection only if it is closed and closes it
                        ' after executing. Every row is a separate statement with no transaction,
                        ' so a failure part way through leaves the earlier rows in the table.
                        If con.dupcon().State = ConnectionState.Closed Then
                            con.dupcon().Open()
                        End If
                        comm11.ExecuteNonQuery()
                        con.dupcon().Close()
                    End If

                Next

                Dim ffffsl As String

                ' Writes one All_Bill_Master row per grid line. Each row repeats the seller
                ' header, the customer details and the bill totals next to that line's own values.
                For i As Integer = 0 To dgviewitem.Rows.Count - 2
                    ' ffffsl depends only on cmbstate, so it is the same for every line. It
                    ' decides which GST columns are filled and which reverse-charge text is built.
                    If cmbstate.Text.Trim.ToUpper = state Then
                        ffffsl = "Intra State"
                    Else
                        ffffsl = "Inter State"
                    End If

                    ' A DBNull in column 8 is replaced by the text "Less than INR 1.5 Cr"; any
                    ' other value is used as it is. The equality test further down against that
                    ' same text decides whether the HSN code goes into the description or into
                    ' Item_Name.
                    Dim gg1 As String = IIf(IsDBNull(dtcmp.Rows(0).Item(8)), "Less than INR 1.5 Cr", dtcmp.Rows(0).Item(8))
                    Dim comm As New SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,formtype,cess_new) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@rate,@gsd_no,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@IGSTper,@IGSTamt,@formtype,@cess_new)", con.dupcon())
                    If dtcmp1.Rows(0).Item(31) = True Then
                        comm.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                    Else
                        comm.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                    End If

                    comm.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dtcmp.Rows(0).Item(0)
                    ' In this branch Caption comes from the line's coluom cell. The nonrtl branch
                    ' uses column 7 of the company row instead.
                    comm.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dgviewitem.Rows(i).Cells("coluom").Value
                    ' gsd_no joins company column 8 with the seller state and stcode, separated by
                    ' "| State-" and "| State Code-".
                    comm.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = dtcmp.Rows(0).Item(8) & "| State-" & state & "| State Code-" & stcode

                    Dim email As String
                    email = ""
                    If dtcmp.Rows(0).Item(4).ToString <> "" Then
                        email = ", Email:" & dtcmp.Rows(0).Item(4).ToString.ToLower
                    End If


                    Dim s1 As String
                    s1 = dtcmp.Rows(0).Item(1)
                    ' Carriage returns and line feeds in the stored address are turned into commas
                    ' so the address prints on one line. A new line then holds the phone, the
                    ' mobile and, only when column 4 is not empty, the lower-cased email.
                    Dim stradd As String = s1.Replace(vbCr, ",").Replace(vbLf, ",")

                    comm.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = stradd & vbCrLf & " Ph:" & dtcmp.Rows(0).Item(2) & ", Mob:" & dtcmp.Rows(0).Item(3) & email

                    ' Only this branch writes cess_new; the nonrtl insert statement leaves that
                    ' column out.
                    comm.Parameters.Add("@cess_new", SqlDbType.Money).Value = txtCess.Text.Trim

                    comm.Parameters.Add("@freight", SqlDbType.Money).Value = Val(txtfright.Text.Trim)

                    comm.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dtcmp.Rows(0).Item(2)
                    comm.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dtcmp.Rows(0).Item(3)
                    comm.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dtcmp.Rows(0).Item(4)
                    ' The tin column receives the customer's state text from cmbstate, not a value
                    ' from the company row.
                    comm.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = cmbstate.Text.Trim
                    comm.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dtcmp.Rows(0).Item(5)

                    comm.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                    comm.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                    comm.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                    comm.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtgst.Text.Trim.ToUpper
                    ' The date is passed as short-date text into a DateTime parameter, so it is
                    ' parsed back into a date when the command runs.
                    comm.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                    comm.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colcompany").Value

                    comm.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value

                    ' total and total1 take cells 8 and 10 of the line as entered in the grid. In
                    ' the nonrtl branch both are recomputed instead.
                    comm.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(8).Value

                    comm.Parameters.Add("@total1", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(10).Value


                    comm.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtTotaltax.Text.Trim
                    ' cess_amount receives DecNo, the same value that is also passed as @DecNo
                    ' further down.
                    comm.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                    comm.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = txtSubTotal.Text.Trim
                    comm.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = txtGrandTotal.Text.Trim
                    comm.Parameters.Add("@discount", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                    comm.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                    comm.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                    ' The taxable value is the subtotal box minus the total-tax box. For example,
                    ' a subtotal of 1180 with tax of 180 gives 1000.
                    comm.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)


                    Dim cell1 As String = ""
                    Dim cell11 As String = ""
                    ' The customer phone box holds either a number or other text. A numeric entry
                    ' is appended to the customer address as ",Ph-" plus the number. Any other
                    ' text goes, upper-cased, into formtype and adds nothing to the address. An
                    ' empty box leaves both values blank.
                    If txtphone.Text <> "" And txtphone.Text <> Nothing Then
                        If IsNumeric(txtphone.Text.Trim) Then
                            cell1 = ",Ph-" & txtphone.Text
                            cell11 = ""
                        Else
                            cell1 = ""
                            cell11 = txtphone.Text.Trim.ToUpper
                        End If

                    End If
                    comm.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = cell11
                    ' The customer address block is the trimmed address, a new line, then the
                    ' state text, ",Code-" with the state code, and the phone suffix when there is
                    ' one.
                    comm.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim & vbCrLf & cmbstate.Text & ",Code-" & txtst_code.Text & cell1

                    comm.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = dgviewitem.Rows(i).Cells("colmrp").Value
                    ' nos uses colQty unless that cell is DBNull, in which case it falls back to
                    ' the quantity in cell 4. Val turns empty or non-numeric text into 0.
                    If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                        comm.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                    Else
                        comm.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                    End If
                    comm.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colPcs").Value)
                    Dim hsncode1 As String
                    ' The HSN code is looked up for each line from company, item, subcategory,
                    ' bcode and item code. An empty result means no HSN is printed for that line.
                    hsncode1 = fetchhsn(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)

                    ' For SoftType "BATTERY" or "COMPUTER" the description also carries the line's
                    ' own colBatterySlNo. When gg1 equals the fallback text, the HSN is appended
                    ' to the description and Item_Name is blank; for any other gg1 the description
                    ' stays plain and Item_Name holds the HSN. Example: item X, subcategory Y,
                    ' serial 7 and HSN 1234 with the fallback gg1 give "X Y - 7 , HSN-1234".
                    If SoftType = "BATTERY" Or SoftType = "COMPUTER" Then
                        If hsncode1 <> "" Then
                            If gg1 = "Less than INR 1.5 Cr" Then

                                comm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & " , HSN-" & hsncode1

                                comm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                            Else

                                comm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & ""

                                comm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = hsncode1
                            End If

                        Else
                            comm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value
                            comm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                        End If

                    Else
                        ' Other SoftType values follow the same HSN placement rule, but without
                        ' the serial number, and the description keeps a trailing space.
                        If hsncode1 <> "" Then
                            If gg1 = "Less than INR 1.5 Cr" Then
                                comm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " , HSN-" & hsncode1
                                comm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                            Else
                                comm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " "
                                comm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = hsncode1
                            End If
                        Else

                            comm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " "
                            comm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                        End If
                    End If


                    ' dis holds the line's coldis value. For SoftType "COMPUTER" it holds the
                    ' freight box value on every line instead.
                    If SoftType <> "COMPUTER" Then
                        comm.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                    Else
                        comm.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(txtfright.Text)
                    End If
                    comm.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                    comm.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                    ' The amount in words comes from the grand total box, so it is identical on
                    ' every row of the bill.
                    comm.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords((Val(txtGrandTotal.Text)))

                    ' For now BillTypeInPrint holds only the header. The update after both
                    ' branches overwrites it on every row with the header plus one line per tax
                    ' rate.
                    comm.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = j
                    ' The bill is CASH only when the cash amount plus the paid amount equals the
                    ' grand total exactly; any shortfall or excess gives CREDIT. For example, 500
                    ' + 0 against 500 is CASH, and 300 + 100 against 500 is CREDIT. Empty boxes
                    ' count as 0 through Val.
                    comm.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                    If dtcmp1.Rows(0).Item(32) = True Then
                        comm.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & com.fetch_company()
                    Else
                        comm.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                    End If
                    If dtcmp1.Rows(0).Item(33) = True Then
                        comm.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                    Else
                        comm.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                    End If
                    ' remarks holds the order number. The rate that follows is the unit price
                    ' grossed up by the tax percent: a price of 100 at 18 gives 100 * 18 / 100 +
                    ' 100 = 118.
                    comm.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txtOrderNo.Text.Trim
                    'rate column
                    comm.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val((dgviewitem.Rows(i).Cells(6).Value * Val(dgviewitem.Rows(i).Cells(7).Value)) / 100 + Val(dgviewitem.Rows(i).Cells(6).Value))
                    comm.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                    comm.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(9).Value
                    ' Inter-state rows put the whole rate (cell 7) and tax amount (cell 9) into
                    ' IGST, with CGST and SGST set to 0. Intra-state rows take the CGST and SGST
                    ' percents and amounts from their own grid columns, with IGST set to 0.
                    If ffffsl = "Inter State" Then
                        comm.Parameters.Add("@CGSTper", SqlDbType.Float).Value = 0
                        comm.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = 0
                        comm.Parameters.Add("@SGSTper", SqlDbType.Float).Value = 0
                        comm.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = 0
                        comm.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                        comm.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(9).Value

                    Else
                        comm.Parameters.Add("@CGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colCGST").Value)
                        comm.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                        comm.Parameters.Add("@SGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colSGST").Value)
                        comm.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                        comm.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = 0
                        comm.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = 0
                    End If
                    ' For REVERSE CHARGE, batchcode carries a text with CGST and SGST amounts when
                    ' intra-state, or the cell 9 tax amount when inter-state; otherwise it is
                    ' empty. These Dim statements have no initializer, so Visual Basic keeps their
                    ' values from the previous pass of the loop. The amounts are therefore running
                    ' totals up to the current line.
                    If cmbadv.Text = "REVERSE CHARGE" Then
                        Dim cgsttot As Double
                        Dim sgsttot As Double
                        Dim tol As Double
                        Dim rvstr As String
                        cgsttot = cgsttot + Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                        sgsttot = sgsttot + Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                        tol = tol + dgviewitem.Rows(i).Cells(9).Value
                        If ffffsl = "Intra State" Then
                            rvstr = "     CGST|SGST -     Rs.  " & Val(cgsttot) & "        |       Rs.  " & Val(sgsttot)
                        Else
                            rvstr = "     IGST -     Rs.  " & tol
                        End If
                        comm.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = " Amount of Tax Subject to Reverse Charges :" & rvstr
                    Else
                        comm.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = ""
                    End If
                    If con.dupcon().State = ConnectionState.Closed Then
                        con.dupcon().Open()
                    End If
                    comm.ExecuteNonQuery()
                    con.dupcon().Close()

                Next
                ' After the rows are written, btnPrintNew and btnReprint are enabled and BtnPrint1
                ' is disabled. The same state is set again at the end of the method.
                btnPrintNew.Enabled = True
                BtnPrint1.Enabled = False
                btnReprint.Enabled = True

            Else
                'nonrtl
                Dim rate As Double = 0
                ' These values live outside the line loop. tamt, TotalCGST and TotalSGST are reset
                ' for each line before the inner loop sums all lines again.
                Dim ss As Double = 0
                Dim TotalSGST As Double = 0
                Dim TotalCGST As Double = 0
                Dim total As Double = 0
                Dim rate3 As Double = 0
                Dim uneitprc3 As Double = 0

                ' Writes the same All_Bill_Master1 rows as the first branch, grouping serials by
                ' company, item, subcategory and unit price. This is done in its own loop before
                ' the main line loop.
                If SoftType = "COMPUTER" Then
                    For i As Integer = 0 To dgviewitem.Rows.Count - 2
                        pp = ""
                        For ii As Integer = 0 To dgviewitem.Rows.Count - 2
                            If dgviewitem.Rows(i).Cells(2).Value = dgviewitem.Rows(ii).Cells(2).Value And dgviewitem.Rows(i).Cells(3).Value = dgviewitem.Rows(ii).Cells(3).Value And dgviewitem.Rows(i).Cells("colsubcategory").Value = dgviewitem.Rows(ii).Cells("colsubcategory").Value And dgviewitem.Rows(i).Cells(6).Value = dgviewitem.Rows(ii).Cells(6).Value Then
                                If pp = "" Then
                                    pp = dgviewitem.Rows(ii).Cells("colBatterySlNo").Value.ToString
                                Else
                                    pp = pp & "," & dgviewitem.Rows(ii).Cells("colBatterySlNo").Value.ToString
                                End If
                            End If
                        Next

                        If dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString <> "nill" Then
                            brNos = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & pp
                        Else
                            brNos = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value
                        End If

                        Dim comm11 As New SqlCommand("INSERT INTO All_Bill_Master1(company, Item_Name, Tax, Qty, Unit_Price,total,dis,batchcode,subcategory,remarks,bill_no) VALUES (@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total,@dis,@batchcode,@subcategory,@slno,@bill_no)", con.dupcon())
                        comm11.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
                        comm11.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = brNos
                        comm11.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value
                        comm11.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                        comm11.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(8).Value
                        comm11.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                        comm11.Parameters.Add("@dis", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                        comm11.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                        comm11.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colsubcategory").Value
                        comm11.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString
                        If dtcmp1.Rows(0).Item(31) = True Then
                            comm11.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                        Else
                            comm11.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                        End If
                        If con.dupcon().State = ConnectionState.Closed Then
                            con.dupcon().Open()
                        End If
                        comm11.ExecuteNonQuery()
                        con.dupcon().Close()
                    Next
                End If

                Dim ffffsl As String

                ' The main loop writes one All_Bill_Master row per line, using amounts recomputed
                ' from S_PRICE instead of the grid's total and tax cells.
                For i As Integer = 0 To dgviewitem.Rows.Count - 2
                    If cmbstate.Text.Trim.ToUpper = state Then
                        ffffsl = "Intra State"
                    Else
                        ffffsl = "Inter State"
                    End If

                    Dim gg1 As String = IIf(IsDBNull(dtcmp.Rows(0).Item(8)), "Less than INR 1.5 Cr", dtcmp.Rows(0).Item(8))
                    Dim comm As New SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,formtype) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@rate,@gsd_no,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@IGSTper,@IGSTamt,@formtype)", con.dupcon())
                    If dtcmp1.Rows(0).Item(31) = True Then
                        comm.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                    Else
                        comm.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                    End If
                    comm.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dtcmp.Rows(0).Item(0)
                    ' Here Caption is column 7 of the company row, the same for every line.
                    comm.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dtcmp.Rows(0).Item(7)
                    comm.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = dtcmp.Rows(0).Item(8) & "| State-" & state & "| State Code-" & stcode

                    Dim email As String
                    email = ""
                    If dtcmp.Rows(0).Item(4).ToString <> "" Then
                        email = ", Email:" & dtcmp.Rows(0).Item(4).ToString.ToLower
                    End If

                    Dim s1 As String
                    s1 = dtcmp.Rows(0).Item(1)
                    Dim stradd As String = s1.Replace(vbCr, ",").Replace(vbLf, ",")
                    comm.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = stradd & vbCrLf & " Ph:" & dtcmp.Rows(0).Item(2) & ", Mob:" & dtcmp.Rows(0).Item(3) & email

                    comm.Parameters.Add("@freight", SqlDbType.Money).Value = Val(txtfright.Text.Trim)

                    comm.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dtcmp.Rows(0).Item(2)
                    comm.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dtcmp.Rows(0).Item(3)
                    comm.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dtcmp.Rows(0).Item(4)
                    comm.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = cmbstate.Text.Trim
                    comm.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dtcmp.Rows(0).Item(5)
                    comm.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                    comm.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                    comm.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                    comm.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtgst.Text.Trim.ToUpper
                    comm.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                    ' In this branch the company column gets "Intra State" or "Inter State"
                    ' instead of the line's colcompany value.
                    comm.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = ffffsl

                    Dim rate1 As Double
                    Dim fst As Double

                    ' rate1 is the line's coldis value, and rate is its S_PRICE as returned by
                    ' fetchpprice.
                    rate1 = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                    rate = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)

                    fst = rate - rate1


                    Dim uneitprc1 As Double
                    ' The unit count is colQuantity times colPcs; for example, 2 boxes of 6 pieces
                    ' give 12.
                    uneitprc1 = Val(dgviewitem.Rows(i).Cells("colQuantity").Value) * Val(dgviewitem.Rows(i).Cells("colPcs").Value)
                    Dim taxpr As Double
                    Dim uneitprc As Double
                    Dim tamtnew As Double
                    Dim sgst1 As Double
                    Dim cgst1 As Double
                    Dim rate2 As Double
                    Dim tses As Double

                    ' For tax type "IN" the S_PRICE already includes tax, so taxpr = (100 +
                    ' colTaxP) / 100 and the pre-tax unit price is rate / taxpr. Example: rate
                    ' 118, TaxP 18 and 2 units give taxpr 1.18, unit price 100, tamtnew 200 and
                    ' total 236, and a 9% column gives 118 * 2 / 1.18 * 9 / 100 = 18. coldis is
                    ' not subtracted in this case.
                    If (dgviewitem.Rows(i).Cells("coltax_type").Value).ToString.ToUpper.Trim = "IN" Then
                        taxpr = (100 + Val(dgviewitem.Rows(i).Cells("colTaxP").Value)) / 100
                        uneitprc = (rate) / taxpr
                        ' Dividing and then multiplying by uneitprc1 leaves the price unchanged
                        ' for any non-zero unit count. With zero units the result is NaN.
                        uneitprc = uneitprc / uneitprc1 * uneitprc1
                        tses = Math.Round(Val(rate) * uneitprc1 / taxpr * Val(dgviewitem.Rows(i).Cells("colTaxP").Value) / 100, 3)
                        sgst1 = Math.Round(Val(rate) * uneitprc1 / taxpr * Val(dgviewitem.Rows(i).Cells("colCGST").Value) / 100, 3)

                        cgst1 = Math.Round(Val(rate) * uneitprc1 / taxpr * Val(dgviewitem.Rows(i).Cells("colSGST").Value) / 100, 3)
                        total = rate * uneitprc1
                        tamtnew = Val(rate) * uneitprc1 / taxpr
                    Else
                        uneitprc = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)
                        rate2 = uneitprc - rate1
                        sgst1 = (rate2 * uneitprc1) * (Val(dgviewitem.Rows(i).Cells("colsgst").Value) / 100)
                        cgst1 = (rate2 * uneitprc1) * (Val(dgviewitem.Rows(i).Cells("colcgst").Value) / 100)
                        total = rate2 * Val(uneitprc1) + (uneitprc * Val(uneitprc1)) * (Val(dgviewitem.Rows(i).Cells("colTaxP").Value) / 100)
                        tamtnew = Val(uneitprc) * uneitprc1
                    End If


                    comm1.Parameters.Add("@rate", SqlDbType.Money, 8).Value = uneitprc

                    Dim taxper As Double
                    Dim cgsttot As Double
                    Dim sgsttot As Double
                    Dim tamt As Double
                    taxper = 0
                    cgsttot = 0
                    sgsttot = 0
                    TotalCGST = 0
                    tamt = 0
                    TotalSGST = 0
                    ' The inner loop recomputes bill-wide figures from every line's S_PRICE, so
                    ' every row ends up with the same totals. For "IN" lines, tamt adds price
                    ' times units and the GST totals add the tax part. For other lines, tamt adds
                    ' price times units plus TaxP percent, and the GST totals take their percents
                    ' of price times units. coldis is not applied here. Example: one exclusive
                    ' line at 100, 2 units, 18% with 9 and 9 adds 236 to tamt and 18 to each GST
                    ' total.
                    For ij As Integer = 0 To dgviewitem.Rows.Count - 2

                        taxper = 0
                        cgsttot = 0
                        sgsttot = 0
                        Dim uneitprcij As Double = Val(dgviewitem.Rows(ij).Cells("colQuantity").Value) * Val(dgviewitem.Rows(ij).Cells("colPcs").Value)

                        If dgviewitem.Rows(ij).Cells("coltax_type").Value.ToString.ToUpper.Trim = "IN" Then

                            taxpr = (100 + Val(dgviewitem.Rows(ij).Cells("colTaxP").Value)) / 100

                            rate3 = fetchpprice(dgviewitem.Rows(ij).Cells("colcompany").Value, dgviewitem.Rows(ij).Cells("colItem").Value, dgviewitem.Rows(ij).Cells("colbcode").Value, dgviewitem.Rows(ij).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(ij).Cells("colitemcode").Value)


                            uneitprc3 = rate3 / taxpr
                            uneitprc3 = uneitprc3 / uneitprc1 * uneitprc1
                            taxper = Val(rate3) * uneitprcij / taxpr * Val(dgviewitem.Rows(ij).Cells("colTaxP").Value) / 100
                            cgsttot = Val(rate3) * uneitprcij / taxpr * Val(dgviewitem.Rows(ij).Cells("colCGST").Value) / 100
                            sgsttot = Val(rate3) * uneitprcij / taxpr * Val(dgviewitem.Rows(ij).Cells("colSGST").Value) / 100
                            tamt = tamt + (rate3 * Val(uneitprcij))
                            TotalCGST = TotalCGST + cgsttot
                            TotalSGST = TotalSGST + sgsttot
                        Else

                            rate3 = fetchpprice(dgviewitem.Rows(ij).Cells("colcompany").Value, dgviewitem.Rows(ij).Cells("colItem").Value, dgviewitem.Rows(ij).Cells("colbcode").Value, dgviewitem.Rows(ij).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(ij).Cells("colitemcode").Value)
                            tamt = tamt + (rate3) * Val(uneitprcij) + ((rate3) * Val(uneitprcij)) * (Val(dgviewitem.Rows(ij).Cells("colTaxP").Value) / 100)
                            TotalCGST = TotalCGST + ((rate3 * Val(uneitprcij)) * (Val(dgviewitem.Rows(ij).Cells("colcgst").Value) / 100))
                            TotalSGST = TotalSGST + ((rate3 * Val(uneitprcij)) * (Val(dgviewitem.Rows(ij).Cells("colsgst").Value) / 100))
                        End If
                    Next

                    ' Inter-state rows report the line's cell 7 percent as IGST, and the two
                    ' computed halves added together as the IGST amount.
                    If ffffsl = "Inter State" Then
                        comm.Parameters.Add("@CGSTper", SqlDbType.Float).Value = 0
                        comm.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = 0
                        comm.Parameters.Add("@SGSTper", SqlDbType.Float).Value = 0
                        comm.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = 0
                        comm.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                        comm.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = cgst1 + sgst1

                    Else
                        comm.Parameters.Add("@CGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colCGST").Value)
                        comm.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = cgst1
                        comm.Parameters.Add("@SGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colSGST").Value)
                        comm.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = sgst1
                        comm.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = 0
                        comm.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = 0
                    End If
                    ' ss is the recomputed bill total: tamt plus freight and round-off, less the
                    ' discount box. Example: tamt 236, freight 10, round-off 0.4 and discount 6.4
                    ' give 240. The stored subtotal is then 240 minus the two GST totals, 240 - 36
                    ' = 204.
                    ss = tamt + Val(txtfright.Text.Trim) + Val(txtroundoff.Text.Trim) - Val(txtdis.Text.Trim)

                    comm1.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = Val(TotalSGST)
                    comm1.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = Val(TotalCGST)
                    comm1.Parameters.Add("@taxamt", SqlDbType.Money, 8).Value = Val(TotalSGST) + Val(TotalCGST)

                    comm.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                    ' The line total is the pre-tax value tamtnew, and total1 adds both GST parts.
                    ' In the exclusive example that is 200 + 16.2 + 16.2 = 232.4.
                    comm.Parameters.Add("@total", SqlDbType.Money, 100).Value = tamtnew

                    comm.Parameters.Add("@total1", SqlDbType.Money, 100).Value = tamtnew + Val(sgst1) + Val(cgst1)


                    ' Unlike the totals above, vat_amount, discount and taxable still come
                    ' straight from the text boxes.
                    comm.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtTotaltax.Text.Trim
                    comm.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                    comm.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = ss - (Val(TotalSGST) + Val(TotalCGST))
                    comm.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = ss
                    comm.Parameters.Add("@discount", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                    ' unit_price receives the pre-tax unit price computed above, not grid cell 6.
                    comm.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = uneitprc
                    comm.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = ss
                    comm.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)

                    Dim cell1 As String = ""
                    Dim cell11 As String = ""
                    If txtphone.Text <> "" And txtphone.Text <> Nothing Then
                        If IsNumeric(txtphone.Text.Trim) Then
                            cell1 = ",Ph-" & txtphone.Text
                            cell11 = ""
                        Else
                            cell1 = ""
                            cell11 = txtphone.Text.Trim.ToUpper
                        End If

                    End If
                    ' The customer phone, address, nos, HSN and description rules below are the
                    ' same as in the first branch.
                    comm.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = cell11
                    comm.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim & vbCrLf & cmbstate.Text & ",Code-" & txtst_code.Text & cell1

                    comm.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = dgviewitem.Rows(i).Cells("colmrp").Value

                    If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                        comm.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                    Else
                        comm.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                    End If
                    comm.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colPcs").Value)
                    Dim hsncode1 As String
                    hsncode1 = fetchhsn(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)
                    If SoftType = "BATTERY" Or SoftType = "COMPUTER" Then
                        If hsncode1 <> "" Then
                            If gg1 = "Less than INR 1.5 Cr" Then
                                comm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & " , HSN-" & hsncode1
                                comm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                            Else
                                comm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & ""
                                comm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = hsncode1
                            End If

                        Else
                            comm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value
                            comm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                        End If

                    Else
                        If hsncode1 <> "" Then

                            If gg1 = "Less than INR 1.5 Cr" Then
                                comm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " , HSN-" & hsncode1
                                comm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                            Else
                                comm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " "
                                comm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = hsncode1
                            End If
                        Else
                            comm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " "
                            comm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                        End If

                    End If

                    ' As in the first branch, SoftType "COMPUTER" puts the freight box value into
                    ' dis instead of the line's coldis.
                    If SoftType <> "COMPUTER" Then
                        comm.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                    Else
                        comm.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(txtfright.Text)
                    End If

                    comm.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                    comm.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                    comm.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords((Val(txtGrandTotal.Text)))

                    ' Only this branch stores the BillType argument. The update after the branches
                    ' replaces it with the tax summary.
                    comm.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType
                    ' Column 30 set to True prints "CASH/CREDIT" whatever was paid. Otherwise the
                    ' exact-match test of cash plus paid against the grand total applies.
                    If dtcmp1.Rows(0).Item(30) = True Then
                        comm.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "CASH/CREDIT"
                    Else
                        comm.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                    End If

                    If dtcmp1.Rows(0).Item(32) = True Then
                        comm.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & com.fetch_company()
                    Else
                        comm.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                    End If

                    If dtcmp1.Rows(0).Item(33) = True Then
                        comm.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                    Else
                        comm.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                    End If
                    ' remarks holds the order number. The following rate is still computed from
                    ' grid cells 6 and 7 (price grossed up by tax percent), not from S_PRICE.
                    comm.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txtOrderNo.Text.Trim
                    'rate column
                    comm.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val((dgviewitem.Rows(i).Cells(6).Value * Val(dgviewitem.Rows(i).Cells(7).Value)) / 100 + Val(dgviewitem.Rows(i).Cells(6).Value))
                    comm.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value


                    ' tax_amt is the sum of the two recomputed GST parts for this line.
                    comm.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = sgst1 + cgst1

                    ' The reverse-charge text uses the grid's colcgstamt, colsgstamt and cell 9
                    ' values, not the recomputed amounts. Without initializers these locals keep
                    ' their values across loop passes, so they hold running totals.
                    If cmbadv.Text = "REVERSE CHARGE" Then
                        Dim cgsttot1 As Double
                        Dim sgsttot1 As Double
                        Dim tol1 As Double
                        Dim rvstr As String
                        cgsttot1 = cgsttot1 + Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                        sgsttot1 = sgsttot1 + Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                        tol1 = tol1 + dgviewitem.Rows(i).Cells(9).Value

                        If ffffsl = "Intra State" Then
                            rvstr = "     CGST|SGST -     Rs.  " & Val(cgsttot1) & "        |       Rs.  " & Val(sgsttot1)
                        Else
                            rvstr = "     IGST -     Rs.  " & tol1
                        End If
                        comm.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = " Amount of Tax Subject to Reverse Charges :" & rvstr
                    Else
                        comm.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = ""
                    End If
                    If con.dupcon().State = ConnectionState.Closed Then
                        con.dupcon().Open()
                    End If
                    comm.ExecuteNonQuery()
                    con.dupcon().Close()

                Next

                ' This sets the same button state as the first branch.
                btnPrintNew.Enabled = True
                BtnPrint1.Enabled = False
                btnReprint.Enabled = True

            End If

            ' All_Bill_Master now holds only this bill's rows. Grouping by Tax gives one summary
            ' row per rate, with summed tax_amt and total; with no ORDER BY, the order of the
            ' rates is not fixed.
            Dim dtrt As DataTable = New DataTable
            Dim sdt_rt As SqlDataAdapter = New SqlDataAdapter("SELECT        Tax, SUM(tax_amt) AS taxamt,sum(total) as tot FROM            ALL_BILL_MASTER GROUP BY tax", con.dupcon())
            sdt_rt.Fill(dtrt)

            ' Appends one comma-ended line per rate to j. Intra-state lines show the rate split
            ' evenly into CGST and SGST. Example: rate 18 with total 1000 and tax 180 appends
            ' "1000 … 9 … 9 … 180,", while inter-state appends "1000 … 18 … 180,".
            For kj As Integer = 0 To dtrt.Rows.Count - 1
                If cmbstate.Text.Trim.ToUpper = state Then
                    j = j & Math.Round(dtrt.Rows(kj).Item("tot"), 2) & "                  " & Val(dtrt.Rows(kj).Item("tax") / 2) & "               " & Val(dtrt.Rows(kj).Item("tax") / 2) & "           " & Val(Math.Round(dtrt.Rows(kj).Item("taxamt"), 2)) & ","
                Else
                    j = j & Math.Round(dtrt.Rows(kj).Item("tot"), 2) & "                         " & Val(dtrt.Rows(kj).Item("tax")) & "             " & Val(Math.Round(dtrt.Rows(kj).Item("taxamt"), 2)) & ","
                End If
            Next
            ' The update has no WHERE clause, so every row of All_Bill_Master gets the full
            ' summary. This relies on the truncate at the start.
            Dim komm As New SqlCommand("update all_bill_master set BillTypeInPrint= @tt", con.dupcon())
            komm.Parameters.Add("@tt", SqlDbType.VarChar, 500).Value = j
            If con.dupcon().State = ConnectionState.Closed Then
                con.dupcon().Open()
            End If
            Dim res As Integer
            res = komm.ExecuteNonQuery()
            con.dupcon().Close()

            ' Column 0 equal to "Direct" prints through report8print_withsize8GSTrf. Any other
            ' value passes SoftType and "partno" to Print8Form and shows it.
            If dtcmp1.Rows(0).Item(0) = "Direct" Then
                report8print_withsize8GSTrf()
            Else
                Print8Form.SoftType = SoftType
                Print8Form.partno_print = "partno"
                Print8Form.Show()
            End If

        Else
            ' The Else path is used when cb1 is unchecked. It writes the bill into
            ' duplicatebillmaster and prints it with duplicateprint.
            Dim SubTotal As Double = 0
            Dim OldBalance As Double = 0
            OldBalance = op.fetcholdbalance(txtTo.Text.Trim)


            For i As Integer = 0 To dgviewitem.Rows.Count - 2
                SubTotal = SubTotal + dgviewitem.Rows(i).Cells(7).Value
            Next


            Dim GrandTotal As Double = 0
            Dim NetBalance As Double = 0

            GrandTotal = OldBalance + SubTotal
            NetBalance = GrandTotal - Val(txtPAmt.Text.Trim)

            Dim TotalBalance As Double = 0
            TotalBalance = Val(txtSubTotal.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text) - Val(txtPAmt.Text)

            ' duplicatebillmaster is emptied and then refilled with one row per line. Each row
            ' repeats the bill totals taken from the text boxes.
            Dim comm2 As New SqlCommand("truncate table duplicatebillmaster", con.dupcon())
            If con.dupcon().State = ConnectionState.Closed Then
                con.dupcon().Open()
            End If
            comm2.ExecuteNonQuery()
            con.dupcon().Close()
            Dim k As Integer
            For i As Integer = 0 To dgviewitem.Rows.Count - 2
                Dim comm As New SqlCommand("INSERT INTO duplicatebillmaster(billno,name,company,item,qty,rate,total,subtotal,taxamt,granttotal,dis,oldbalance,netbalance,paidamt,totalbalance,nos,pcs,subcategory,num2words)values(@billno,@name,@company,@item,@qty,@rate,@total,@subtotal,@taxamt,@granttotal,@dis,@oldbalance,@netbalance,@paidamt,@totalbalance,@nos,@pcs,@subcategory,@num2words)", con.dupcon())
                ' This uses the same bill number rule as above: the whole invoice text when column
                ' 31 is True, otherwise without its first character.
                If dtcmp1.Rows(0).Item(31) = True Then
                    comm.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                Else
                    comm.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                End If

                comm.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(2).Value
                comm.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value
                comm.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = txtTo.Text.Trim
                comm.Parameters.Add("@qty", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                comm.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(6).Value)
                comm.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(10).Value)
                comm.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim)
                comm.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = Val(txtTotaltax.Text.Trim)
                comm.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                comm.Parameters.Add("@oldbalance", SqlDbType.Money, 100).Value = Val(txtoldbalance.Text.Trim)

                ' netbalance is the grand total plus the old-balance box, for example 500 + 120 =
                ' 620. totalbalance is subtotal + tax - discount - paid, for example 1000 + 180 -
                ' 30 - 500 = 650.
                comm.Parameters.Add("@netbalance", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text.Trim)
                comm.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = Val(txtPAmt.Text)
                comm.Parameters.Add("@totalbalance", SqlDbType.Money, 100).Value = (Val(txtSubTotal.Text.Trim)) + (Val(txtTotaltax.Text.Trim)) - (Val(txtdis.Text)) - (Val(txtPAmt.Text))
                comm.Parameters.Add("@dis", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)

                If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                    comm.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                Else
                    comm.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                End If

                ' colPcs is passed without Val into an Int parameter. It is converted when the
                ' command runs, so it must hold a value convertible to a whole number.
                comm.Parameters.Add("@pcs", SqlDbType.Int, 100).Value = dgviewitem.Rows(i).Cells("colPcs").Value


                ' The description is stored as item followed by the subcategory in brackets, for
                ' example "X(Y)".
                comm.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"

                comm.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords((Val(txtGrandTotal.Text)))
                If con.dupcon().State = ConnectionState.Closed Then
                    con.dupcon().Open()
                End If
                k = comm.ExecuteNonQuery()
                con.dupcon().Close()

            Next
            ' duplicateprint is called after all rows are inserted, so it sees the complete bill.
            duplicateprint()

        End If

        ' Every normal finish restores the same button state and removes the placeholder row that
        ' was allowed at the start.
        btnPrintNew.Enabled = True
        BtnPrint1.Enabled = False
        dgviewitem.AllowUserToAddRows = False


    End Sub

End Class
