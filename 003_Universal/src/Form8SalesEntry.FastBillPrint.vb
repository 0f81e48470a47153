' Print_fast_Bill copies the invoice in the item grid into SQL staging tables and then prints from
' them. When cb1 is checked and a GST status is set, it empties All_Bill_Master and
' All_Bill_Master1 and writes one All_Bill_Master row per grid line, carrying the full invoice
' header. The GST pass takes amounts straight from the grid. The retail pass runs when the retail
' setting is "YES" and TrnType is "W", and it recomputes prices and tax from each item's stored
' selling price. GoTo labels join the two passes, and both end at the print step, which prints
' directly or opens Print8Form. When cb1 is unchecked, it fills duplicatebillmaster and calls
' duplicateprint instead; every insert opens con.dupcon if it is closed and closes it afterwards.
Imports System.Data.SqlClient
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' BillType is written unchanged into the BillTypeInPrint column of every All_Bill_Master row,
    ''' and it is an empty string when the caller leaves it out.
    ''' </summary>
    Sub Print_fast_Bill(Optional ByVal BillType As String = "")
        ' The reverse-charge totals are locals, so they start at zero on each call and then build
        ' up row by row in whichever pass runs.
        Dim tot1, tot2, tot3 As Double

        ' The grid's new-row placeholder is switched on, so Rows.Count is always one more than the
        ' number of real lines. Every loop below stops at Count - 2 to skip that placeholder.
        dgviewitem.AllowUserToAddRows = True

        ' dtcmp holds the company profile, and only row 0 is used. Its columns are read by
        ' position: 0 is the name, 1 the address, 2 the phone, 3 the mobile, 4 the email, 5 the
        ' value sent to the cst column, 7 the caption and 8 the first part of gsd_no.
        Dim dtcmp As New DataTable
        Dim dtsettings As New DataTable
        dtcmp = co.fetchcompanydetails
        ' dtsettings is looked up by the current company name, and its row 0 switches behaviour by
        ' column index: 0 picks the print route, 30 forces CASH/CREDIT, 31 keeps the invoice
        ' number whole, 32 adds the company to the "For," line and 33 sets round-to-one.
        dtsettings = op.selecttype(com.fetch_company())
        ' A count of 1 means only the placeholder row exists, so the invoice has no lines. The
        ' placeholder is removed again before leaving, because the usual reset at the end is
        ' skipped.
        If dgviewitem.Rows.Count - 1 = 0 Then
            MsgBox("Try again", MsgBoxStyle.Information)
            txtInvoiceNo.Focus()
            dgviewitem.AllowUserToAddRows = False
            Exit Sub
        End If
        Dim dtretail As New DataTable
        dtretail = fc.load_set_retail
        Dim vatstatus As String
        ' The retail flag is the first cell of the first row from load_set_retail, so that table
        ' must have at least one row. Only the exact text "YES" sends control to the retail pass.
        vatstatus = CStr(dtretail.Rows(0).Item(0))

        ' cb1 chooses between the GST staging tables and the simpler duplicate-bill table handled
        ' in the Else branch.
        If cb1.Checked = True Then

            Dim gststat As String
            gststat = fc.load_GST_Status
            ' An empty GST status skips all staging and printing. Control then falls straight to
            ' the button and grid reset at the end of the method.
            If gststat <> "" Then

                ' Both staging tables are emptied first, so the report reads only this invoice.
                ' The connection is opened here when it is closed. Every insert below closes it
                ' again after its row.
                Dim cmm As New SqlCommand("truncate table All_Bill_Master;truncate table All_Bill_Master1", con.dupcon)
                If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
                cmm.ExecuteNonQuery()
                ' slno and Rem are shared by the serial-number passes in both the GST and retail
                ' blocks, and each outer row resets slno before its own scan.
                Dim slno As String = ""
                Dim [Rem] As String = ""
                Dim artist As String
                Dim i As Integer
                Dim j As Integer
                ' GoTo is used instead of nested Ifs. The retail label either handles the invoice
                ' itself or jumps back to gstbill, and gstbill always ends with a jump to
                ' printbill.
                If vatstatus = "YES" Then GoTo retail
