' Writes the current sales grid into staging tables for the bill report, then starts the print.
' When cb1 is checked, All_Bill_Master and All_Bill_Master1 are emptied. Each grid line then
' becomes one All_Bill_Master row, with the seller header, the customer fields and the bill totals
' repeated on every row. For COMPUTER, each line also gets an All_Bill_Master1 row carrying its
' grouped serial numbers, and the bill then goes to report8print_withsize8GST_fast or Print8Form.
' When the retail setting reads YES and TrnType is W, the retail_direct block recomputes prices,
' GST and totals from fetchpprice instead of reading them from the grid. When cb1 is unchecked,
' duplicatebillmaster is refilled and duplicateprint runs; GoTo labels route control between these
' blocks.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar
Imports OnBarcode.Barcode
Imports System.Math


Partial Public Class Form8SalesEntryMango
    Inherits System.Windows.Forms.Form

    
    ''' <summary>
    ''' BillType is written unchanged into the BillTypeInPrint column of every All_Bill_Master row;
    ''' the branch that fills duplicatebillmaster does not use it.
    ''' </summary>
    Sub Print_fast_Bill(Optional ByVal BillType As String = "")
        ' Cgst_Add, Sgst_Add and total_tax start at zero and grow only inside the reverse-charge
        ' steps, so each row's reverse-charge caption shows the running tax up to and including
        ' that row.
        Dim Cgst_Add, Sgst_Add, total_tax As Double
        Dim tex_amt As String

        ' Turning on AllowUserToAddRows puts the blank new row at the end of dgviewitem, so every
        ' loop below stops at Rows.Count - 2. Both normal exits turn the flag off again.
        dgviewitem.AllowUserToAddRows = True
        Dim dttable As New DataTable
        Dim dtcompany As New DataTable

        ' Row 0 of dttable supplies the seller header: column 0 goes to company1, 1 to the
        ' address, 2 and 3 to phone and mobile, 4 to email, 5 to cst, 7 to Caption and 8 to the
        ' GST text. Row 0 of dtcompany supplies the flags read in columns 0 and 30 to 33.
        dttable = co.fetchcompanydetails
        dtcompany = op.selecttype(com.fetch_company)

        ' Rows.Count - 1 = 0 means the grid holds only the blank new row, so there is nothing to
        ' bill; the flag is reset here because this exit skips bill_done.
        If dgviewitem.Rows.Count - 1 = 0 Then
            MsgBox("Try again", MsgBoxStyle.Information)
            txtInvoiceNo.Focus()
            dgviewitem.AllowUserToAddRows = False
            Exit Sub
        End If

        Dim dtt As New DataTable

        ' setno is read from the first cell of the first row that fc.load_set_retail returns, and
        ' an empty table raises an exception at Rows(0). Only the exact text YES sends the GST
        ' path to retail_direct.
        dtt = fc.load_set_retail
        Dim i As Integer
        Dim setno As String

        setno = dtt.Rows(0).Item(0)
        ' cb1 chooses the staging: checked fills All_Bill_Master (and All_Bill_Master1 for
        ' COMPUTER) for the GST print, unchecked fills duplicatebillmaster for duplicateprint.
        If cb1.Checked = True Then
            Dim status As String
            status = fc.load_GST_Status

            ' An empty GST status skips all staging and printing; bill_done still enables
            ' btnPrintNew and disables BtnPrint1.
            If status = "" Then
                GoTo bill_done
            End If

            ' Both staging tables are emptied in one batch before any insert, so the print sees
            ' only this bill's rows. The connection stays open here, and the inserts below open it
            ' only when it is closed.
            Dim cmd As New SqlCommand("truncate table All_Bill_Master;truncate table All_Bill_Master1", con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            cmd.ExecuteNonQuery()
            Dim slno As String = ""
            Dim batterymodel1 As String = ""
            ' The labels fix the order of work: setno YES jumps to retail_direct, which jumps back
            ' to retail_normal unless TrnType is W. The normal block ends with GoTo
            ' retail_indirect, so the direct block never runs after it.
            If setno = "YES" Then GoTo retail_direct
retail_normal:
            If SoftType = "COMPUTER" Then
                ' For COMPUTER, each grid row is written to All_Bill_Master1 with the serials of
                ' every row sharing its company, item, subcategory and unit-price cells. A row
                ' always matches itself, so slno holds at least its own serial. Example: three
                ' rows of one model at one price with serials S1, S2, S3 each get S1,S2,S3, and
                ' all three rows are inserted.
                For xx = 0 To dgviewitem.Rows.Count - 2
                    slno = ""
                    For f = 0 To dgviewitem.Rows.Count - 2
                        If dgviewitem.Rows(xx).Cells(2).Value = dgviewitem.Rows(f).Cells(2).Value And dgviewitem.Rows(xx).Cells(3).Value = dgviewitem.Rows(f).Cells(3).Value And dgviewitem.Rows(xx).Cells("colsubcategory").Value = dgviewitem.Rows(f).Cells("colsubcategory").Value And dgviewitem.Rows(xx).Cells(6).Value = dgviewitem.Rows(f).Cells(6).Value Then
                            If slno = "" Then
                                slno = dgviewitem.Rows(f).Cells("colBatterySlNo").Value.ToString
                            Else
                                slno = slno & "," & dgviewitem.Rows(f).Cells("colBatterySlNo").Value.ToString
                            End If
                        End If
                    Next
                    ' The serial text nill marks a row without a serial, and then the grouped list
                    ' is left out of the description.
                    If dgviewitem.Rows(xx).Cells("colBatterySlNo").Value.ToString <> "nill" Then
                        batterymodel1 = dgviewitem.Rows(xx).Cells(3).Value & " " & dgviewitem.Rows(xx).Cells("colsubcategory").Value & " - " & slno
                    Else
                        batterymodel1 = dgviewitem.Rows(xx).Cells(3).Value & " " & dgviewitem.Rows(xx).Cells("colsubcategory").Value
                    End If
                    ' The subcategory column gets the item text plus the grouped serial list,
                    ' while remarks gets only this row's own serial.
                    Dim cmd3 As New SqlCommand("INSERT INTO All_Bill_Master1(company, Item_Name, Tax, Qty, Unit_Price,total,dis,batchcode,subcategory,remarks,bill_no) VALUES (@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total,@dis,@batchcode,@subcategory,@slno,@bill_no)", con.dupcon)
                    cmd3.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(xx).Cells(2).Value
                    cmd3.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = batterymodel1
                    cmd3.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(xx).Cells(3).Value
                    cmd3.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(xx).Cells(4).Value
                    cmd3.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(xx).Cells(8).Value
                    cmd3.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(xx).Cells(6).Value
                    ' dis takes the bill-level discount text box, so every row carries the same
                    ' value.
                    cmd3.Parameters.Add("@dis", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                    cmd3.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(xx).Cells(7).Value
                    cmd3.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(xx).Cells("colsubcategory").Value
                    cmd3.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(xx).Cells("colBatterySlNo").Value.ToString
                    ' When the dtcompany column 31 flag is True the invoice number is stored
                    ' whole; otherwise its first character is dropped, so A123 is stored as 123.
                    ' An empty invoice box makes Remove(0, 1) throw.
                    If dtcompany.Rows(0)(31) = True Then
                        cmd3.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                    Else
                        cmd3.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                    End If

                    ' Each insert opens the shared connection only if it is closed and closes it
                    ' straight after.
                    If con.dupcon.State = ConnectionState.Closed Then
                        con.dupcon.Open()
                    End If
                    cmd3.ExecuteNonQuery()
                    con.dupcon.Close()
                Next
            End If
            ' One All_Bill_Master row is written per grid line; the seller header, customer fields
            ' and bill totals are repeated on every row for the report.
            For i = 0 To dgviewitem.Rows.Count - 2
                Dim state1 As String
                ' The customer state is trimmed and upper-cased before the comparison while state
                ' is used as it stands, so an intra-state match needs state to hold the same
                ' upper-case text. Intra State splits the tax into CGST and SGST, and Inter State
                ' puts all of it in IGST.
                If cmbstate.Text.Trim.ToUpper = state Then
                    state1 = "Intra State"
                Else
                    state1 = "Inter State"
                End If
                ' A null GST number in dttable column 8 is replaced by the fixed text Less than
                ' INR 1.5 Cr, and the HSN layout below tests for that exact text.
                Dim gst_no As String = IIf(IsDBNull(dttable.Rows(0)(8)), "Less than INR 1.5 Cr", dttable.Rows(0)(8))
                Dim cmd2 As New SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,formtype,fina_year) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@rate,@gsd_no,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@IGSTper,@IGSTamt,@formtype,@uom)", con.dupcon)

                cmd2.Parameters.Add("@uom", SqlDbType.VarChar, 100).Value = fetch_uom(dgviewitem.Rows(i).Cells("colitemcode").Value, "sunit")
                If dtcompany.Rows(0)(31) = True Then
                    cmd2.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                Else
                    cmd2.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                End If
                cmd2.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dttable.Rows(0)(0)
                cmd2.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dttable.Rows(0)(7)
                ' gsd_no joins the seller GST text with the state and stcode values, separated by
                ' pipe characters.
                cmd2.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = dttable.Rows(0)(8) & "| State-" & state & "| State Code-" & stcode
                Dim E_Add As String
                E_Add = ""
                ' The email part, lower-cased and prefixed with a comma, is added only when
                ' dttable column 4 is not empty.
                If dttable.Rows(0)(4).ToString <> "" Then
                    E_Add = ", Email:" & dttable.Rows(0)(4).ToString.ToLower
                End If
               
                Dim a, b As String
                a = dttable.Rows(0)(1)
                ' Line breaks in the stored address become commas so the address fits on one line,
                ' and a CR LF pair yields two commas: Main Road, CR LF, Town becomes Main
                ' Road,,Town. Phone, mobile and email follow on a second line.
                b = a.Replace(vbCr, ",").Replace(vbLf, ",")

                cmd2.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = b & vbCrLf & " Ph:" & dttable.Rows(0)(2) & ", Mob:" & dttable.Rows(0)(3) & E_Add
                cmd2.Parameters.Add("@freight", SqlDbType.Money).Value = Val(txtfright.Text.Trim)
                cmd2.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dttable.Rows(0)(2)
                cmd2.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dttable.Rows(0)(3)
                cmd2.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dttable.Rows(0)(4)
                cmd2.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = cmbstate.Text.Trim
                cmd2.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dttable.Rows(0)(5)
                ' Sl_No takes the grid's column 1 value into a BigInt parameter, so that cell must
                ' hold a whole number.
                cmd2.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                cmd2.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                cmd2.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                cmd2.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtgst.Text.Trim.ToUpper
                ' Only the date part of dtpdate reaches the row; ToShortDateString drops the time
                ' of day.
                cmd2.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                ' The company column of All_Bill_Master carries the Intra State or Inter State
                ' label, not a company name.
                cmd2.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = state1
                cmd2.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                cmd2.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(8).Value
                cmd2.Parameters.Add("@total1", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(10).Value
                ' These bill-level amounts come from the form's total text boxes and are the same
                ' on every row; cess_amount carries DecNo.
                cmd2.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtTotaltax.Text.Trim
                cmd2.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                cmd2.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = txtSubTotal.Text.Trim
                cmd2.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = txtGrandTotal.Text.Trim
                cmd2.Parameters.Add("@discount", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                cmd2.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                cmd2.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                ' taxable is the subtotal box minus the total tax box. Val reads only the leading
                ' number of each text, so a blank box counts as 0; 1180 and 180 give 1000.
                cmd2.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)
                Dim a1, b1 As String
                a1 = ""
                b1 = ""
                ' A numeric txtphone is appended to the customer address as ,Ph-number, and
                ' formtype stays empty. Any other non-empty text goes upper-cased into formtype
                ' instead. Example: 12345 ends the address with ,Ph-12345, while form c gives
                ' formtype FORM C.
                If txtphone.Text <> "" And txtphone.Text <> Nothing Then
                    If IsNumeric(txtphone.Text.Trim) Then
                        a1 = ",Ph-" & txtphone.Text
                        b1 = ""
                    Else
                        a1 = ""
                        b1 = txtphone.Text.Trim.ToUpper
                    End If
                End If
                cmd2.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = b1
                cmd2.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim & vbCrLf & cmbstate.Text & ",Code-" & txtst_code.Text & a1
                cmd2.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = dgviewitem.Rows(i).Cells("colmrp").Value
                ' nos falls back to the quantity in column 4 when colQty holds DBNull.
                If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                    cmd2.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                Else
                    cmd2.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                End If

                cmd2.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colPcs").Value)
                Dim hsn_no As String

                ' fetchhsn looks up the HSN code from the row's company, item, subcategory, bcode
                ' and item code cells; an empty result means no HSN is printed.
                hsn_no = fetchhsn(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)

                ' Where the HSN goes depends on gst_no. With the no-GST-number text, the HSN is
                ' appended to the description as , HSN-code and Item_Name stays blank; otherwise
                ' the HSN fills Item_Name. BATTERY and COMPUTER descriptions also carry the row's
                ' serial after a dash.
                If SoftType = "BATTERY" Or SoftType = "COMPUTER" Then
                    If hsn_no <> "" Then
                        If gst_no = "Less than INR 1.5 Cr" Then
                            cmd2.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & " , HSN-" & hsn_no
                            cmd2.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                        Else
                            cmd2.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & ""
                            cmd2.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = hsn_no
                        End If
                    Else
                        cmd2.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value
                        cmd2.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                    End If
                Else
                    If hsn_no <> "" Then
                        If gst_no = "Less than INR 1.5 Cr" Then
                            cmd2.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " , HSN-" & hsn_no
                            cmd2.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                        Else
                            cmd2.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " "
                            cmd2.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = hsn_no
                        End If
                    Else
                        cmd2.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " "
                        cmd2.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                    End If
                End If

                ' For COMPUTER the dis column carries the freight box instead of the row discount.
                If SoftType <> "COMPUTER" Then
                    cmd2.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                Else
                    cmd2.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(txtfright.Text)
                End If

                cmd2.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                cmd2.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                ' The amount in words is built from the grand total box, so every row carries the
                ' same text.
                cmd2.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                cmd2.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType

                ' A True column 30 flag prints CASH/CREDIT. Otherwise the bill is CASH only when
                ' the cash and paid amounts add up exactly to the grand total: 300 + 200 against
                ' 500 gives CASH, and 150 + 200 against 500 gives CREDIT.
                If dtcompany.Rows(0)(30) = True Then
                    cmd2.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "CASH/CREDIT"
                Else
                    cmd2.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                End If

                ' Column 32 decides whether the signature line reads For, plus the value of
                ' com.fetch_company, or just For,. Column 33 becomes the YES or NO roundto_one
                ' text.
                If dtcompany.Rows(0)(32) = True Then
                    cmd2.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & com.fetch_company
                Else
                    cmd2.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                End If
                If dtcompany.Rows(0)(33) = True Then
                    cmd2.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                Else
                    cmd2.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                End If
                cmd2.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txtOrderNo.Text.Trim
                ' rate is the unit price grossed up by the row's tax percent in column 7: a price
                ' of 100 at 18 gives 118.
                cmd2.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val((dgviewitem.Rows(i).Cells(6).Value * Val(dgviewitem.Rows(i).Cells(7).Value) / 100) + Val(dgviewitem.Rows(i).Cells(6).Value))
                cmd2.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                cmd2.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(9).Value

                ' Inter-state rows put the row's tax percent and tax amount (columns 7 and 9) in
                ' IGST and zero CGST and SGST. Intra-state rows take the colCGST and colSGST
                ' percents and amounts and zero IGST.
                If state1 = "Inter State" Then
                    cmd2.Parameters.Add("@CGSTper", SqlDbType.Float).Value = 0
                    cmd2.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = 0
                    cmd2.Parameters.Add("@SGSTper", SqlDbType.Float).Value = 0
                    cmd2.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = 0
                    cmd2.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                    cmd2.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(9).Value
                Else
                    cmd2.Parameters.Add("@CGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colCGST").Value)
                    cmd2.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                    cmd2.Parameters.Add("@SGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colSGST").Value)
                    cmd2.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                    cmd2.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = 0
                    cmd2.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = 0
                End If

                ' Under REVERSE CHARGE the batchcode caption shows running sums: with CGST amounts
                ' of 9 and 9 on two rows, the first row shows 9 and the second 18. Intra-state
                ' captions show the CGST and SGST sums, and inter-state captions show the summed
                ' column 9 tax.
                If cmbadv.Text = "REVERSE CHARGE" Then
                    Cgst_Add += Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                    Sgst_Add += Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                    total_tax = total_tax + dgviewitem.Rows(i).Cells(9).Value
                    If state1 = "Intra State" Then
                        tex_amt = "     CGST|SGST -     Rs.  " & Val(Cgst_Add) & "        |       Rs.  " & Val(Sgst_Add)
                    Else
                        tex_amt = "     IGST -     Rs.  " & total_tax
                    End If
                    cmd2.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = " Amount of Tax Subject to Reverse Charges :" & tex_amt
                Else
                    cmd2.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = ""
                End If

                If con.dupcon.State = ConnectionState.Closed Then
                    con.dupcon.Open()
                End If
                cmd2.ExecuteNonQuery()
                con.dupcon.Close()
            Next
            ' Once the rows are staged, btnPrintNew and btnReprint are enabled and BtnPrint1 is
            ' disabled. The GoTo then skips the direct block and goes to printing.
            btnPrintNew.Enabled = True
            BtnPrint1.Enabled = False
            btnReprint.Enabled = True
            GoTo retail_indirect
