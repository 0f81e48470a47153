' Stages the invoice in dgviewitem into a staging table and then starts its printout. When cb1 is
' checked, a form-type radio button picks the table and the print family. That table is truncated
' and one row per grid line is inserted, with the company letterhead, customer fields and totals
' repeated on each row. A width from that family's fetchwidth function, plus bill-type column 0,
' then chooses a direct report, a thermal print or a preview form. Otherwise the lines go to
' duplicatebillmaster for duplicateprint(). Every path reads the grid, the text boxes and the
' shared DecNo, SoftType and Num members, so these must be set before the call.
Imports System.Data.SqlClient
Partial Public Class Form8SalesEntry
    Inherits Form

    ''' <summary>
    ''' BillType defaults to an empty string and is written unchanged into BillTypeInPrint on every
    ''' staged line of the cb1 paths; the duplicatebillmaster path does not use it. The sub returns
    ''' nothing: its results are the staged rows, the button states and whatever print or preview it
    ''' opens.
    ''' </summary>
    Sub PrintALL(Optional ByVal BillType As String = "")
        Dim textile As Double
        ' Turning on the new-row placeholder before the loops makes the grid's last row that blank
        ' placeholder. Every loop's upper bound of Rows.Count - 2 then skips exactly that row and
        ' stops at the last real item line. If the grid had AllowUserToAddRows off, the same bound
        ' would drop the final item from the printout. The setting is turned off again only at the
        ' very end of the sub.
        dgviewitem.AllowUserToAddRows = True
        Dim dtcompany As New DataTable
        Dim dtbilltype As New DataTable
        ' Only row 0 of the company table is read, columns 0 to 7, so it needs at least one row
        ' and eight columns or the first insert throws. The values are copied into every staged
        ' line, so each line carries the full letterhead on its own.
        dtcompany = co.fetchcompanydetails()
        ' The bill-type table is looked up by the name from com.fetch_company(), and as with
        ' dtcompany only row 0 is used. Column 0 is compared with Direct to choose between
        ' printing at once and showing a preview form. Columns 30 to 33 are read as booleans that
        ' switch the invoice number, payment label, signature line and rounding text below. Column
        ' 31 also governs the duplicate bill path.
        dtbilltype = op.selecttype(com.fetch_company())
        ' With cb1 checked the invoice goes through one of the four form-type layouts below; with
        ' it unchecked the final else branch builds the duplicate bill instead. The radio buttons
        ' are tested in the order rbopt1, rbopt3, rbopt2, rbopt4, so if more than one were checked
        ' the first in that order wins.
        If cb1.Checked = True Then
            ' The rbopt1 path stages into All_Bill_Master and prints through the 8d family:
            ' fetchwidth8d, report8dprint, report8dprint_withsize8, the Form8d thermal key or
            ' Print8dForm.
            If rbopt1.Checked = True Then

                'Billing table
                Dim cmdclear As New SqlCommand("truncate table All_Bill_Master", con.dupcon())
                ' Clearing the table leaves it holding only this invoice's lines.
                If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
                ' The truncate runs once, before any insert; reversing that order would wipe the
                ' lines just written.
                cmdclear.ExecuteNonQuery()
                ' Index i runs over real item lines only. With three items plus the placeholder,
                ' Rows.Count is 4 and i takes 0, 1 and 2. With an empty grid Rows.Count is 1, the
                ' loop runs zero times, and the print step below still runs against the empty
                ' staging table.
                For i As Integer = 0 To dgviewitem.Rows.Count - 2
                    ' A fresh command is built for each line, with every placeholder bound by name
                    ' below. Header values such as company details, customer fields and totals are
                    ' bound identically on each iteration; only the cells read through
                    ' dgviewitem.Rows(i) change from line to line.
                    Dim cmd As New SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,address,dis,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forCom,roundto_one,remarks) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@address,@dis,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forCom,@roundto_one,@remarks)", con.dupcon())

                    ' When bill-type column 31 is true, the invoice number is stored as typed.
                    ' Otherwise Remove(0, 1) drops its first character, so a box reading X105 is
                    ' stored as 105. In that case an empty invoice box makes Remove throw
                    ' ArgumentOutOfRangeException before anything is inserted for the line.
                    If dtbilltype.Rows(0)(31) = True Then
                        cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                    Else
                        cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                    End If
                    ' Company columns map as 0 to company1, 7 to Caption, 1 to address1, 2 to
                    ' phone1, 3 to mobile, 4 to email, 5 to tin and 6 to cst. The rbopt2 and
                    ' rbopt4 paths use the same mapping.
                    cmd.Parameters.Add("@company1", SqlDbType.VarChar, 900).Value = dtcompany.Rows(0)(0)
                    cmd.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dtcompany.Rows(0)(7)
                    cmd.Parameters.Add("@address1", SqlDbType.VarChar, 1000).Value = dtcompany.Rows(0)(1)
                    cmd.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dtcompany.Rows(0)(2)
                    cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dtcompany.Rows(0)(3)
                    cmd.Parameters.Add("@email", SqlDbType.VarChar, 100).Value = dtcompany.Rows(0)(4)
                    cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = dtcompany.Rows(0)(5)
                    cmd.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dtcompany.Rows(0)(6)
                    ' Grid cells are read by position: cell 1 feeds Sl_No, 2 company, 3 item name,
                    ' 4 quantity, 6 unit price, 7 tax, 8 total, 9 tax amount and 10 total1. Moving
                    ' or inserting a grid column shifts these indices and silently stages the
                    ' wrong values.
                    cmd.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                    cmd.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                    cmd.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                    cmd.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtCST.Text.Trim
                    ' ToShortDateString keeps only the date part of the picker, so the staged
                    ' Bill_Date carries no time of day.
                    cmd.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                    cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
                    cmd.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value
                    ' The subcategory field joins the item name with the subcategory in
                    ' parentheses, so item Shirt with subcategory XL gives Shirt(XL). An empty
                    ' subcategory cell still leaves the brackets, giving Shirt().
                    cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"
                    cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                    cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value


                    ' nos normally comes from the colQty cell and falls back to cell 4, the
                    ' quantity, only when colQty holds DBNull. Val turns blank or non-numeric text
                    ' into 0 and reads only leading numeric characters, so 2.5kg gives 2.5.
                    If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                        cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                    Else
                        cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                    End If

                    ' pcs is passed as the raw cell value, so whatever the cell holds must convert
                    ' to the parameter's Float type when the command runs.
                    cmd.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells("colPcs").Value
                    cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(8).Value
                    cmd.Parameters.Add("@total1", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(10).Value
                    ' The totals text boxes are bound as raw trimmed strings, and their conversion
                    ' to Money happens only when the command executes. A box that does not parse
                    ' as a number makes ExecuteNonQuery raise an error for that line. Parameters
                    ' filled through Val, such as grant_total below, turn bad text into 0 instead.
                    cmd.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtTotaltax.Text.Trim
                    ' cess_amount carries DecNo, the same integer bound to @DecNo further down,
                    ' rather than an amount computed here.
                    cmd.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                    cmd.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = txtSubTotal.Text.Trim
                    cmd.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = txtGrandTotal.Text.Trim
                    cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                    cmd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                    ' Grant_Total is taken through Val, so text such as 1,250.00 is stored as 1
                    ' because Val stops at the comma, and an empty box gives 0.
                    cmd.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                    cmd.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(9).Value
                    ' taxable is derived as subtotal minus total tax, so a subtotal box of 1180
                    ' and a tax box of 180 stage 1000 on every line. The rbopt2 path stages a
                    ' per-line net value instead.
                    cmd.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)
                    cmd.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim
                    cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells("colbcode").Value

                    ' Discount and MRP are read by column name and passed through Val, so empty
                    ' cells stage 0 rather than failing.
                    cmd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                    cmd.Parameters.Add("@mrp", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("colmrp").Value)
                    ' Round-off uses the untrimmed box text, but Val skips spaces anyway, so a
                    ' blank box gives 0.
                    cmd.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                    cmd.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                    ' The amount in words is built from the grand total by
                    ' Num.ConvertNumberToWords and repeated on each line, so a long invoice calls
                    ' it once per line with the same value.
                    cmd.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                    cmd.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType
                    ' With bill-type column 30 true, every line is labelled CASH/CREDIT. Otherwise
                    ' the label is CASH only when cash amount plus paid amount equals the grand
                    ' total exactly: 600 + 400 against 1000 gives CASH, and 600 + 300 gives
                    ' CREDIT. The test is a Double equality, so amounts that differ by a fraction
                    ' give CREDIT.
                    If dtbilltype.Rows(0)(30) = True Then
                        cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "CASH/CREDIT"
                    Else
                        cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                    End If
                    ' Bill-type column 32 decides the signature line. It is either For, followed
                    ' by the name from com.fetch_company(), or the bare For, text.
                    If dtbilltype.Rows(0)(32) = True Then
                        cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & com.fetch_company()
                    Else
                        cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                    End If
                    ' Bill-type column 33 is staged as the text YES or NO rather than as a
                    ' boolean, so the report receives it as a string.
                    If dtbilltype.Rows(0)(33) = True Then
                        cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                    Else
                        cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                    End If
                    ' The remarks field is filled from txtphone, not from a separate remarks box.
                    cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txtphone.Text.Trim
                    ' The connection is opened if closed and closed again after each line, so each
                    ' insert runs on its own without a surrounding transaction. If one line fails,
                    ' the lines already inserted stay in the table, and the exception leaves the
                    ' sub before anything is printed.
                    If con.dupcon().State = ConnectionState.Closed Then
                        con.dupcon().Open()
                    End If
                    cmd.ExecuteNonQuery()
                    con.dupcon().Close()
                Next
                ' These button states are partly overridden at the end of the sub, where
                ' btnPrintNew is enabled and BtnPrint1 disabled for every path that completes.
                btnPrintNew.Enabled = False
                btnReprint.Enabled = True
                ' The width from fetchwidth8d picks the output: 6 and 8 choose between two report
                ' routines, and 3 sends to the thermal printer. Any other value matches no Case,
                ' so nothing is printed or shown although the rows stay staged.
                Select Case fetchwidth8d()
                    Case 6
                        ' Bill-type column 0 must equal Direct for the report to print at once;
                        ' any other text opens Print8dForm instead.
                        If dtbilltype.Rows(0)(0) = "Direct" Then
                            report8dprint()
                        Else
                            Print8dForm.Show()
                        End If
                    Case 8
                        If dtbilltype.Rows(0)(0) = "Direct" Then
                            report8dprint_withsize8()
                        Else
                            Print8dForm.Show()
                        End If
                    Case 3
                        If dtbilltype.Rows(0)(0) = "Direct" Then
                            ' Thermal output is selected by a form-type key string, and each
                            ' family passes its own key, here Form8d.
                            printthermalbyformtype("Form8d")
                        Else
                            Print8dForm.Show()
                        End If
                End Select

            ElseIf rbopt3.Checked = True Then
                ' The rbopt3 path stages into the same All_Bill_Master table as rbopt1 and prints
                ' through the Form8 family. Because rbopt1, rbopt3 and rbopt4 share this table,
                ' each truncate also discards whatever another form type staged there. This path
                ' differs in building the item name from SoftType and binding mrp and pcs from raw
                ' cells. It also passes SoftType to Print8Form for width 8.
                Dim cmd As New SqlCommand("truncate table All_Bill_Master", con.dupcon())
                If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
                cmd.ExecuteNonQuery()
                For i As Integer = 0 To dgviewitem.Rows.Count - 2
                    Dim cmd1 As New SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks)", con.dupcon())
                    If dtbilltype.Rows(0)(31) = True Then
                        cmd1.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                    Else
                        cmd1.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                    End If

                    cmd1.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dtcompany.Rows(0)(0)
                    cmd1.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dtcompany.Rows(0)(7)
                    cmd1.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = dtcompany.Rows(0)(1)
                    cmd1.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dtcompany.Rows(0)(2)
                    cmd1.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dtcompany.Rows(0)(3)
                    cmd1.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dtcompany.Rows(0)(4)
                    cmd1.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = dtcompany.Rows(0)(6)
                    cmd1.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dtcompany.Rows(0)(5)
                    cmd1.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                    cmd1.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                    cmd1.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                    cmd1.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtCST.Text.Trim
                    cmd1.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                    cmd1.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
                    ' For the BATTERY and COMPUTER software types, the printed item name appends
                    ' the subcategory and the colBatterySlNo cell. Item Cell, subcategory 12V and
                    ' serial 77 therefore give Cell - (12V) - (77). Every other type prints the
                    ' bare item name from cell 3.
                    If SoftType = "BATTERY" Or SoftType = "COMPUTER" Then
                        cmd1.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " - (" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")" & " - (" & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & ")"
                    Else
                        cmd1.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value
                    End If

                    cmd1.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                    cmd1.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                    cmd1.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(8).Value
                    cmd1.Parameters.Add("@total1", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(10).Value
                    cmd1.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtTotaltax.Text.Trim
                    cmd1.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                    cmd1.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = txtSubTotal.Text.Trim
                    cmd1.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = txtGrandTotal.Text.Trim
                    cmd1.Parameters.Add("@discount", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                    cmd1.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                    cmd1.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                    cmd1.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(9).Value
                    cmd1.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)
                    cmd1.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim

                    ' mrp here is the raw colmrp cell rather than a Val result, so an empty or
                    ' non-numeric cell has to convert to Money when the command runs.
                    cmd1.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = dgviewitem.Rows(i).Cells("colmrp").Value


                    If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                        cmd1.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                    Else
                        cmd1.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                    End If

                    ' pcs is bound as Int in this path, so the cell value is converted to an
                    ' integer parameter rather than the Float used by rbopt1.
                    cmd1.Parameters.Add("@pcs", SqlDbType.Int, 100).Value = dgviewitem.Rows(i).Cells("colPcs").Value
                    cmd1.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"
                    cmd1.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                    cmd1.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells("colbcode").Value
                    cmd1.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                    cmd1.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                    cmd1.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                    cmd1.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType
                    If dtbilltype.Rows(0)(30) = True Then
                        cmd1.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "CASH/CREDIT"
                    Else
                        cmd1.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                    End If
                    If dtbilltype.Rows(0)(32) = True Then
                        cmd1.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & com.fetch_company()
                    Else
                        cmd1.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                    End If
                    If dtbilltype.Rows(0)(33) = True Then
                        cmd1.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                    Else
                        cmd1.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                    End If
                    cmd1.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txtphone.Text.Trim
                    If con.dupcon().State = ConnectionState.Closed Then
                        con.dupcon().Open()
                    End If
                    cmd1.ExecuteNonQuery()
                    con.dupcon().Close()
                Next
                btnPrintNew.Enabled = True
                BtnPrint1.Enabled = False
                btnReprint.Enabled = True
                ' The width dispatch is the same as the 8d family but uses fetchwidth8 and the
                ' Form8 routines. For width 8 the preview form receives SoftType before Show, so
                ' it sees the value current at this call. The width 6 and 3 previews are shown
                ' without setting it here.
                Select Case fetchwidth8()
                    Case 6
                        If dtbilltype.Rows(0)(0) = "Direct" Then
                            report8print()
                        Else
                            Print8Form.Show()
                        End If
                    Case 8
                        If dtbilltype.Rows(0)(0) = "Direct" Then
                            report8print_withsize8()
                        Else
                            Print8Form.SoftType = SoftType
                            Print8Form.Show()
                        End If
                    Case 3
                        If dtbilltype.Rows(0)(0) = "Direct" Then
                            printthermalbyformtype("Form8")
                        Else
                            Print8Form.Show()
                        End If
                End Select

            ElseIf rbopt2.Checked = True Then
                ' The rbopt2 path uses the separate All_Bill_Master1 table and the 8b print
                ' family, so its truncate leaves All_Bill_Master untouched. Its column set also
                ' differs: total comes from cell 10, total1 holds the MRP cell, taxable is the
                ' per-line colNetVal, and an extra granttotal1 column is staged.
                Dim cmd As New SqlCommand("truncate table All_Bill_Master1", con.dupcon())
                If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
                cmd.ExecuteNonQuery()
                For i As Integer = 0 To dgviewitem.Rows.Count - 2
                    ' The dis column receives the literal 0 in the VALUES list, so no discount
                    ' parameter is bound for this table.
                    Dim cmd1 As New SqlCommand("INSERT INTO All_Bill_Master1(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,tax_amt,dis,address,total1,nos,pcs,batchcode,subcategory,roundoff,decno,BillTypeInPrint,num2words,CashCredit,forCom,roundto_one,remarks,taxable,granttotal1) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@tax_amt,0,@address,@total1,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@BillTypeInPrint,@num2words,@CashCredit,@forCom,@roundto_one,@remarks,@taxable,@granttotal1)", con.dupcon())

                    If dtbilltype.Rows(0)(31) = True Then
                        cmd1.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                    Else
                        cmd1.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                    End If

                    cmd1.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dtcompany.Rows(0)(0)
                    cmd1.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dtcompany.Rows(0)(7)
                    cmd1.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = dtcompany.Rows(0)(1)
                    cmd1.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dtcompany.Rows(0)(2)
                    cmd1.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dtcompany.Rows(0)(3)
                    cmd1.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dtcompany.Rows(0)(4)
                    cmd1.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = dtcompany.Rows(0)(5)
                    cmd1.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dtcompany.Rows(0)(6)
                    cmd1.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                    cmd1.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                    cmd1.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                    cmd1.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtCST.Text.Trim
                    cmd1.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                    cmd1.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
                    cmd1.Parameters.Add("@textile", SqlDbType.Float, 100).Value = textile

                    If SoftType = "BATTERY" Or SoftType = "COMPUTER" Then
                        cmd1.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " - (" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")" & " - (" & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & ")"
                    Else
                        cmd1.Parameters.Add("@item_name", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value
                    End If

                    cmd1.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                    cmd1.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                    ' total is read from cell 10 here, the cell that feeds total1 in the other
                    ' paths, so this layout's line total comes from a different column than
                    ' rbopt1's.
                    cmd1.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(10).Value
                    cmd1.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtTotaltax.Text.Trim
                    cmd1.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                    cmd1.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = txtSubTotal.Text.Trim
                    cmd1.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = txtGrandTotal.Text.Trim
                    cmd1.Parameters.Add("@discount", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                    cmd1.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                    cmd1.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                    cmd1.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(9).Value
                    cmd1.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim

                    ' total1 in All_Bill_Master1 carries the colmrp cell value rather than a
                    ' computed total.
                    cmd1.Parameters.Add("@total1", SqlDbType.Money, 500).Value = dgviewitem.Rows(i).Cells("colmrp").Value
                    cmd1.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells("colbcode").Value
                    ' taxable is taken per line from colNetVal through Val, so an empty cell gives
                    ' 0. The other paths stage subtotal minus tax on every line instead.
                    cmd1.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells("colNetVal").Value)
                    ' granttotal1 is subtotal plus total tax with discount and round-off not
                    ' applied, so boxes of 1000 and 180 stage 1180.
                    cmd1.Parameters.Add("@granttotal1", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text) + Val(txtTotaltax.Text)
                    If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                        cmd1.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                    Else
                        cmd1.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                    End If

                    cmd1.Parameters.Add("@pcs", SqlDbType.Int, 100).Value = dgviewitem.Rows(i).Cells("colPcs").Value
                    cmd1.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"
                    cmd1.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                    cmd1.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                    cmd1.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType
                    cmd1.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                    If dtbilltype.Rows(0)(30) = True Then
                        cmd1.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "CASH/CREDIT"
                    Else
                        cmd1.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                    End If
                    If dtbilltype.Rows(0)(32) = True Then
                        cmd1.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & com.fetch_company()
                    Else
                        cmd1.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                    End If
                    If dtbilltype.Rows(0)(33) = True Then
                        cmd1.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                    Else
                        cmd1.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                    End If
                    cmd1.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txtphone.Text.Trim
                    If con.dupcon().State = ConnectionState.Closed Then
                        con.dupcon().Open()
                    End If
                    cmd1.ExecuteNonQuery()
                    con.dupcon().Close()
                Next
                btnPrintNew.Enabled = True
                BtnPrint1.Enabled = False
                btnReprint.Enabled = True
                ' The width dispatch for the 8b family goes through fetchwidth8b. Width 8 previews
                ' also receive SoftType before Show, and an unmatched width prints nothing.
                Select Case fetchwidth8b()
                    Case 6
                        If dtbilltype.Rows(0)(0) = "Direct" Then
                            report8bprint()
                        Else
                            Print8bForm.Show()
                        End If
                    Case 8
                        If dtbilltype.Rows(0)(0) = "Direct" Then
                            report8bprint_withsize8()
                        Else
                            Print8bForm.SoftType = SoftType
                            Print8bForm.Show()
                        End If
                    Case 3
                        If dtbilltype.Rows(0)(0) = "Direct" Then
                            printthermalbyformtype("Form8b")
                        Else
                            Print8bForm.Show()
                        End If
                End Select


            ElseIf rbopt4.Checked = True Then

                ' The rbopt4 path stages largely the same per-line values as rbopt1 into
                ' All_Bill_Master, without the SoftType item naming, and prints through the H
                ' family.
                Dim cmd As New SqlCommand("truncate table All_Bill_Master", con.dupcon())
                If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
                cmd.ExecuteNonQuery()
                For i As Integer = 0 To dgviewitem.Rows.Count - 2

                    Dim cmd1 As New SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,address,dis,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@address,@dis,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks)", con.dupcon())

                    If dtbilltype.Rows(0)(31) = True Then
                        cmd1.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                    Else
                        cmd1.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                    End If
                    cmd1.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dtcompany.Rows(0)(0)
                    cmd1.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dtcompany.Rows(0)(7)
                    cmd1.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = dtcompany.Rows(0)(1)
                    cmd1.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dtcompany.Rows(0)(2)
                    cmd1.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dtcompany.Rows(0)(3)
                    cmd1.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dtcompany.Rows(0)(4)
                    cmd1.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = dtcompany.Rows(0)(5)
                    cmd1.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dtcompany.Rows(0)(6)
                    cmd1.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                    cmd1.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                    cmd1.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                    cmd1.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtCST.Text.Trim
                    cmd1.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                    cmd1.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
                    cmd1.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value
                    cmd1.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                    cmd1.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                    cmd1.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(8).Value
                    cmd1.Parameters.Add("@total1", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(10).Value
                    cmd1.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtTotaltax.Text.Trim
                    cmd1.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                    cmd1.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = txtSubTotal.Text.Trim
                    cmd1.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = txtGrandTotal.Text.Trim
                    cmd1.Parameters.Add("@discount", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                    cmd1.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                    cmd1.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                    cmd1.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(9).Value
                    cmd1.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)
                    cmd1.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim

                    cmd1.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                    cmd1.Parameters.Add("@mrp", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("colmrp").Value)

                    If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                        cmd1.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                    Else
                        cmd1.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                    End If

                    cmd1.Parameters.Add("@pcs", SqlDbType.Int, 100).Value = dgviewitem.Rows(i).Cells("colPcs").Value
                    cmd1.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells("colbcode").Value
                    cmd1.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"
                    cmd1.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                    cmd1.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                    cmd1.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType
                    cmd1.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                    If dtbilltype.Rows(0)(30) = True Then
                        cmd1.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "CASH/CREDIT"
                    Else
                        cmd1.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                    End If
                    If dtbilltype.Rows(0)(32) = True Then
                        cmd1.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & com.fetch_company()
                    Else
                        cmd1.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                    End If
                    If dtbilltype.Rows(0)(33) = True Then
                        cmd1.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                    Else
                        cmd1.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                    End If
                    cmd1.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txtphone.Text.Trim
                    If con.dupcon().State = ConnectionState.Closed Then
                        con.dupcon().Open()
                    End If
                    cmd1.ExecuteNonQuery()
                    con.dupcon().Close()
                Next
                btnPrintNew.Enabled = True
                BtnPrint1.Enabled = False
                btnReprint.Enabled = True
                ' fetchwidth8h picks the H family output: report8hprint for width 6,
                ' reportHprint_withsize8 for width 8, and the Form8h thermal key for width 3.
                ' PrintHForm is the preview in every non-Direct case.
                Select Case fetchwidth8h()
                    Case 6
                        If dtbilltype.Rows(0)(0) = "Direct" Then
                            report8hprint()
                        Else
                            PrintHForm.Show()
                        End If
                    Case 8
                        If dtbilltype.Rows(0)(0) = "Direct" Then
                            reportHprint_withsize8()
                        Else
                            PrintHForm.Show()
                        End If
                    Case 3
                        If dtbilltype.Rows(0)(0) = "Direct" Then
                            printthermalbyformtype("Form8h")
                        Else
                            PrintHForm.Show()
                        End If
                End Select

            Else
                ' When no form-type button is checked, nothing is staged or printed, but the
                ' button and grid settings at the end of the sub still run.
                MsgBox("please select form type", MsgBoxStyle.Information, "Form Type")
            End If

        Else
            Dim totvat As Double = 0
            Dim oldbalance As Double = op.fetcholdbalance(txtTo.Text.Trim)
            For i As Integer = 0 To dgviewitem.Rows.Count - 2
                totvat = totvat + dgviewitem.Rows(i).Cells(7).Value
            Next
            Dim totamt As Double = oldbalance + totvat
            Dim netbal As Double = totamt - Val(txtPAmt.Text.Trim)
            Dim granttotal As Double = Val(txtSubTotal.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text) - Val(txtPAmt.Text)
            ' The duplicate bill path clears duplicatebillmaster and closes the connection
            ' straight away, and each insert in the loop below reopens it. These rows use their
            ' own column set, with customer balances in place of the company letterhead.
            Dim cmddel As New SqlCommand("truncate table duplicatebillmaster", con.dupcon())
            If con.dupcon().State = ConnectionState.Closed Then
                con.dupcon().Open()
            End If
            cmddel.ExecuteNonQuery()
            con.dupcon().Close()
            For i As Integer = 0 To dgviewitem.Rows.Count - 2
                Dim cmd As New SqlCommand("INSERT INTO duplicatebillmaster(billno,name,company,item,qty,rate,total,subtotal,taxamt,granttotal,dis,oldbalance,netbalance,paidamt,totalbalance,nos,pcs,subcategory,num2words)values(@billno,@name,@company,@item,@qty,@rate,@total,@subtotal,@taxamt,@granttotal,@dis,@oldbalance,@netbalance,@paidamt,@totalbalance,@nos,@pcs,@subcategory,@num2words)", con.dupcon())
                ' The invoice number follows the same bill-type column 31 rule as the form-type
                ' paths, dropping the first character when the flag is false.
                If dtbilltype.Rows(0)(31) = True Then
                    cmd.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                Else
                    cmd.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                End If
                cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(2).Value
                cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value
                cmd.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = txtTo.Text.Trim
                ' Quantity, rate and line total all go through Val, so blank cells stage 0 instead
                ' of failing. Rate comes from cell 6 and total from cell 10.
                cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                cmd.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(6).Value)
                cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(10).Value)
                cmd.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim)
                cmd.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = Val(txtTotaltax.Text.Trim)
                cmd.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                ' oldbalance is read from the txtoldbalance box, and netbalance adds it to the
                ' grand total, so a grand total of 1180 with an old balance of 200 stages 1380.
                cmd.Parameters.Add("@oldbalance", SqlDbType.Money, 100).Value = Val(txtoldbalance.Text.Trim)
                cmd.Parameters.Add("@netbalance", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text.Trim)
                cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = Val(txtPAmt.Text)
                ' totalbalance recomputes the amount still owed from the boxes as subtotal plus
                ' tax minus discount minus paid, so 1000 + 180 - 50 - 500 stages 630. Round-off is
                ' not part of this sum.
                cmd.Parameters.Add("@totalbalance", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) + Val(txtTotaltax.Text.Trim) - Val(txtdis.Text) - Val(txtPAmt.Text)
                cmd.Parameters.Add("@dis", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                ' The nos rule matches the form-type paths: colQty unless it holds DBNull, then
                ' cell 4.
                If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                    cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                Else
                    cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                End If
                cmd.Parameters.Add("@pcs", SqlDbType.Int, 100).Value = dgviewitem.Rows(i).Cells("colPcs").Value
                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"
                cmd.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                If con.dupcon().State = ConnectionState.Closed Then
                    con.dupcon().Open()
                End If
                Dim i1 As Integer = cmd.ExecuteNonQuery
                con.dupcon().Close()
            Next
            ' duplicateprint runs once, after every line is staged and the connection closed;
            ' calling it inside the loop would render a partial bill.
            duplicateprint()
        End If

        ' These three settings run after every branch that returns normally, including the
        ' no-form-type message. Turning AllowUserToAddRows off removes the placeholder row added
        ' at the start, so the grid shows only real item lines again. An exception in any insert
        ' skips them and leaves the placeholder visible.
        btnPrintNew.Enabled = True
        BtnPrint1.Enabled = False
        dgviewitem.AllowUserToAddRows = False
    End Sub
End Class