gstbill:
                ' Only the COMPUTER software type writes the serial-number detail table
                ' All_Bill_Master1. Other types leave it empty after the truncate.
                If SoftType = "COMPUTER" Then
                    For i = 0 To dgviewitem.Rows.Count - 2
                        slno = ""

                        ' The inner scan includes row i itself, so slno always holds at least the
                        ' row's own serial. Every row in a matching group gets the same joined
                        ' list, and each still produces its own detail row.
                        For j = 0 To dgviewitem.Rows.Count - 2

                            ' Two rows match when the cells at index 2 and 3, the subcategory and
                            ' the unit price at index 6 are all equal. Because And is used rather
                            ' than AndAlso, all four comparisons are evaluated every time.
                            If dgviewitem.Rows(i).Cells(2).Value = dgviewitem.Rows(j).Cells(2).Value And dgviewitem.Rows(i).Cells(3).Value = dgviewitem.Rows(j).Cells(3).Value _
                                And dgviewitem.Rows(i).Cells("colsubcategory").Value = dgviewitem.Rows(j).Cells("colsubcategory").Value And dgviewitem.Rows(i).Cells(6).Value = dgviewitem.Rows(j).Cells(6).Value Then
                                ' The comma is left out for the first match. Matching rows 0
                                ' and 2 with serials S0 and S2 give "S0,S2". Rows 1 and 3
                                ' give "S1,S3".
                                If slno = "" Then
                                    slno = dgviewitem.Rows(j).Cells("colBatterySlNo").Value.ToString
                                Else
                                    slno = slno & "," & dgviewitem.Rows(j).Cells("colBatterySlNo").Value.ToString
                                End If

                            End If
                        Next
                        ' "nill" in the serial column marks an item without serials, and then the
                        ' description is only the item and subcategory with no " - " suffix.
                        If dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString <> "nill" Then
                            [Rem] = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & slno
                        Else
                            [Rem] = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value
                        End If
                        ' The @slno placeholder fills the remarks column with the row's own
                        ' serial. The grouped list built above goes into subcategory through Rem.
                        Dim cmd As New SqlCommand("INSERT INTO All_Bill_Master1(company, Item_Name, Tax, Qty, Unit_Price,total,dis,batchcode,subcategory,remarks,bill_no) VALUES (@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total,@dis,@batchcode,@subcategory,@slno,@bill_no)", con.dupcon)
                        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
                        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = [Rem]
                        cmd.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value
                        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                        cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(8).Value
                        cmd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                        cmd.Parameters.Add("@dis", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                        cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colsubcategory").Value
                        cmd.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString
                        ' When settings column 31 is True, the invoice number is stored as typed.
                        ' Otherwise its first character is dropped, so "A125" becomes "125", and
                        ' an empty invoice number makes Remove throw.
                        If dtsettings.Rows(0).Item(31) = True Then
                            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                        Else
                            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                        End If
                        ' The connection is opened for this insert and closed right after it. The
                        ' next insert therefore always finds it closed and opens it again.
                        If con.dupcon.State = ConnectionState.Closed Then
                            con.dupcon.Open()
                        End If
                        cmd.ExecuteNonQuery()

                        con.dupcon.Close()
                    Next
                End If

                ' Each real grid row becomes one All_Bill_Master row. Company and customer
                ' headers, totals and settings are repeated on every row, so each row carries the
                ' whole invoice header.
                For i = 0 To dgviewitem.Rows.Count - 2
                    Dim taxtype As String

                    ' The customer state text is trimmed and upper-cased before comparison, but
                    ' the state field itself is compared as it stands. "kerala " matches a state
                    ' of "KERALA", while a lower-case state field would never match.
                    If cmbstate.Text.Trim.ToUpper = state Then
                        taxtype = "Intra State"
                    Else
                        taxtype = "Inter State"
                    End If
                    Dim gsd As String
                    ' A missing turnover value in the company's Turnover column counts as "Less than INR 1.5
                    ' Cr". That decides below whether the HSN code is appended to the description
                    ' or put in its own column.
                    gsd = IIf(IsDBNull(dtcmp.Rows(0).Item("Turnover")), "Less than INR 1.5 Cr", dtcmp.Rows(0).Item("Turnover"))
                    ' The @uom value, taken from fetch_uom with "sunit", is what fills the
                    ' fina_year column, because that column is paired with @uom in the VALUES
                    ' list.
                    Dim cm As New SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,formtype,fina_year) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@rate,@gsd_no,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@IGSTper,@IGSTamt,@formtype,@uom)", con.dupcon)
                    cm.Parameters.Add("@uom", SqlDbType.VarChar, 100).Value = fetch_uom(dgviewitem.Rows(i).Cells("colitemcode").Value, "sunit")
                    If dtsettings.Rows(0).Item(31) = True Then
                        cm.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                    Else
                        cm.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                    End If
                    cm.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dtcmp.Rows(0).Item(0)
                    cm.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dtcmp.Rows(0).Item(7)
                    ' gsd_no joins company column 8 with the state and state code, using "|
                    ' State-" and "| State Code-" as separators, into a single text field.
                    cm.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = dtcmp.Rows(0).Item(8) & "| State-" & state & "| State Code-" & stcode
                    Dim em As String = ""
                    ' IsDBNull is tested first, and AndAlso stops there for a null email, so the
                    ' string comparisons never run on DBNull. An email is added after the phone
                    ' numbers only when one is present.
                    If Not IsDBNull(dtcmp.Rows(0).Item(4)) AndAlso dtcmp.Rows(0).Item(4) <> "" AndAlso dtcmp.Rows(0).Item(4) <> Nothing Then
                        em = ", Email:" & dtcmp.Rows(0).Item(4).ToString.ToLower
                    End If
                    Dim ad11, Add As String
                    ad11 = dtcmp.Rows(0).Item(1)
                    ' CR and LF are each replaced separately, so a Windows line break becomes two
                    ' commas: "Line1" CR LF "Line2" turns into "Line1,,Line2".
                    Add = ad11.Replace(vbCr, ",").Replace(vbLf, ",")
                    cm.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = Add & vbNewLine & " Ph:" & dtcmp.Rows(0).Item(2) & ", Mob:" & dtcmp.Rows(0).Item(3) & em
                    cm.Parameters.Add("@freight", SqlDbType.Money).Value = Val(txtfright.Text.Trim)
                    cm.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dtcmp.Rows(0).Item(2)
                    cm.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dtcmp.Rows(0).Item(3)
                    cm.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dtcmp.Rows(0).Item(4)
                    ' The tin column receives the customer's state name from the combo box, not a
                    ' tax number.
                    cm.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = cmbstate.Text.Trim
                    cm.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dtcmp.Rows(0).Item(5)
                    cm.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                    cm.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                    cm.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                    cm.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtgst.Text.Trim.ToUpper
                    ' The date goes in as a short date string and is converted to DateTime when
                    ' the command runs, so only the date part reaches the row.
                    cm.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                    ' The company column holds the tax type, either "Intra State" or "Inter
                    ' State", worked out above.
                    cm.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = taxtype
                    cm.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                    cm.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(8).Value
                    cm.Parameters.Add("@total1", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(10).Value
                    ' The total tax text is passed raw, unlike the neighbouring amounts that go
                    ' through Val. Its text must therefore convert to Money when the command runs.
                    cm.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtTotaltax.Text.Trim
                    ' cess_amount receives DecNo, the same value that goes to the decno column.
                    cm.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                    cm.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = txtSubTotal.Text.Trim
                    cm.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = txtGrandTotal.Text.Trim
                    cm.Parameters.Add("@discount", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                    cm.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                    cm.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                    ' The taxable value comes from the text boxes: a subtotal of 1180 with total
                    ' tax of 180 gives 1000.
                    cm.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)
                    Dim lstr As String = ""
                    Dim fstr As String = ""
                    ' A numeric phone entry is appended to the customer address as ",Ph-" plus the
                    ' number. Any other text is upper-cased into the formtype column instead, so
                    ' "form c" becomes "FORM C". An empty box sets neither.
                    If txtphone.Text <> "" And txtphone.Text <> Nothing Then
                        If IsNumeric(txtphone.Text.Trim) = True Then
                            lstr = ",Ph-" & txtphone.Text & ""
                            fstr = ""
                        Else
                            lstr = ""
                            fstr = txtphone.Text.Trim.ToUpper
                        End If
                    End If
                    cm.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = fstr
                    ' The customer address block is the address, a new line, then the state,
                    ' ",Code-" and the state code, followed by the phone suffix if there is one.
                    cm.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim & vbNewLine & cmbstate.Text & ",Code-" & txtst_code.Text & lstr
                    cm.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = dgviewitem.Rows(i).Cells("colmrp").Value

                    ' nos takes colQty unless that cell is DBNull, in which case it falls back to
                    ' the quantity in cell 4.
                    If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                        cm.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)

                    Else
                        cm.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)

                    End If
                    cm.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colPcs").Value)
                    Dim hsn As String
                    hsn = fetchhsn(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)
                    ' BATTERY and COMPUTER descriptions include the serial column after " - ". The
                    ' gsd band then decides where the HSN code goes: in the "Less than INR 1.5 Cr"
                    ' band it is appended to the description and Item_Name is left blank,
                    ' otherwise it goes into Item_Name. For example, "Inverter", "150Ah", serial
                    ' "S1" and HSN 8507 in the lower band give "Inverter 150Ah - S1 , HSN-8507".
                    If SoftType = "BATTERY" Or SoftType = "COMPUTER" Then
                        If hsn <> "" Then
                            If gsd = "Less than INR 1.5 Cr" Then
                                cm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & " , HSN-" & hsn
                                cm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                            Else
                                cm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & ""
                                cm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = hsn
                            End If
                        Else
                            cm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value
                            cm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                        End If
                    Else
                        ' Other software types leave out the serial and follow the same HSN
                        ' placement, with a trailing space on the description whenever the HSN
                        ' code is not appended.
                        If hsn <> "" Then
                            If gsd = "Less than INR 1.5 Cr" Then
                                cm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " , HSN-" & hsn
                                cm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                            Else
                                cm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " "
                                cm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = hsn
                            End If
                        Else
                            cm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " "
                            cm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                        End If
                    End If

                    ' The dis column holds the row's own discount, except for COMPUTER, which puts
                    ' the freight box value there instead.
                    If SoftType <> "COMPUTER" Then
                        cm.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                    Else
                        cm.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(txtfright.Text)
                    End If
                    cm.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                    cm.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                    ' The amount in words always comes from the grand total text box, so it is the
                    ' same on every row.
                    cm.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                    cm.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType
                    ' Settings column 30 forces the label "CASH/CREDIT". Otherwise the bill is
                    ' CASH only when cash plus paid equals the grand total exactly: 500 + 500
                    ' against 1000 gives CASH, and 500 + 400 gives CREDIT.
                    If dtsettings.Rows(0).Item(30) = True Then
                        cm.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "CASH/CREDIT"
                    Else
                        cm.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                    End If
                    ' When settings column 32 is True, the signature line reads "For, " followed
                    ' by the current company name. Otherwise it is just "For,".
                    If dtsettings.Rows(0).Item(32) = True Then
                        cm.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " + com.fetch_company()
                    Else
                        cm.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                    End If
                    If dtsettings.Rows(0).Item(33) = True Then
                        cm.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                    Else
                        cm.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                    End If
                    cm.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txtOrderNo.Text.Trim

                    ' The rate is the unit price plus its tax percentage: a price of 200 at 12%
                    ' gives 200 × 12 / 100 + 200 = 224.
                    cm.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(6).Value * Val(dgviewitem.Rows(i).Cells(7).Value) / 100 + Val(dgviewitem.Rows(i).Cells(6).Value))

                    cm.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                    cm.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(9).Value
                    ' Inter-state rows put the whole tax rate and amount in the IGST columns and
                    ' zero the CGST and SGST columns. Intra-state rows take CGST and SGST from
                    ' their own grid columns and zero IGST.
                    If taxtype = "Inter State" Then

                        cm.Parameters.Add("@CGSTper", SqlDbType.Float).Value = 0
                        cm.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = 0
                        cm.Parameters.Add("@SGSTper", SqlDbType.Float).Value = 0
                        cm.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = 0
                        cm.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                        cm.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(9).Value
                    Else

                        cm.Parameters.Add("@CGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colCGST").Value)
                        cm.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                        cm.Parameters.Add("@SGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colSGST").Value)
                        cm.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                        cm.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = 0
                        cm.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = 0
                    End If
                    ' Because tot1, tot2 and tot3 are never reset inside the loop, each row's
                    ' reverse-charge text shows a running total up to that row. With CGST of 9 on
                    ' each of two rows, the first row reads Rs. 9, the second Rs. 18, and only the
                    ' last row has the invoice total.
                    If cmbadv.Text = "REVERSE CHARGE" Then
                        tot1 = tot1 + Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                        tot2 = tot2 + Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                        tot3 = tot3 + dgviewitem.Rows(i).Cells(9).Value
                        If taxtype = "Intra State" Then
                            artist = "     CGST|SGST -     Rs.  " & Val(tot1) & "        |       Rs.  " & Val(tot2) & ""
                        Else
                            artist = "     IGST -     Rs.  " & tot3 & ""
                        End If

                        cm.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = " Amount of Tax Subject to Reverse Charges :" & artist
                    Else
                        cm.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = ""
                    End If
                    If con.dupcon.State = ConnectionState.Closed Then
                        con.dupcon.Open()
                    End If
                    cm.ExecuteNonQuery()
                    con.dupcon.Close()
                Next
                ' Once the invoice is staged, printing a new bill and reprinting are allowed while
                ' BtnPrint1 is disabled. The GoTo then skips the retail block.
                btnPrintNew.Enabled = True
                BtnPrint1.Enabled = False
                btnReprint.Enabled = True
                GoTo printbill