' retail_direct recomputes each row's price and GST from the stored selling price instead of
' taking the grid amounts, and only for TrnType W; any other type goes back to retail_normal.
retail_direct:
            Dim total As Double = 0
            Dim sub_tot As Double = 0
            Dim rate As Double = 0
            Dim crate As Double = 0
            Dim SgstAmt As Double = 0
            Dim CgstAmt As Double = 0
            Dim rate3 As Double = 0
            Dim taxableamt As Double = 0
            Dim rate1 As Double
            Dim balqty As Double
            If TrnType <> "W" Then
                GoTo retail_normal
            End If
            ' This is the same serial grouping into All_Bill_Master1 as in the normal block, keyed
            ' on company, item, subcategory and unit price.
            If SoftType = "COMPUTER" Then
                For xx = 0 To dgviewitem.Rows.Count - 2
                    slno = ""
                    For f = 0 To dgviewitem.Rows.Count - 2
                        If dgviewitem.Rows(xx).Cells(2).Value = dgviewitem.Rows(f).Cells(2).Value And dgviewitem.Rows(xx).Cells(3).Value = dgviewitem.Rows(f).Cells(3).Value And dgviewitem.Rows(xx).Cells("colsubcategory").Value = dgviewitem.Rows(f).Cells("colsubcategory").Value And dgviewitem.Rows(xx).Cells(6).Value = dgviewitem.Rows(f).Cells(6).Value Then
                            If slno = "" Then
                                slno = dgviewitem.Rows(f).Cells("colBatterySlNo").Value.ToString
                            Else
                                slno = slno & "," & dgviewitem.Rows(f).Cells("colBatterySlNo").Value.ToString
                            End If
                        End If

                    Next
                    If dgviewitem.Rows(xx).Cells("colBatterySlNo").Value.ToString <> "nill" Then
                        batterymodel1 = dgviewitem.Rows(xx).Cells(3).Value & " " & dgviewitem.Rows(xx).Cells("colsubcategory").Value & " - " & slno
                    Else
                        batterymodel1 = dgviewitem.Rows(xx).Cells(3).Value & " " & dgviewitem.Rows(xx).Cells("colsubcategory").Value
                    End If

                    Dim cmd3 As New SqlCommand("INSERT INTO All_Bill_Master1(company, Item_Name, Tax, Qty, Unit_Price,total,dis,batchcode,subcategory,remarks,bill_no) VALUES (@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total,@dis,@batchcode,@subcategory,@slno,@bill_no)", con.dupcon)
                    cmd3.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(xx).Cells(2).Value
                    cmd3.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = batterymodel1
                    cmd3.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(xx).Cells(3).Value
                    cmd3.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(xx).Cells(4).Value
                    cmd3.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(xx).Cells(8).Value
                    cmd3.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(xx).Cells(6).Value
                    cmd3.Parameters.Add("@dis", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                    cmd3.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(xx).Cells(7).Value
                    cmd3.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(xx).Cells("colsubcategory").Value
                    cmd3.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(xx).Cells("colBatterySlNo").Value.ToString
                    If dtcompany.Rows(0)(31) = True Then
                        cmd3.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                    Else
                        cmd3.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                    End If
                    If con.dupcon.State = ConnectionState.Closed Then
                        con.dupcon.Open()
                    End If
                    cmd3.ExecuteNonQuery()
                    con.dupcon.Close()
                Next
            End If
            ' Each grid row again becomes one All_Bill_Master row, but the amounts below are
            ' recomputed from fetchpprice rather than read from the grid's total columns.
            For i = 0 To dgviewitem.Rows.Count - 2
                Dim state1 As String
                If cmbstate.Text.Trim.ToUpper = state Then
                    state1 = "Intra State"
                Else
                    state1 = "Inter State"
                End If
                Dim gst_no As String = IIf(IsDBNull(dttable.Rows(0)(8)), "Less than INR 1.5 Cr", dttable.Rows(0)(8))
                Dim cmd2 As New SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,formtype) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@rate,@gsd_no,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@IGSTper,@IGSTamt,@formtype)", con.dupcon)
                If dtcompany.Rows(0)(31) = True Then
                    cmd2.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                Else
                    cmd2.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                End If
                cmd2.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dttable.Rows(0)(0)
                cmd2.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dttable.Rows(0)(7)
                cmd2.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = dttable.Rows(0)(8) & "| State-" & state & "| State Code-" & stcode
                Dim E_Add As String
                E_Add = ""
                If dttable.Rows(0)(4).ToString <> "" Then
                    E_Add = ", Email:" & dttable.Rows(0)(4).ToString.ToLower
                End If
              
                Dim a, b As String
                a = dttable.Rows(0)(1)
                b = a.Replace(vbCr, ",").Replace(vbLf, ",")

                cmd2.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = b & vbCrLf & " Ph:" & dttable.Rows(0)(2) & ", Mob:" & dttable.Rows(0)(3) & E_Add
                cmd2.Parameters.Add("@freight", SqlDbType.Money).Value = Val(txtfright.Text.Trim)
                cmd2.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dttable.Rows(0)(2)
                cmd2.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dttable.Rows(0)(3)
                cmd2.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dttable.Rows(0)(4)
                cmd2.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = cmbstate.Text.Trim
                cmd2.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dttable.Rows(0)(5)
                cmd2.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                cmd2.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                cmd2.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                cmd2.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtgst.Text.Trim.ToUpper
                cmd2.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                cmd2.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = state1
                ' rate1 is the per-unit S_PRICE from fetchpprice less the row's coldis discount.
                Dim dis As Double = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                crate = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)
                rate1 = crate - dis
                ' balqty is the quantity times the pieces per unit, and every amount of this row
                ' scales by it. Example: 3 boxes of 10 pcs gives 30. A zero balqty makes rate a 0/0
                ' result, which is NaN.
                balqty = Val(dgviewitem.Rows(i).Cells("colQuantity").Value) * Val(dgviewitem.Rows(i).Cells("colPcs").Value)
                Dim rate4, taxamt, baserate As Double
                ' For tax-inclusive rows (coltax_type IN) the price is divided by 1 + tax/100 to
                ' get the base. Example: rate1 118, colTaxP 18 and balqty 2 give CGS1 1.18 and
                ' baserate 200. At 9 percent halves, each GST share is 18, rounded to three
                ' decimals.
                If dgviewitem.Rows(i).Cells("coltax_type").Value.ToString.ToUpper.Trim = "IN" Then
                    Dim taxP, CGS1 As Double
                    CGS1 = (100 + Val(dgviewitem.Rows(i).Cells("colTaxP").Value)) / 100
                    rate = (rate1 / CGS1) / balqty * balqty
                    taxP = System.Math.Round(Val(rate1) * balqty / CGS1 * Val(dgviewitem.Rows(i).Cells("colTaxP").Value) / 100, 3)
                    SgstAmt = System.Math.Round(Val(rate1) * balqty / CGS1 * Val(dgviewitem.Rows(i).Cells("colCGST").Value) / 100, 3)
                    CgstAmt = System.Math.Round(Val(rate1) * balqty / CGS1 * Val(dgviewitem.Rows(i).Cells("colSGST").Value) / 100, 3)
                    taxamt = rate1 * balqty

                    baserate = Val(rate1) * (balqty) / (CGS1)
                Else

                    ' For tax-exclusive rows the GST shares are charged on the discounted price,
                    ' but baserate uses the undiscounted price. Example: price 100, coldis 10,
                    ' balqty 2 and 9 percent each give SgstAmt and CgstAmt of 16.2 and a baserate
                    ' of 200.
                    rate = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)
                    rate4 = rate - dis
                    SgstAmt = (rate4 * balqty) * (Val(dgviewitem.Rows(i).Cells("colsgst").Value) / 100)
                    CgstAmt = (rate4 * balqty) * (Val(dgviewitem.Rows(i).Cells("colcgst").Value) / 100)
                    taxamt = ((rate4 * Val(balqty)) + ((rate * Val(balqty)) * (Val(dgviewitem.Rows(i).Cells("colTaxP").Value) / 100)))
                    baserate = Val(rate) * balqty
                End If
                cmd.Parameters.Add("@rate", SqlDbType.Money, 8).Value = rate
                Dim rate2 As Double = 0
                total = 0
                Dim CgstAmt1 As Double = 0
                Dim SgstAmt1 As Double = 0
                Dim cgsttot As Double = 0
                Dim sgsttot As Double = 0

                ' This inner loop rebuilds the bill-wide total and the CGST and SGST sums over
                ' every grid row from fetchpprice, without row discounts, and it runs again for
                ' each outer row. Inclusive rows add price times quantity. Exclusive rows add
                ' price times quantity plus tax, so 100 at quantity 2 and 18 percent adds 236.
                For j = 0 To dgviewitem.Rows.Count - 2
                    CgstAmt1 = 0
                    SgstAmt1 = 0
                    rate2 = 0
                    Dim rowqty As Double = Val(dgviewitem.Rows(j).Cells("colQuantity").Value) * Val(dgviewitem.Rows(j).Cells("colPcs").Value)
                    If dgviewitem.Rows(j).Cells("coltax_type").Value.ToString.ToUpper.Trim = "IN" Then
                        Dim CGS2 As Double
                        ' For an inclusive row priced 118 at 18 percent with rowqty 2, the 9
                        ' percent CGST share is 118 x 2 / 1.18 x 0.09 = 18, and total grows by
                        ' 236.
                        CGS2 = (100 + Val(dgviewitem.Rows(j).Cells("colTaxP").Value)) / 100
                        taxableamt = fetchpprice(dgviewitem.Rows(j).Cells("colcompany").Value, dgviewitem.Rows(j).Cells("colItem").Value, dgviewitem.Rows(j).Cells("colbcode").Value, dgviewitem.Rows(j).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(j).Cells("colitemcode").Value)
                        rate3 = taxableamt / CGS2 / rowqty * rowqty
                        rate2 = Val(taxableamt) * rowqty / CGS2 * Val(dgviewitem.Rows(j).Cells("colTaxP").Value) / 100
                        CgstAmt1 = Val(taxableamt) * rowqty / CGS2 * Val(dgviewitem.Rows(j).Cells("colCGST").Value) / 100
                        SgstAmt1 = Val(taxableamt) * rowqty / CGS2 * Val(dgviewitem.Rows(j).Cells("colSGST").Value) / 100
                        total += taxableamt * Val(rowqty)
                        cgsttot += CgstAmt1
                        sgsttot += SgstAmt1
                    Else
                        rate3 = fetchpprice(dgviewitem.Rows(j).Cells("colcompany").Value, dgviewitem.Rows(j).Cells("colItem").Value, dgviewitem.Rows(j).Cells("colbcode").Value, dgviewitem.Rows(j).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(j).Cells("colitemcode").Value)
                        total = total + (rate3 * Val(rowqty)) + ((rate3 * Val(rowqty)) * (Val(dgviewitem.Rows(j).Cells("colTaxP").Value) / 100))
                        cgsttot += (rate3 * Val(rowqty) * (Val(dgviewitem.Rows(j).Cells("colcgst").Value) / 100))
                        sgsttot += (rate3 * Val(rowqty) * (Val(dgviewitem.Rows(j).Cells("colsgst").Value) / 100))
                    End If
                Next

                ' Inter-state rows report the two computed shares together as IGST; intra-state
                ' rows keep them apart as CGST and SGST.
                If state1 = "Inter State" Then
                    cmd2.Parameters.Add("@CGSTper", SqlDbType.Float).Value = 0
                    cmd2.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = 0
                    cmd2.Parameters.Add("@SGSTper", SqlDbType.Float).Value = 0
                    cmd2.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = 0
                    cmd2.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                    cmd2.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = CgstAmt + SgstAmt
                Else
                    cmd2.Parameters.Add("@CGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colCGST").Value)
                    cmd2.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = CgstAmt
                    cmd2.Parameters.Add("@SGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colSGST").Value)
                    cmd2.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = SgstAmt
                    cmd2.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = 0
                    cmd2.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = 0
                End If
                ' sub_tot is the recomputed total plus freight and round-off, minus the bill
                ' discount: 236 + 10 + 0.5 - 6.5 = 240. It fills both grand total columns, and
                ' subtotal is sub_tot less the bill-wide GST sums.
                sub_tot = total + Val(txtfright.Text.Trim) + Val(txtroundoff.Text.Trim) - Val(txtdis.Text.Trim)
                cmd.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = Val(sgsttot)
                cmd.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = Val(cgsttot)
                cmd.Parameters.Add("@taxamt", SqlDbType.Money, 8).Value = Val(sgsttot) + Val(cgsttot)
                cmd2.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                ' total is the row's base amount, and total1 adds the row's two computed GST
                ' shares to it.
                cmd2.Parameters.Add("@total", SqlDbType.Money, 100).Value = baserate
                cmd2.Parameters.Add("@total1", SqlDbType.Money, 100).Value = baserate + SgstAmt + CgstAmt
                cmd2.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtTotaltax.Text.Trim
                cmd2.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                cmd2.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = sub_tot - (Val(sgsttot) + Val(cgsttot))
                cmd2.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = sub_tot
                cmd2.Parameters.Add("@discount", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                cmd2.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = rate
                cmd2.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = sub_tot
                ' taxable is still taken from the form's text boxes, not from the recomputed
                ' amounts.
                cmd2.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)
                Dim a1, b1 As String
                a1 = ""
                b1 = ""
                If txtphone.Text <> "" And txtphone.Text <> Nothing Then
                    If IsNumeric(txtphone.Text.Trim) Then
                        a1 = ",Ph-" & txtphone.Text
                        b1 = ""
                    Else
                        a1 = ""
                        b1 = txtphone.Text.Trim.ToUpper
                    End If
                End If
                cmd2.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = b1
                cmd2.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim & vbCrLf & cmbstate.Text & ",Code-" & txtst_code.Text & a1
                cmd2.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = dgviewitem.Rows(i).Cells("colmrp").Value
                If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                    cmd2.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                Else
                    cmd2.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                End If
                cmd2.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colPcs").Value)
                Dim hsn_no As String

                hsn_no = fetchhsn(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)
                If SoftType = "BATTERY" Or SoftType = "COMPUTER" Then
                    If hsn_no <> "" Then
                        If gst_no = "Less than INR 1.5 Cr" Then
                            cmd2.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & " , HSN-" & hsn_no
                            cmd2.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                        Else
                            cmd2.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & ""
                            cmd2.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = hsn_no
                        End If
                    Else
                        cmd2.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value
                        cmd2.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                    End If
                Else
                    If hsn_no <> "" Then
                        If gst_no = "Less than INR 1.5 Cr" Then
                            cmd2.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " , HSN-" & hsn_no
                            cmd2.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                        Else
                            cmd2.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " "
                            cmd2.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = hsn_no
                        End If
                    Else
                        cmd2.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " "
                        cmd2.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                    End If
                End If
                If SoftType <> "COMPUTER" Then
                    cmd2.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                Else
                    cmd2.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(txtfright.Text)
                End If
                cmd2.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                cmd2.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                cmd2.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                cmd2.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType
                If dtcompany.Rows(0)(30) = True Then
                    cmd2.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "CASH/CREDIT"
                Else
                    cmd2.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                End If
                If dtcompany.Rows(0)(32) = True Then
                    cmd2.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & com.fetch_company
                Else
                    cmd2.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                End If
                If dtcompany.Rows(0)(33) = True Then
                    cmd2.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                Else
                    cmd2.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                End If
                cmd2.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txtOrderNo.Text.Trim
                cmd2.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val((dgviewitem.Rows(i).Cells(6).Value * Val(dgviewitem.Rows(i).Cells(7).Value) / 100) + Val(dgviewitem.Rows(i).Cells(6).Value))
                cmd2.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                ' tax_amt is the recomputed GST for this row. The reverse-charge caption below
                ' still sums the grid's colcgstamt, colsgstamt and column 9 values.
                cmd2.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = SgstAmt + CgstAmt
                If cmbadv.Text = "REVERSE CHARGE" Then
                    Cgst_Add += Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                    Sgst_Add += Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                    total_tax = total_tax + dgviewitem.Rows(i).Cells(9).Value
                    If state1 = "Intra State" Then
                        tex_amt = "     CGST|SGST -     Rs.  " & Val(Cgst_Add) & "        |       Rs.  " & Val(Sgst_Add)
                    Else
                        tex_amt = "     IGST -     Rs.  " & total_tax
                    End If
                    cmd2.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = " Amount of Tax Subject to Reverse Charges :" & tex_amt
                Else
                    cmd2.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = ""
                End If
                If con.dupcon.State = ConnectionState.Closed Then
                    con.dupcon.Open()
                End If
                cmd2.ExecuteNonQuery()
                con.dupcon.Close()
            Next
            btnPrintNew.Enabled = True
            BtnPrint1.Enabled = False

            btnReprint.Enabled = True