' The retail pass ignores the grid's price and tax amount columns. It rebuilds each line from the
' stored S_PRICE selling price, the quantity × pieces count and the row's tax type.
retail:
                Dim sgsttot As Double
                Dim cgsttot As Double
                Dim taxamt As Double
                Dim ctotal As Double
                Dim ratte As Double
                Dim amount As Double
                Dim subtotal As Double
                Dim UP As Double
                Dim uprice As Double
                Dim rate As Double
                Dim ratte1 As Double
                ' These totals are set once, before the row loop. The per-row values are
                ' overwritten for each row, and amount is reset before each inner totals scan.
                amount = 0
                subtotal = 0
                uprice = 0
                UP = 0
                sgsttot = 0
                cgsttot = 0
                ratte1 = 0
                rate = 0
                ' Only transaction type "W" is priced here. Any other type jumps back to gstbill
                ' and is staged from the grid values.
                If TrnType = "W" Then
                    If SoftType = "COMPUTER" Then
                        ' The serial-number detail rows are built exactly as in the GST pass
                        ' above.
                        For i = 0 To dgviewitem.Rows.Count - 2
                            slno = ""
                            For j = 0 To dgviewitem.Rows.Count - 2
                                If dgviewitem.Rows(i).Cells(2).Value = dgviewitem.Rows(j).Cells(2).Value And dgviewitem.Rows(i).Cells(3).Value = dgviewitem.Rows(j).Cells(3).Value _
                                    And dgviewitem.Rows(i).Cells("colsubcategory").Value = dgviewitem.Rows(j).Cells("colsubcategory").Value And dgviewitem.Rows(i).Cells(6).Value = dgviewitem.Rows(j).Cells(6).Value Then
                                    If slno = "" Then
                                        slno = dgviewitem.Rows(j).Cells("colBatterySlNo").Value.ToString
                                    Else
                                        slno = slno & "," & dgviewitem.Rows(j).Cells("colBatterySlNo").Value.ToString
                                    End If

                                End If
                            Next
                            If dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString <> "nill" Then
                                [Rem] = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & slno
                            Else
                                [Rem] = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value
                            End If

                            Dim cmd As New SqlCommand("INSERT INTO All_Bill_Master1(company, Item_Name, Tax, Qty, Unit_Price,total,dis,batchcode,subcategory,remarks,bill_no) VALUES (@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total,@dis,@batchcode,@subcategory,@slno,@bill_no)", con.dupcon)
                            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
                            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = [Rem]
                            cmd.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value
                            cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                            cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(8).Value
                            cmd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                            cmd.Parameters.Add("@dis", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                            cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colsubcategory").Value
                            cmd.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString
                            If dtsettings.Rows(0).Item(31) = True Then
                                cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                            Else
                                cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                            End If
                            If con.dupcon.State = ConnectionState.Closed Then
                                con.dupcon.Open()
                            End If
                            cmd.ExecuteNonQuery()

                            con.dupcon.Close()
                        Next
                    End If

                    For i = 0 To dgviewitem.Rows.Count - 2
                        Dim taxtype As String

                        If cmbstate.Text.Trim.ToUpper = state Then
                            taxtype = "Intra State"
                        Else
                            taxtype = "Inter State"
                        End If
                        Dim gsd As String
                        gsd = IIf(IsDBNull(dtcmp.Rows(0).Item("Turnover")), "Less than INR 1.5 Cr", dtcmp.Rows(0).Item("Turnover"))

                        Dim cm As New SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,formtype) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@rate,@gsd_no,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@IGSTper,@IGSTamt,@formtype)", con.dupcon)
                        If dtsettings.Rows(0).Item(31) = True Then
                            cm.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                        Else
                            cm.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                        End If

                        cm.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dtcmp.Rows(0).Item(0)
                        cm.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dtcmp.Rows(0).Item(7)
                        cm.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = dtcmp.Rows(0).Item(8) & "| State-" & state & "| State Code-" & stcode
                        Dim em As String = ""
                        If Not IsDBNull(dtcmp.Rows(0).Item(4)) AndAlso dtcmp.Rows(0).Item(4) <> "" AndAlso dtcmp.Rows(0).Item(4) <> Nothing Then
                            em = ", Email:" & dtcmp.Rows(0).Item(4).ToString.ToLower
                        End If
                        Dim ad11, Add As String
                        ad11 = dtcmp.Rows(0).Item(1)
                        Add = ad11.Replace(vbCr, ",").Replace(vbLf, ",")
                        cm.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = Add & vbNewLine & " Ph:" & dtcmp.Rows(0).Item(2) & ", Mob:" & dtcmp.Rows(0).Item(3) & em
                        cm.Parameters.Add("@freight", SqlDbType.Money).Value = Val(txtfright.Text.Trim)
                        cm.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dtcmp.Rows(0).Item(2)
                        cm.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dtcmp.Rows(0).Item(3)
                        cm.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dtcmp.Rows(0).Item(4)
                        cm.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = cmbstate.Text.Trim
                        cm.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dtcmp.Rows(0).Item(5)
                        cm.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                        cm.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                        cm.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                        cm.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtgst.Text.Trim.ToUpper
                        cm.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                        cm.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = taxtype
                        Dim dis1 As Double
                        ' dis1 is the row's per-unit discount, and UP is the stored selling price
                        ' of the item, looked up with the "S_PRICE" key.
                        dis1 = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                        UP = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)
                        Dim difff As Double
                        difff = UP - dis1
                        Dim twithoutp As Double
                        ' The billed count is quantity times pieces, for example 2 × 6 = 12 units.
                        twithoutp = Val(dgviewitem.Rows(i).Cells("colQuantity").Value) * Val(dgviewitem.Rows(i).Cells("colPcs").Value)
                        ' A tax type of "IN" means the stored price already includes tax, so a1 =
                        ' 1 + rate / 100 takes the tax back out. With UP 118, an 18% rate, 9% CGST
                        ' and SGST and a count of 2: a1 = 1.18, uprice = 100, taxamt = 36, each
                        ' GST part = 18, ctotal = 236 and ratte = 200.
                        If dgviewitem.Rows(i).Cells("coltax_type").Value.ToString.ToUpper.Trim = "IN" Then
                            Dim a1 As Double
                            a1 = (100 + Val(dgviewitem.Rows(i).Cells("colTaxP").Value)) / 100
                            ' With a non-zero count, the division and multiplication by twithoutp
                            ' cancel, so uprice is simply UP / a1, the tax-exclusive unit price.
                            uprice = UP / a1 / twithoutp * twithoutp
                            taxamt = Math.Round((Val(UP) * twithoutp / a1) * Val(dgviewitem.Rows(i).Cells("colTaxP").Value) / 100, 3)
                            sgsttot = Math.Round((Val(UP) * twithoutp / a1) * Val(dgviewitem.Rows(i).Cells("colCGST").Value) / 100, 3)
                            cgsttot = Math.Round((Val(UP) * twithoutp / a1) * Val(dgviewitem.Rows(i).Cells("colSGST").Value) / 100, 3)
                            ctotal = UP * twithoutp
                            ratte = Val(UP) * twithoutp / a1
                        Else
                            uprice = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)

                            Dim difff11 As Double
                            difff11 = uprice - dis1
                            sgsttot = (difff11 * twithoutp) * (dgviewitem.Rows(i).Cells("colsgst").Value / 100)
                            cgsttot = (difff11 * twithoutp) * (dgviewitem.Rows(i).Cells("colcgst").Value / 100)
                            ctotal = (difff11 * Val(twithoutp)) + (uprice * Val(twithoutp) * (Val(dgviewitem.Rows(i).Cells("colTaxP").Value) / 100))
                            ratte = Val(uprice) * twithoutp
                        End If


                        cmm.Parameters.Add("@rate", SqlDbType.Money, 8).Value = uprice
                        Dim taxamt1 As Double = 0
                        amount = 0
                        Dim cgsttot1 As Double = 0
                        Dim sgsttot1 As Double = 0
                        Dim cgstsum As Double = 0
                        Dim sgstsum As Double = 0
                        ' The inner scan recomputes invoice-wide totals from every row for each
                        ' outer row, so amount, cgstsum and sgstsum come out the same each time.
                        ' Inclusive rows add price × count, and exclusive rows add price × count
                        ' plus tax, with no discount taken off.
                        For p As Integer = 0 To dgviewitem.Rows.Count - 2

                            cgsttot1 = 0
                            sgsttot1 = 0
                            taxamt1 = 0
                            Dim twithoutpp As Double = Val(dgviewitem.Rows(p).Cells("colQuantity").Value) * Val(dgviewitem.Rows(p).Cells("colPcs").Value)
                            If dgviewitem.Rows(p).Cells("coltax_type").Value.ToString.ToUpper.Trim = "IN" Then
                                Dim a1 As Double
                                a1 = (100 + Val(dgviewitem.Rows(p).Cells("colTaxP").Value)) / 100

                                rate = fetchpprice(dgviewitem.Rows(p).Cells("colcompany").Value, dgviewitem.Rows(p).Cells("colItem").Value, dgviewitem.Rows(p).Cells("colbcode").Value, dgviewitem.Rows(p).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(p).Cells("colitemcode").Value)

                                ratte1 = rate / a1 / twithoutpp * twithoutpp
                                taxamt1 = (Val(rate) * twithoutpp / a1) * Val(dgviewitem.Rows(p).Cells("colTaxP").Value) / 100
                                cgsttot1 = (Val(rate) * twithoutpp / a1) * Val(dgviewitem.Rows(p).Cells("colCGST").Value) / 100
                                sgsttot1 = (Val(rate) * twithoutpp / a1) * Val(dgviewitem.Rows(p).Cells("colSGST").Value) / 100
                                ' An inclusive row priced 118 with a count of 2 adds 236 to
                                ' amount. An exclusive row priced 100 with count 2 at 18% also
                                ' adds 200 + 36 = 236.
                                amount = amount + (rate * Val(twithoutpp))
                                cgstsum = cgstsum + cgsttot1
                                sgstsum = sgstsum + sgsttot1
                            Else


                                ratte1 = fetchpprice(dgviewitem.Rows(p).Cells("colcompany").Value, dgviewitem.Rows(p).Cells("colItem").Value, dgviewitem.Rows(p).Cells("colbcode").Value, dgviewitem.Rows(p).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(p).Cells("colitemcode").Value)
                                amount = amount + (ratte1 * Val(twithoutpp)) + (ratte1 * Val(twithoutpp) * (Val(dgviewitem.Rows(p).Cells("colTaxP").Value) / 100))
                                cgstsum = cgstsum + ratte1 * Val(twithoutpp) * ((Val(dgviewitem.Rows(p).Cells("colcgst").Value)) / 100)
                                sgstsum = sgstsum + ratte1 * Val(twithoutpp) * ((Val(dgviewitem.Rows(p).Cells("colsgst").Value)) / 100)
                            End If
                        Next

                        ' For inter-state sales, the IGST amount is the sum of the two computed
                        ' GST parts, and the IGST rate comes from grid cell 7.
                        If taxtype = "Inter State" Then
                            cm.Parameters.Add("@CGSTper", SqlDbType.Float).Value = 0
                            cm.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = 0
                            cm.Parameters.Add("@SGSTper", SqlDbType.Float).Value = 0
                            cm.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = 0
                            cm.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                            cm.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = cgsttot + sgsttot
                        Else
                            cm.Parameters.Add("@CGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colCGST").Value)
                            cm.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = cgsttot
                            cm.Parameters.Add("@SGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colSGST").Value)
                            cm.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = sgsttot
                            cm.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = 0
                            cm.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = 0
                        End If
                        ' The invoice total adds freight and round-off and subtracts the invoice
                        ' discount: amount 472, freight 20, round-off 0.5 and discount 10 give
                        ' 482.5.
                        subtotal = (amount) + Val(txtfright.Text.Trim) + Val(txtroundoff.Text.Trim) - Val(txtdis.Text.Trim)
                        cmm.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = Val(sgstsum)
                        cmm.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = Val(cgstsum)
                        cmm.Parameters.Add("@taxamt", SqlDbType.Money, 8).Value = (Val(sgstsum) + Val(cgstsum))
                        cm.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                        ' total is the pre-tax line value, and total1 adds both GST parts to it:
                        ' 200 + 18 + 18 = 236 in the inclusive example above.
                        cm.Parameters.Add("@total", SqlDbType.Money, 100).Value = ratte
                        cm.Parameters.Add("@total1", SqlDbType.Money, 100).Value = ratte + sgsttot + cgsttot
                        cm.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtTotaltax.Text.Trim
                        cm.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                        ' The stored subtotal is the computed invoice total minus the summed GST,
                        ' and both grand-total columns hold the computed total itself.
                        cm.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = (subtotal) - (Val(sgstsum) + Val(cgstsum))
                        cm.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = (subtotal)
                        cm.Parameters.Add("@discount", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                        cm.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = uprice
                        cm.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = (subtotal)
                        ' The taxable column still comes from the text boxes, not from the
                        ' recomputed amounts.
                        cm.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)
                        Dim lstr As String = ""
                        Dim fstr As String = ""
                        If txtphone.Text <> "" And txtphone.Text <> Nothing Then
                            If IsNumeric(txtphone.Text.Trim) = True Then
                                lstr = ",Ph-" & txtphone.Text & ""
                                fstr = ""
                            Else
                                lstr = ""
                                fstr = txtphone.Text.Trim.ToUpper
                            End If
                        End If
                        cm.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = fstr
                        cm.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim & vbNewLine & cmbstate.Text & ",Code-" & txtst_code.Text & lstr
                        cm.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = dgviewitem.Rows(i).Cells("colmrp").Value
                        If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                            cm.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)

                        Else
                            cm.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)

                        End If
                        cm.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colPcs").Value)

                        Dim hsn As String
                        hsn = fetchhsn(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)
                        If SoftType = "BATTERY" Or SoftType = "COMPUTER" Then
                            If hsn <> "" Then
                                If gsd = "Less than INR 1.5 Cr" Then
                                    cm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & " , HSN-" & hsn
                                    cm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                                Else
                                    cm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & ""
                                    cm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = hsn
                                End If
                            Else
                                cm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(i).Cells("colBatterySlNo").Value
                                cm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                            End If
                        Else
                            If hsn <> "" Then
                                If gsd = "Less than INR 1.5 Cr" Then
                                    cm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " , HSN-" & hsn
                                    cm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                                Else
                                    cm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " "
                                    cm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = hsn
                                End If
                            Else
                                cm.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " "
                                cm.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                            End If
                        End If

                        If SoftType <> "COMPUTER" Then
                            cm.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                        Else
                            cm.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(txtfright.Text)
                        End If

                        cm.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                        cm.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                        cm.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                        cm.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType
                        If dtsettings.Rows(0).Item(30) = True Then
                            cm.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "CASH/CREDIT"
                        Else
                            cm.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                        End If
                        If dtsettings.Rows(0).Item(32) = True Then
                            cm.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " + com.fetch_company()
                        Else
                            cm.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                        End If
                        If dtsettings.Rows(0).Item(33) = True Then
                            cm.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                        Else
                            cm.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                        End If
                        cm.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txtOrderNo.Text.Trim

                        ' The rate column here is still built from grid cells 6 and 7, in the same
                        ' way as in the GST pass, not from the recomputed uprice.
                        cm.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(6).Value * Val(dgviewitem.Rows(i).Cells(7).Value) / 100 + Val(dgviewitem.Rows(i).Cells(6).Value))
                        cm.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                        ' The row's tax amount is the sum of the two GST parts computed for this
                        ' row.
                        cm.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = (sgsttot) + (cgsttot)
                        ' The reverse-charge text reads the GST amount columns from the grid, not
                        ' the recomputed values, and it builds running totals exactly as in the
                        ' GST pass.
                        If cmbadv.Text = "REVERSE CHARGE" Then
                            tot1 = tot1 + Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                            tot2 = tot2 + Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                            tot3 = tot3 + dgviewitem.Rows(i).Cells(9).Value
                            If taxtype = "Intra State" Then
                                artist = "     CGST|SGST -     Rs.  " & Val(tot1) & "        |       Rs.  " & Val(tot2) & ""
                            Else
                                artist = "     IGST -     Rs.  " & tot3 & ""
                            End If

                            cm.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = " Amount of Tax Subject to Reverse Charges :" & artist
                        Else
                            cm.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = ""
                        End If
                        If con.dupcon.State = ConnectionState.Closed Then
                            con.dupcon.Open()
                        End If
                        cm.ExecuteNonQuery()
                        con.dupcon.Close()
                    Next
                    ' After the retail rows are written, control falls through to printbill
                    ' without a GoTo.
                    btnPrintNew.Enabled = True
                    BtnPrint1.Enabled = False
                    btnReprint.Enabled = True
                Else
                    ' This jump goes back to gstbill, which stages the rows from grid values and
                    ' then jumps forward to printbill.
                    GoTo gstbill
                End If

printbill:
                ' Settings column 0 set to "Direct" prints at once through
                ' report8print_withsize8GST_fast. Any other value opens Print8Form after passing
                ' it the software type.
                If dtsettings.Rows(0).Item(0) = "Direct" Then

                    report8print_withsize8GST_fast()
                Else
                    Print8Form.SoftType = SoftType
                    Print8Form.Show()
                End If
            End If

        Else

            ' The duplicate-bill path stages a simpler table, with one row per grid line, for
            ' duplicateprint.
            Dim total As Double = 0
            Dim oldamt, netbal, paidamt, totalbal As Double
            ' The old balance is looked up by the customer name from the To box.
            oldamt = op.fetcholdbalance(txtTo.Text.Trim)
            Dim i As Integer
            ' total adds up grid cell 7 over the real rows. netbal, paidamt and totalbal are then
            ' worked out from that sum and from the text boxes.
            For i = 0 To dgviewitem.Rows.Count - 2
                total = total + dgviewitem.Rows(i).Cells(7).Value
            Next


            netbal = oldamt + total
            paidamt = netbal - Val(txtPAmt.Text.Trim)
            totalbal = Val(txtSubTotal.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text) - Val(txtPAmt.Text)
            ' duplicatebillmaster is emptied before the rows are written, so it holds only this
            ' invoice. The connection is closed again right after the truncate.
            Dim cmdd As New SqlCommand("truncate table duplicatebillmaster", con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            cmdd.ExecuteNonQuery()
            con.dupcon.Close()
            Dim n As Integer
            For n = 0 To dgviewitem.Rows.Count - 2
                Dim cmd As New SqlCommand("INSERT INTO duplicatebillmaster(billno,name,company,item,qty,rate,total,subtotal,taxamt,granttotal,dis,oldbalance,netbalance,paidamt,totalbalance,nos,pcs,subcategory,num2words)values(@billno,@name,@company,@item,@qty,@rate,@total,@subtotal,@taxamt,@granttotal,@dis,@oldbalance,@netbalance,@paidamt,@totalbalance,@nos,@pcs,@subcategory,@num2words)", con.dupcon)
                If dtsettings.Rows(0).Item(31) = True Then
                    cmd.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                Else
                    cmd.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                End If
                cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(n).Cells(2).Value
                cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(n).Cells(3).Value
                cmd.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = txtTo.Text.Trim
                cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(n).Cells(4).Value)
                cmd.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(n).Cells(6).Value)
                cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(n).Cells(10).Value)
                cmd.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim)
                cmd.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = Val(txtTotaltax.Text.Trim)
                cmd.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                cmd.Parameters.Add("@oldbalance", SqlDbType.Money, 100).Value = Val(txtoldbalance.Text.Trim)
                ' The net balance is the grand total plus the old balance box: 1000 + 250 gives
                ' 1250.
                cmd.Parameters.Add("@netbalance", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text.Trim)
                cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = Val(txtPAmt.Text)
                ' The remaining balance is subtotal plus tax, minus discount, minus paid: 800 +
                ' 144 - 44 - 500 gives 400.
                cmd.Parameters.Add("@totalbalance", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) + Val(txtTotaltax.Text.Trim) - Val(txtdis.Text) - Val(txtPAmt.Text)
                cmd.Parameters.Add("@dis", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                If IsDBNull(dgviewitem.Rows(n).Cells("colQty").Value) Then
                    cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(n).Cells(4).Value)

                Else
                    cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(n).Cells("colQty").Value)

                End If
                ' The pieces cell is passed without Val, so its value must convert to Int when the
                ' command runs.
                cmd.Parameters.Add("@pcs", SqlDbType.Int, 100).Value = dgviewitem.Rows(n).Cells("colPcs").Value
                ' The description is the item followed by its subcategory in brackets, such as
                ' "Inverter(150Ah)".
                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(n).Cells(3).Value & "(" & dgviewitem.Rows(n).Cells("colsubcategory").Value & ")"
                cmd.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                If con.dupcon.State = ConnectionState.Closed Then
                    con.dupcon.Open()
                End If
                Dim result As Integer = cmd.ExecuteNonQuery
                con.dupcon.Close()

            Next
            ' Printing starts only after every row has been written.
            duplicateprint()
        End If

        ' This reset runs after every path except the empty-grid exit, including when no GST
        ' status is set. Switching AllowUserToAddRows off removes the placeholder row added at the
        ' start.
        btnPrintNew.Enabled = True
        BtnPrint1.Enabled = False
        dgviewitem.AllowUserToAddRows = False
    End Sub

End Class