' Both GST blocks end here. When dtcompany column 0 reads Direct, the bill goes straight to
' report8print_withsize8GST_fast; otherwise Print8Form is shown with the current SoftType.
retail_indirect:
            If dtcompany.Rows(0)(0) = "Direct" Then
                report8print_withsize8GST_fast()
            Else
                Print8Form.SoftType = SoftType
                Print8Form.Show()
            End If
        Else
            Dim oldbalance, qty_total, totamount, subtotal1, paidamt As Double

            qty_total = 0

            ' oldbalance is looked up by the trimmed customer name in txtTo, and qty_total sums
            ' the column 7 values of the item rows.
            oldbalance = op.fetcholdbalance(txtTo.Text.Trim)

            For i = 0 To dgviewitem.Rows.Count - 2
                qty_total = qty_total + dgviewitem.Rows(i).Cells(7).Value
            Next

            totamount = oldbalance + qty_total
            paidamt = totamount - Val(txtPAmt.Text.Trim)

            subtotal1 = Val(txtSubTotal.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text) - Val(txtPAmt.Text)

            ' duplicatebillmaster is emptied first so that duplicateprint sees only this bill, and
            ' the connection is closed again before the row inserts.
            Dim cmd As New SqlCommand("truncate table duplicatebillmaster", con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            cmd.ExecuteNonQuery()
            con.dupcon.Close()

            For i = 0 To dgviewitem.Rows.Count - 2

                Dim cmd2 As New SqlCommand("INSERT INTO duplicatebillmaster(billno,name,company,item,qty,rate,total,subtotal,taxamt,granttotal,dis,oldbalance,netbalance,paidamt,totalbalance,nos,pcs,subcategory,num2words)values(@billno,@name,@company,@item,@qty,@rate,@total,@subtotal,@taxamt,@granttotal,@dis,@oldbalance,@netbalance,@paidamt,@totalbalance,@nos,@pcs,@subcategory,@num2words)", con.dupcon)
                ' The same column 31 rule applies: the invoice number is kept whole or loses its
                ' first character.
                If dtcompany.Rows(0)(31) = True Then
                    cmd2.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                Else
                    cmd2.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                End If
                cmd2.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(2).Value
                cmd2.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value
                cmd2.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = txtTo.Text.Trim
                cmd2.Parameters.Add("@qty", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                cmd2.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(6).Value)
                cmd2.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(10).Value)
                cmd2.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim)
                cmd2.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = Val(txtTotaltax.Text.Trim)
                cmd2.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                cmd2.Parameters.Add("@oldbalance", SqlDbType.Money, 100).Value = Val(txtoldbalance.Text.Trim)
                ' netbalance is the grand total plus the old balance box: 500 and 120 give 620.
                cmd2.Parameters.Add("@netbalance", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text.Trim)
                cmd2.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = Val(txtPAmt.Text)
                ' totalbalance is subtotal plus tax, minus discount, minus paid: 400 + 72 - 10 -
                ' 300 = 162.
                cmd2.Parameters.Add("@totalbalance", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) + Val(txtTotaltax.Text.Trim) - Val(txtdis.Text) - Val(txtPAmt.Text)
                cmd2.Parameters.Add("@dis", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                    cmd2.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                Else
                    cmd2.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                End If

                ' pcs goes to an Int parameter without Val, so colPcs must hold a value
                ' convertible to a whole number when the insert runs.
                cmd2.Parameters.Add("@pcs", SqlDbType.Int, 100).Value = dgviewitem.Rows(i).Cells("colPcs").Value
                ' subcategory is written as item(subcategory), for example Widget(Large).
                cmd2.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"
                cmd2.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))

                If con.dupcon.State = ConnectionState.Closed Then
                    con.dupcon.Open()
                End If
                Dim i1 As Integer = cmd2.ExecuteNonQuery()

                con.dupcon.Close()
            Next

            ' duplicateprint runs only after every row has been inserted and the connection
            ' closed.
            duplicateprint()
        End If
' bill_done is reached after either branch finishes and from the early exit on an empty GST
' status.
bill_done:
        btnPrintNew.Enabled = True
        BtnPrint1.Enabled = False

        ' Switching the new row off again leaves dgviewitem showing only the billed items.
        dgviewitem.AllowUserToAddRows = False

    End Sub
  
End Class
