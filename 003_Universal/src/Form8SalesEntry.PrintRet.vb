' Printret copies the sale currently on the form into a SQL Server staging table and then starts
' the print layout that reads that table. Company header fields come from co.fetchcompanydetails
' and option flags from op.selecttype. Each path empties its staging table, then inserts one row
' per real grid line, carrying that line's values plus bill-level totals and header text, and then
' calls a report routine or shows a preview form. The radio buttons rbopt1 to rbopt4, a GST path
' and a duplicate-bill path (cb1 unchecked) choose which table is filled and whether line tax is
' recomputed. All paths share con.dupcon, the grid, the form's text boxes and the print buttons,
' and they must run in the order truncate, inserts, print.
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices



Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' BillType is optional and defaults to an empty string. Its value is not tested anywhere here;
    ''' it is written unchanged into the BillTypeInPrint column of every staged row on the paths
    ''' that set that parameter, so the caller decides the caption the layout shows. The method
    ''' returns nothing; its results are the staged rows, the report it starts, and the enabled
    ''' state of the print buttons.
    ''' </summary>
    Public Sub Printret(Optional ByVal BillType As String = "")
        Dim vat As Double
        ' Turning on the new-row placeholder first makes sure the grid always has one extra empty
        ' row. The empty-bill test below (Rows.Count - 1 = 0) and every loop bound (0 To
        ' Rows.Count - 2) rely on that row being present. For example, with three item lines Count
        ' is 4, so the loops visit rows 0, 1 and 2. The placeholder is turned off again at the end
        ' of the non-empty path.
        dgviewitem.AllowUserToAddRows = True
        Dim fetchdt As New DataTable
        Dim fetchcompany As New DataTable
        ' fetchdt supplies the header printed on the bill. Only row 0 is read, and its columns are
        ' used by position: 0 for company1, 1 for address1, 2 for phone1, 3 for mobile, 4 for
        ' email, 5 and 6 for the tin and cst fields, 7 for Caption and 8 for gsd_no. If the table
        ' has no rows, Rows(0) throws an IndexOutOfRangeException the first time a branch reads
        ' it.
        fetchdt = co.fetchcompanydetails()
        ' fetchcompany holds the print options, also read from row 0 by position. Column 0 equal
        ' to "Direct" sends output straight to a report routine; any other value shows a preview
        ' form. Columns 30 to 33 are Boolean flags for the cash/credit caption, keeping the full
        ' invoice number, the "For," company line and round-to-one.
        fetchcompany = op.selecttype(com.fetch_company)
        ' With the placeholder row counted, Count - 1 is the number of real lines. Zero lines
        ' means there is nothing to print, so focus goes back to the invoice number and nothing is
        ' truncated or inserted. Because the placeholder was switched on at the top, a bill with
        ' one real line gives Count = 2 and passes this test.
        If dgviewitem.Rows.Count - 1 = 0 Then
            MsgBox("Try again", MsgBoxStyle.Information)
            txtInvoiceNo.Focus()
        Else
            ' cb1 checked takes the full invoice paths (form types or GST) that stage into
            ' All_Bill_Master or All_Bill_Master1. When cb1 is unchecked, the Else branch further
            ' down stages a shorter record into duplicatebillmaster and prints it with
            ' duplicateprint.
            If cb1.Checked = True Then
                Dim lblGSTStatus = fc.load_GST_Status()
                ' An empty string from fc.load_GST_Status hands the choice of layout to the four
                ' form-type radio buttons. Any other value skips them and takes the GST branch,
                ' which stages CGST, SGST and IGST columns and prints only the GST report.
                If lblGSTStatus = "" Then
                    ' The rbopt1 layout copies what the grid and the total boxes already show and
                    ' does no tax arithmetic of its own. Each row's unit price, line total, tax
                    ' amount and the bill totals go to All_Bill_Master exactly as entered, and the
                    ' 8d family of reports prints them.
                    If rbopt1.Checked = True Then
                        ' TRUNCATE empties the whole staging table, so it holds one bill at a
                        ' time. It opens con.dupcon when the last print left it closed.
                        Dim cmdclearbil As New SqlClient.SqlCommand("truncate table All_Bill_Master", con.dupcon)
                        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
                        cmdclearbil.ExecuteNonQuery()
                        ' Row Count - 1 is the placeholder and is skipped. A new SqlCommand is
                        ' built for each line, so no parameters carry over from one line to the
                        ' next.
                        For i As Integer = 0 To dgviewitem.Rows.Count - 2
                            ' Parameters are added by name, so the order of the Add calls below
                            ' does not have to follow the column list in the INSERT text.
                            Dim cmdinsert As New SqlClient.SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,address,dis,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forCom,roundto_one,remarks,gsd_no) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@address,@dis,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forCom,@roundto_one,@remarks,@gsd_no)", con.dupcon)
                            ' Fetchcompany column 31 decides the bill number. When it is True the
                            ' trimmed invoice text is kept whole. Otherwise its first character is
                            ' dropped, so "S102" becomes "102". On that second path, an empty
                            ' invoice box makes String.Remove(0, 1) throw an
                            ' ArgumentOutOfRangeException before anything is inserted for the
                            ' line. The same rule is repeated in every branch of this method.
                            If fetchcompany.Rows(0)(31) = True Then
                                cmdinsert.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                            Else
                                cmdinsert.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                            End If

                            ' The company header is written again on every line. This lets the
                            ' report take header fields from any row of the staging table. It also
                            ' means every row of one bill holds identical header values.
                            cmdinsert.Parameters.Add("@company1", SqlDbType.VarChar, 900).Value = fetchdt.Rows(0).Item(0)
                            cmdinsert.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = fetchdt.Rows(0).Item(7)
                            cmdinsert.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = fetchdt.Rows(0).Item(8)
                            cmdinsert.Parameters.Add("@address1", SqlDbType.VarChar, 1000).Value = fetchdt.Rows(0).Item(1)
                            cmdinsert.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(2)
                            cmdinsert.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(3)
                            cmdinsert.Parameters.Add("@email", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(4)

                            cmdinsert.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(5)
                            cmdinsert.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(6)
                            ' Cell 1 of the grid becomes the serial number of the line. The report
                            ' can sort or number lines by it, so it should be unique within a
                            ' bill.
                            cmdinsert.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                            cmdinsert.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                            cmdinsert.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                            cmdinsert.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtCST.Text.Trim
                            ' The picker's value is passed as short-date text, so the time of day
                            ' is dropped. The text is converted back to a DateTime when the
                            ' command runs, which means the staged Bill_Date is always at
                            ' midnight.
                            cmdinsert.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                            cmdinsert.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
                            cmdinsert.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value
                            ' Subcategory is built as "item(subcategory)". For example, item "Pen"
                            ' with subcategory "Blue" is stored as "Pen(Blue)". An empty
                            ' subcategory still leaves the brackets, giving "Pen()".
                            cmdinsert.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"
                            ' Cell 7 (tax percent) and cell 4 (quantity) are passed as raw cell
                            ' values rather than through Val. A cell that cannot be converted to a
                            ' number makes ExecuteNonQuery fail for that line.
                            cmdinsert.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                            cmdinsert.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value

                            ' nos takes the colQty cell when it holds a value. When that cell is
                            ' DBNull it falls back to the main quantity in cell 4, so the count
                            ' column is never left as DBNull on the bill.
                            If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                                cmdinsert.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                            Else
                                cmdinsert.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                            End If
                            cmdinsert.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells("colPcs").Value

                            ' On this path the line total and total1 come straight from grid cells
                            ' 8 and 10. Whatever the entry screen calculated is therefore printed
                            ' unchanged.
                            cmdinsert.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(8).Value
                            cmdinsert.Parameters.Add("@total1", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(10).Value

                            ' Bill-level figures are read from the total text boxes and repeated
                            ' on every line. Several are passed as text to Money parameters and
                            ' converted when the command runs, so a box holding non-numeric text
                            ' makes the insert throw. Discount and grand total go through Val
                            ' instead, which turns such text into 0.
                            cmdinsert.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtTotaltax.Text.Trim
                            ' Both @cess_amount and @DecNo receive the form's DecNo value. In the
                            ' staging row the Cess_Amount column therefore holds the same number
                            ' as the decno column.
                            cmdinsert.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                            cmdinsert.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = txtSubTotal.Text.Trim
                            cmdinsert.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = txtGrandTotal.Text.Trim
                            cmdinsert.Parameters.Add("@discount", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                            cmdinsert.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                            cmdinsert.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                            cmdinsert.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(9).Value
                            ' Taxable is derived from the boxes as subtotal minus total tax. Val
                            ' stops at the first character that is not numeric. For example,
                            ' subtotal "236" and tax "36" give 200, while an empty tax box counts
                            ' as 0.
                            cmdinsert.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)

                            cmdinsert.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim
                            cmdinsert.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells("colbcode").Value
                            cmdinsert.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                            cmdinsert.Parameters.Add("@mrp", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("colmrp").Value)

                            ' Round-off comes from txtroundoff through Val, so an empty box stores
                            ' 0.
                            cmdinsert.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                            cmdinsert.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo

                            ' The amount in words is built from the grand-total box once for each
                            ' line, so every staged row of the bill carries the same wording.
                            cmdinsert.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                            cmdinsert.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType
                            ' When flag column 30 is set, the caption is always "CASH/CREDIT".
                            ' Otherwise the bill is "CASH" only if the cash amount plus the paid
                            ' amount equals the grand total exactly. For example, 300 + 200
                            ' against 500 gives CASH, and 300 + 0 against 500 gives CREDIT. The
                            ' comparison is between Doubles, so a fractional difference also
                            ' yields CREDIT.
                            If fetchcompany.Rows(0)(30) = True Then
                                cmdinsert.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "CASH/CREDIT"
                            Else
                                cmdinsert.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                            End If
                            ' Flag column 32 appends the company name from com.fetch_company after
                            ' "For, ". When the flag is not set, only the bare "For," text is
                            ' stored.
                            If fetchcompany.Rows(0)(32) = True Then
                                cmdinsert.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & com.fetch_company
                            Else
                                cmdinsert.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                            End If
                            ' Flag column 33 is stored as the text "YES" or "NO", not as a
                            ' Boolean. The report has to test the string.
                            If fetchcompany.Rows(0)(33) = True Then
                                cmdinsert.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                            Else
                                cmdinsert.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                            End If
                            ' The remarks column is filled from txtphone, not from a separate
                            ' remarks box.
                            cmdinsert.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txtphone.Text.Trim
                            If con.dupcon.State = ConnectionState.Closed Then
                                con.dupcon.Open()
                            End If
                            cmdinsert.ExecuteNonQuery()
                            con.dupcon.Close()

                        Next
                        ' Unlike the other form types, this branch disables btnPrintNew here. Once
                        ' this branch ends, the shared button updates at the end of the method run
                        ' as well, and they leave btnPrintNew enabled.
                        btnPrintNew.Enabled = False
                        btnReprint.Enabled = True
                        ' The 8d paper width picks the output: 6 and 8 pick two report sizes and 3
                        ' picks the thermal printer. Any other width prints nothing, even though
                        ' the rows are already staged and the buttons have changed.
                        Dim q As Double = fetchwidth8d()
                        If q = 6 Then
                            ' With the "Direct" setting, the report is sent without a preview. Any
                            ' other setting shows Print8dForm, which is expected to read the same
                            ' All_Bill_Master rows.
                            If fetchcompany.Rows(0)(0) = "Direct" Then
                                report8dprint()
                            Else
                                Print8dForm.Show()
                            End If

                        ElseIf q = 8 Then
                            If fetchcompany.Rows(0)(0) = "Direct" Then
                                report8dprint_withsize8()
                            Else
                                Print8dForm.Show()
                            End If

                        ElseIf q = 3 Then
                            If fetchcompany.Rows(0)(0) = "Direct" Then
                                printthermalbyformtype("Form8d")
                            Else
                                Print8dForm.Show()
                            End If
                        End If

                    ElseIf rbopt3.Checked = True Then
                        ' The rbopt3 layout also stages into All_Bill_Master. Unlike rbopt1, it
                        ' recomputes each line's price, tax and totals from a fetched rate instead
                        ' of trusting the grid's figures.
                        Dim cmdclearbil As New SqlClient.SqlCommand("truncate table All_Bill_Master", con.dupcon)
                        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
                        cmdclearbil.ExecuteNonQuery()
                        ' tamt (tax) and tamt1 (taxable) are declared outside the loop, so they
                        ' accumulate over the lines. Each row stores the running totals up to and
                        ' including that row. The last row holds the figures for the whole bill.
                        Dim tamt As Double
                        Dim tamt1 As Double
                        For i As Integer = 0 To dgviewitem.Rows.Count - 2
                            Dim cmdinsert As New SqlClient.SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@rate,@gsd_no)", con.dupcon)
                            If fetchcompany.Rows(0)(31) = True Then
                                cmdinsert.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                            Else
                                cmdinsert.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                            End If

                            cmdinsert.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = fetchdt.Rows(0).Item(0)
                            cmdinsert.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = fetchdt.Rows(0).Item(7)
                            cmdinsert.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = fetchdt.Rows(0).Item(8)
                            cmdinsert.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = fetchdt.Rows(0).Item(1)
                            cmdinsert.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(2)
                            cmdinsert.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(3)
                            cmdinsert.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = fetchdt.Rows(0).Item(4)
                            cmdinsert.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(6)
                            cmdinsert.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(5)
                            cmdinsert.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                            cmdinsert.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                            cmdinsert.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                            cmdinsert.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtCST.Text.Trim
                            cmdinsert.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                            cmdinsert.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value


                            ' For SoftType BATTERY or COMPUTER, the item name also carries the
                            ' subcategory and serial number, for example "Cell - (12V) - (S1)".
                            ' Other types store only the plain item name from cell 3.
                            If SoftType = "BATTERY" Or SoftType = "COMPUTER" Then
                                cmdinsert.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " - (" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")" & " - (" & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & ")"
                            Else
                                cmdinsert.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value
                            End If
                            cmdinsert.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                            cmdinsert.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value


                            ' The rate returned by fetchpprice for company, item, cells 11 and 18,
                            ' the "s_price" field and the item code replaces the grid's price in
                            ' every figure below. A line whose stored price differs from the
                            ' grid's therefore prints the stored one.
                            Dim rate As Double = fetchpprice(dgviewitem.Rows(i).Cells(2).Value, dgviewitem.Rows(i).Cells(3).Value, dgviewitem.Rows(i).Cells(11).Value, dgviewitem.Rows(i).Cells(18).Value, "s_price", dgviewitem.Rows(i).Cells("colitemcode").Value)
                            cmdinsert.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = rate
                            Dim vatamt As Double
                            Dim subtotal1 As Double
                            ' A coltax_type of exactly "In" marks the rate as tax-inclusive, so
                            ' tax is taken out of it. Every other value, including an empty cell,
                            ' treats the rate as tax-exclusive and adds tax on top.
                            If dgviewitem.Rows(i).Cells("coltax_type").Value = "In" Then
                                ' taxpercentcal is the divisor that strips the tax out of an
                                ' inclusive price. For example, 18 percent gives (100 + 18) / 100
                                ' = 1.18. A tax of 0 gives 1, which leaves the rate as it is.
                                Dim taxpercentcal As Double = ((100 + Val(dgviewitem.Rows(i).Cells(7).Value)) / 100)

                                ' Inclusive tax is computed as rate times quantity, divided by the
                                ' divisor, times the percent, rounded to 3 decimals. For example,
                                ' rate 118, quantity 2 and 18 percent give 236 / 1.18 = 200, and
                                ' 200 × 0.18 = 36.
                                vatamt = Math.Round(Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal * Val(dgviewitem.Rows(i).Cells(7).Value) / 100, 3)
                                cmdinsert.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = vatamt
                                ' Only "With Cost" lines add to taxable value and subtotal. The
                                ' total formula also multiplies the tax part by colPcs. For
                                ' example, rate 118, quantity 2, 18 percent and pcs 1 give 36 +
                                ' 200 = 236, but pcs 3 give 108 + 200 = 308.
                                If dgviewitem.Rows(i).Cells("colfreeqty").Value = "With Cost" Then
                                    cmdinsert.Parameters.Add("@total", SqlDbType.Money, 100).Value = (Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) * Val(dgviewitem.Rows(i).Cells("colPcs").Value) / taxpercentcal * Val(dgviewitem.Rows(i).Cells(7).Value) / 100 + Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal)
                                    cmdinsert.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal
                                    subtotal1 = Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal
                                Else
                                    ' Lines not marked "With Cost" store only the tax as their
                                    ' total. Their taxable value and subtotal contribution are 0,
                                    ' because the expression multiplies by 0.
                                    cmdinsert.Parameters.Add("@total", SqlDbType.Money, 100).Value = (Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal * Val(dgviewitem.Rows(i).Cells(7).Value) / 100)
                                    cmdinsert.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = (0 * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal)
                                    subtotal1 = (0 * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal)
                                End If
                            Else
                                ' For an exclusive rate, tax is added on top. For example, rate
                                ' 100, quantity 2 and 18 percent give a tax of 36 and a subtotal
                                ' of 200.
                                vatamt = Math.Round(Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) * Val(dgviewitem.Rows(i).Cells(7).Value) / 100, 3)
                                subtotal1 = Val(dgviewitem.Rows(i).Cells(4).Value) * Val(rate)
                                cmdinsert.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = vatamt
                                ' In this layout the line total is the pre-tax subtotal, for
                                ' example 200 rather than 236. The rbopt2 branch below stores
                                ' subtotal plus tax instead.
                                cmdinsert.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(subtotal1)
                                cmdinsert.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = subtotal1
                            End If

                            tamt = tamt + vatamt
                            tamt1 = tamt1 + subtotal1
                            Dim granttotal1 As Double = (Val(tamt) + Val(tamt1))
                            ' The grand total so far is the running tax plus the running taxable
                            ' value, minus the discount box. The discount is taken from each row's
                            ' running figure. For example, 45 + 250 - 20 = 275 on the last row.
                            Dim grant_total As Double = Val(granttotal1) - Val(txtdis.Text.Trim)
                            cmdinsert.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = tamt
                            cmdinsert.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                            cmdinsert.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = tamt1
                            cmdinsert.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = granttotal1
                            ' The stored rate adds the tax percent to the fetched rate whether the
                            ' line is inclusive or exclusive. For example, 100 at 18 percent
                            ' becomes 118.
                            cmdinsert.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(rate * Val(dgviewitem.Rows(i).Cells(7).Value) / 100 + Val(rate))
                            cmdinsert.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = grant_total
                            cmdinsert.Parameters.Add("@total1", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(10).Value
                            cmdinsert.Parameters.Add("@discount", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                            cmdinsert.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim
                            ' Unlike rbopt1, mrp is passed as the raw cell value rather than
                            ' through Val, so a blank or non-numeric MRP cell is left to the
                            ' parameter conversion when the command runs.
                            cmdinsert.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = dgviewitem.Rows(i).Cells("colmrp").Value
                            If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                                cmdinsert.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                            Else
                                cmdinsert.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                            End If
                            ' pcs is an Int parameter here, while rbopt1 sends it as Float. A
                            ' fractional pieces value is converted to an integer when the command
                            ' runs.
                            cmdinsert.Parameters.Add("@pcs", SqlDbType.Int, 100).Value = dgviewitem.Rows(i).Cells("colPcs").Value
                            cmdinsert.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"
                            cmdinsert.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                            cmdinsert.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells("colbcode").Value
                            cmdinsert.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                            cmdinsert.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                            cmdinsert.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                            cmdinsert.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType
                            If fetchcompany.Rows(0)(30) = True Then
                                cmdinsert.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "CASH/CREDIT"
                            Else
                                cmdinsert.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                            End If
                            If fetchcompany.Rows(0)(32) = True Then
                                cmdinsert.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & com.fetch_company
                            Else
                                cmdinsert.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                            End If
                            If fetchcompany.Rows(0)(33) = True Then
                                cmdinsert.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                            Else
                                cmdinsert.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                            End If
                            cmdinsert.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txtphone.Text.Trim
                            If con.dupcon.State = ConnectionState.Closed Then
                                con.dupcon.Open()
                            End If
                            cmdinsert.ExecuteNonQuery()
                            con.dupcon.Close()
                        Next

                        ' After staging, BtnPrint and btndPrint are disabled and btnReprint is
                        ' enabled. This guides the user to reprint from the staged rows rather
                        ' than print the bill again.
                        btnPrintNew.Enabled = True
                        BtnPrint.Enabled = False
                        btndPrint.Enabled = False
                        btnReprint.Enabled = True
                        ' fetchwidth8 picks the rbopt3 output. SoftType is passed to Print8Form
                        ' only on the width 8 preview path, so the width 6 and 3 previews use
                        ' whatever SoftType that form already holds.
                        Dim w As Double = fetchwidth8()
                        If w = 6 Then
                            If fetchcompany.Rows(0)(0) = "Direct" Then
                                report8print()
                            Else
                                Print8Form.Show()
                            End If

                        ElseIf w = 8 Then
                            If fetchcompany.Rows(0)(0) = "Direct" Then
                                report8print_withsize8()
                            Else
                                Print8Form.SoftType = SoftType
                                Print8Form.Show()
                            End If
                        ElseIf w = 3 Then
                            If fetchcompany.Rows(0)(0) = "Direct" Then
                                printthermalbyformtype("Form8")
                            Else
                                Print8Form.Show()
                            End If
                        End If

                    ElseIf rbopt2.Checked = True Then
                        ' The rbopt2 layout stages into a separate table, All_Bill_Master1, and
                        ' prints with the 8b reports. All_Bill_Master is left unchanged on this
                        ' path.
                        Dim cmdclearbil As New SqlClient.SqlCommand("truncate table All_Bill_Master1", con.dupcon)
                        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
                        cmdclearbil.ExecuteNonQuery()
                        Dim tamt As Double
                        Dim tamt1 As Double
                        For i As Integer = 0 To dgviewitem.Rows.Count - 2
                            ' In this INSERT the dis column is written as a literal 0, not from a
                            ' parameter. The column list also adds granttotal1 for the running
                            ' grand total.
                            Dim cmdinsert As New SqlClient.SqlCommand("INSERT INTO All_Bill_Master1(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,tax_amt,dis,address,total1,nos,pcs,batchcode,subcategory,roundoff,decno,BillTypeInPrint,num2words,CashCredit,forCom,roundto_one,remarks,taxable,granttotal1,rate,gsd_no) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@tax_amt,0,@address,@total1,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@BillTypeInPrint,@num2words,@CashCredit,@forCom,@roundto_one,@remarks,@taxable,@granttotal1,@rate,@gsd_no)", con.dupcon)
                            If fetchcompany.Rows(0)(31) = True Then
                                cmdinsert.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                            Else
                                cmdinsert.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                            End If
                            cmdinsert.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = fetchdt.Rows(0).Item(0)
                            cmdinsert.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = fetchdt.Rows(0).Item(7)
                            cmdinsert.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = fetchdt.Rows(0).Item(8)
                            cmdinsert.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = fetchdt.Rows(0).Item(1)
                            cmdinsert.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(2)
                            cmdinsert.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(3)
                            cmdinsert.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = fetchdt.Rows(0).Item(4)
                            cmdinsert.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(5)
                            cmdinsert.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(6)
                            cmdinsert.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                            cmdinsert.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                            cmdinsert.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                            cmdinsert.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtCST.Text.Trim
                            cmdinsert.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                            cmdinsert.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
                            cmdinsert.Parameters.Add("@textile", SqlDbType.Float, 100).Value = vat
                            If SoftType = "BATTERY" Or SoftType = "COMPUTER" Then
                                cmdinsert.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " - (" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")" & " - (" & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & ")"
                            Else
                                cmdinsert.Parameters.Add("@item_name", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value
                            End If
                            cmdinsert.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                            cmdinsert.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                            cmdinsert.Parameters.Add("@discount", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)

                            Dim rate As Double = fetchpprice(dgviewitem.Rows(i).Cells(2).Value, dgviewitem.Rows(i).Cells(3).Value, dgviewitem.Rows(i).Cells(11).Value, dgviewitem.Rows(i).Cells(18).Value, "s_price", dgviewitem.Rows(i).Cells("colitemcode").Value)
                            cmdinsert.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = rate
                            Dim vatamt As Double
                            Dim subtotal1 As Double
                            ' The price and tax arithmetic matches the rbopt3 branch, including
                            ' the rounding to 3 decimals and the "With Cost" rule for taxable
                            ' value. Only the exclusive-rate total further down differs.
                            If dgviewitem.Rows(i).Cells("coltax_type").Value = "In" Then
                                Dim taxpercentcal As Double = ((100 + Val(dgviewitem.Rows(i).Cells(7).Value)) / 100)

                                vatamt = Math.Round(Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal * Val(dgviewitem.Rows(i).Cells(7).Value) / 100, 3)
                                cmdinsert.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = vatamt
                                If dgviewitem.Rows(i).Cells("colfreeqty").Value = "With Cost" Then
                                    cmdinsert.Parameters.Add("@total", SqlDbType.Money, 100).Value = (Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) * Val(dgviewitem.Rows(i).Cells("colPcs").Value) / taxpercentcal * Val(dgviewitem.Rows(i).Cells(7).Value) / 100 + Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal)
                                    cmdinsert.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal
                                    subtotal1 = Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal
                                Else
                                    cmdinsert.Parameters.Add("@total", SqlDbType.Money, 100).Value = (Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal * Val(dgviewitem.Rows(i).Cells(7).Value) / 100)
                                    cmdinsert.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = (0 * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal)
                                    subtotal1 = (0 * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal)
                                End If
                            Else
                                vatamt = Math.Round(Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) * Val(dgviewitem.Rows(i).Cells(7).Value) / 100, 3)
                                subtotal1 = Val(dgviewitem.Rows(i).Cells(4).Value) * Val(rate)
                                cmdinsert.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = vatamt
                                ' Here the exclusive-rate line total includes tax. For example,
                                ' rate 100, quantity 2 and 18 percent give 200 + 36 = 236.
                                cmdinsert.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(subtotal1) + Val(vatamt)
                                cmdinsert.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = subtotal1
                            End If

                            tamt = tamt + vatamt
                            tamt1 = tamt1 + subtotal1
                            ' The running sum goes to granttotal1, while the granttotal column
                            ' receives the grand-total text box. The last staged row therefore
                            ' holds both the recomputed total and the total shown on screen.
                            Dim granttotal As Double = (Val(tamt) + Val(tamt1))
                            Dim grant_total As Double = Val(granttotal) - Val(txtdis.Text.Trim)
                            cmdinsert.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = tamt
                            cmdinsert.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                            cmdinsert.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = tamt1
                            cmdinsert.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = txtGrandTotal.Text.Trim
                            cmdinsert.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(rate * Val(dgviewitem.Rows(i).Cells(7).Value) / 100 + Val(rate))
                            cmdinsert.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = grant_total
                            cmdinsert.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim
                            ' In this table total1 receives the colmrp cell, not grid cell 10 as
                            ' in the other layouts.
                            cmdinsert.Parameters.Add("@total1", SqlDbType.Money, 500).Value = dgviewitem.Rows(i).Cells("colmrp").Value
                            cmdinsert.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells("colbcode").Value
                            cmdinsert.Parameters.Add("@granttotal1", SqlDbType.Money, 100).Value = granttotal
                            If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                                cmdinsert.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                            Else
                                cmdinsert.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                            End If
                            cmdinsert.Parameters.Add("@pcs", SqlDbType.Int, 100).Value = dgviewitem.Rows(i).Cells("colPcs").Value
                            cmdinsert.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"
                            cmdinsert.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                            cmdinsert.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                            cmdinsert.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType
                            cmdinsert.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                            If fetchcompany.Rows(0)(30) = True Then
                                cmdinsert.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "CASH/CREDIT"
                            Else
                                cmdinsert.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                            End If
                            If fetchcompany.Rows(0)(32) = True Then
                                cmdinsert.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & com.fetch_company
                            Else
                                cmdinsert.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                            End If
                            If fetchcompany.Rows(0)(33) = True Then
                                cmdinsert.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                            Else
                                cmdinsert.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                            End If
                            cmdinsert.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txtphone.Text.Trim
                            If con.dupcon.State = ConnectionState.Closed Then
                                con.dupcon.Open()
                            End If
                            cmdinsert.ExecuteNonQuery()
                            con.dupcon.Close()
                        Next
                        btnPrintNew.Enabled = True
                        BtnPrint.Enabled = False
                        btndPrint.Enabled = False
                        btnReprint.Enabled = True
                        ' fetchwidth8b selects the rbopt2 output with the same 6, 8 and 3 width
                        ' rule. Only the width 8 preview is given SoftType.
                        Dim w As Double = fetchwidth8b()
                        If w = 6 Then
                            If fetchcompany.Rows(0)(0) = "Direct" Then
                                report8bprint()
                            Else
                                Print8bForm.Show()
                            End If

                        ElseIf w = 8 Then
                            If fetchcompany.Rows(0)(0) = "Direct" Then
                                report8bprint_withsize8()
                            Else
                                Print8bForm.SoftType = SoftType
                                Print8bForm.Show()
                            End If
                        ElseIf w = 3 Then
                            If fetchcompany.Rows(0)(0) = "Direct" Then
                                printthermalbyformtype("Form8b")
                            Else
                                Print8bForm.Show()
                            End If
                        End If

                    ElseIf rbopt4.Checked = True Then
                        ' The rbopt4 layout stages grid figures unchanged, like rbopt1, into
                        ' All_Bill_Master, but prints with the H layout and does not recompute any
                        ' rate.
                        Dim cmdclearbil As New SqlClient.SqlCommand("truncate table All_Bill_Master", con.dupcon)
                        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
                        cmdclearbil.ExecuteNonQuery()
                        For i As Integer = 0 To dgviewitem.Rows.Count - 2
                            ' The column list in this INSERT does not include num2words. The
                            ' @num2words value added below therefore does not reach the staging
                            ' row.
                            Dim cmdinsert As New SqlClient.SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,address,dis,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,gsd_no) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@address,@dis,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@gsd_no)", con.dupcon)
                            If fetchcompany.Rows(0)(31) = True Then
                                cmdinsert.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                            Else
                                cmdinsert.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                            End If

                            cmdinsert.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = fetchdt.Rows(0).Item(0)
                            cmdinsert.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = fetchdt.Rows(0).Item(7)
                            cmdinsert.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = fetchdt.Rows(0).Item(8)
                            cmdinsert.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = fetchdt.Rows(0).Item(1)
                            cmdinsert.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(2)
                            cmdinsert.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(3)
                            cmdinsert.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = fetchdt.Rows(0).Item(4)
                            cmdinsert.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(5)
                            cmdinsert.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(6)
                            cmdinsert.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                            cmdinsert.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                            cmdinsert.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                            cmdinsert.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtCST.Text.Trim
                            cmdinsert.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                            cmdinsert.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
                            cmdinsert.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value
                            cmdinsert.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                            cmdinsert.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value


                            cmdinsert.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(8).Value
                            cmdinsert.Parameters.Add("@total1", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(10).Value

                            cmdinsert.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtTotaltax.Text.Trim
                            cmdinsert.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                            cmdinsert.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = txtSubTotal.Text.Trim
                            cmdinsert.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = txtGrandTotal.Text.Trim
                            cmdinsert.Parameters.Add("@discount", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                            cmdinsert.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                            cmdinsert.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                            cmdinsert.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(9).Value
                            cmdinsert.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)

                            cmdinsert.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim
                            cmdinsert.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                            cmdinsert.Parameters.Add("@mrp", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("colmrp").Value)

                            If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                                cmdinsert.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                            Else
                                cmdinsert.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                            End If
                            cmdinsert.Parameters.Add("@pcs", SqlDbType.Int, 100).Value = dgviewitem.Rows(i).Cells("colPcs").Value
                            cmdinsert.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells("colbcode").Value
                            cmdinsert.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"
                            cmdinsert.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                            cmdinsert.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                            cmdinsert.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType
                            cmdinsert.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                            If fetchcompany.Rows(0)(30) = True Then
                                cmdinsert.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "CASH/CREDIT"
                            Else
                                cmdinsert.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                            End If
                            If fetchcompany.Rows(0)(32) = True Then
                                cmdinsert.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & com.fetch_company
                            Else
                                cmdinsert.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                            End If
                            If fetchcompany.Rows(0)(33) = True Then
                                cmdinsert.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                            Else
                                cmdinsert.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                            End If
                            cmdinsert.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txtphone.Text.Trim
                            If con.dupcon.State = ConnectionState.Closed Then
                                con.dupcon.Open()
                            End If
                            cmdinsert.ExecuteNonQuery()
                            con.dupcon.Close()
                        Next
                        btnPrintNew.Enabled = True
                        BtnPrint.Enabled = False
                        btndPrint.Enabled = False
                        btnReprint.Enabled = True
                        ' fetchwidth8h picks the H output. Each non-Direct case shows PrintHForm,
                        ' and in this branch no SoftType is passed to it.
                        Dim w As Double = fetchwidth8h()
                        If w = 6 Then
                            If fetchcompany.Rows(0)(0) = "Direct" Then
                                report8hprint()
                            Else
                                PrintHForm.Show()
                            End If

                        ElseIf w = 8 Then
                            If fetchcompany.Rows(0)(0) = "Direct" Then
                                reportHprint_withsize8()
                            Else
                                PrintHForm.Show()
                            End If
                        ElseIf w = 3 Then
                            If fetchcompany.Rows(0)(0) = "Direct" Then
                                printthermalbyformtype("Form8h")
                            Else
                                PrintHForm.Show()
                            End If
                        End If
                    Else
                        ' When no form type is chosen, nothing is truncated or staged. The print
                        ' buttons at the end of the method are still updated, and the placeholder
                        ' row is turned off.
                        MsgBox("please select form type", MsgBoxStyle.Information, "Form Type")
                    End If
                Else

                    ' On the GST path only All_Bill_Master is staged. Line figures are recomputed
                    ' from the fetched rate as in rbopt3, and tax is split into CGST and SGST or
                    ' reported as IGST.
                    Dim cmdclearbil As New SqlClient.SqlCommand("truncate table All_Bill_Master", con.dupcon)
                    If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
                    cmdclearbil.ExecuteNonQuery()
                    Dim xx As String
                    ' The state typed on the form is compared, after trimming, with the state
                    ' field. An exact match means intra-state, and any difference, including a
                    ' letter case difference or an empty box, means inter-state.
                    If cmbstate.Text.Trim = state Then
                        xx = "Intra State"
                    Else
                        xx = "Inter State"
                    End If
                    Dim tamt As Double
                    Dim tamt1 As Double
                    For i As Integer = 0 To dgviewitem.Rows.Count - 2
                        Dim cmdinsert As New SqlClient.SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@rate,@gsd_no,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@IGSTper,@IGSTamt)", con.dupcon)
                        If fetchcompany.Rows(0)(31) = True Then
                            cmdinsert.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                        Else
                            cmdinsert.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                        End If

                        cmdinsert.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = fetchdt.Rows(0).Item(0)
                        cmdinsert.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = fetchdt.Rows(0).Item(7)
                        cmdinsert.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = fetchdt.Rows(0).Item(8)
                        cmdinsert.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = fetchdt.Rows(0).Item(1)
                        cmdinsert.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(2)
                        cmdinsert.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(3)
                        cmdinsert.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = fetchdt.Rows(0).Item(4)

                        ' On this path the tin column carries the selected state, and Cus_Cst
                        ' carries the customer's GST number in upper case. The report reads those
                        ' columns rather than the company's own tin and cst fields.
                        cmdinsert.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = cmbstate.Text.Trim
                        cmdinsert.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = fetchdt.Rows(0).Item(5)
                        cmdinsert.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(i).Cells(1).Value
                        cmdinsert.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                        cmdinsert.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                        cmdinsert.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtgst.Text.Trim.ToUpper
                        cmdinsert.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                        cmdinsert.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value


                        If SoftType = "BATTERY" Or SoftType = "COMPUTER" Then
                            cmdinsert.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & " - (" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")" & " - (" & dgviewitem.Rows(i).Cells("colBatterySlNo").Value & ")"
                        Else
                            cmdinsert.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value
                        End If
                        cmdinsert.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                        cmdinsert.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value


                        Dim rate As Double = fetchpprice(dgviewitem.Rows(i).Cells(2).Value, dgviewitem.Rows(i).Cells(3).Value, dgviewitem.Rows(i).Cells(11).Value, dgviewitem.Rows(i).Cells(18).Value, "s_price", dgviewitem.Rows(i).Cells("colitemcode").Value)
                        cmdinsert.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = rate
                        Dim vatamt As Double
                        Dim vatamt1 As Double
                        Dim vatamt2 As Double
                        Dim subtotal1 As Double
                        ' The CGST and SGST amounts use the same base as the total tax, with their
                        ' own percents. For example, taxable 200 with colCGST 9 and colSGST 9
                        ' gives 18 each, and 36 in total at 18 percent.
                        If dgviewitem.Rows(i).Cells("coltax_type").Value = "In" Then
                            Dim taxpercentcal As Double = ((100 + Val(dgviewitem.Rows(i).Cells(7).Value)) / 100)

                            vatamt = Math.Round(Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal * Val(dgviewitem.Rows(i).Cells(7).Value) / 100, 3)
                            vatamt1 = Math.Round(Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal * Val(dgviewitem.Rows(i).Cells("colCGST").Value) / 100, 3)
                            vatamt2 = Math.Round(Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal * Val(dgviewitem.Rows(i).Cells("colSGST").Value) / 100, 3)
                            cmdinsert.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = vatamt
                            If dgviewitem.Rows(i).Cells("colfreeqty").Value = "With Cost" Then
                                cmdinsert.Parameters.Add("@total", SqlDbType.Money, 100).Value = (Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) * Val(dgviewitem.Rows(i).Cells("colPcs").Value) / taxpercentcal * Val(dgviewitem.Rows(i).Cells(7).Value) / 100 + Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal)
                                cmdinsert.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal
                                subtotal1 = Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal
                            Else
                                cmdinsert.Parameters.Add("@total", SqlDbType.Money, 100).Value = (Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal * Val(dgviewitem.Rows(i).Cells(7).Value) / 100)
                                cmdinsert.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = (0 * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal)
                                subtotal1 = (0 * Val(dgviewitem.Rows(i).Cells(4).Value) / taxpercentcal)
                            End If
                        Else
                            ' For exclusive rates the base is rate times quantity. The three tax
                            ' amounts are each rounded to 3 decimals on their own, so CGST plus
                            ' SGST can differ from vatamt in the last place.
                            vatamt = Math.Round(Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) * Val(dgviewitem.Rows(i).Cells(7).Value) / 100, 3)
                            vatamt1 = Math.Round(Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) * Val(dgviewitem.Rows(i).Cells("colCGST").Value) / 100, 3)
                            vatamt2 = Math.Round(Val(rate) * Val(dgviewitem.Rows(i).Cells(4).Value) * Val(dgviewitem.Rows(i).Cells("colSGST").Value) / 100, 3)
                            subtotal1 = Val(dgviewitem.Rows(i).Cells(4).Value) * Val(rate)
                            cmdinsert.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = vatamt
                            cmdinsert.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(subtotal1)
                            cmdinsert.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = subtotal1
                        End If

                        tamt = tamt + vatamt
                        tamt1 = tamt1 + subtotal1
                        Dim granttotal1 As Double = (Val(tamt) + Val(tamt1))
                        Dim grant_total As Double = Val(granttotal1) - Val(txtdis.Text.Trim)
                        cmdinsert.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = tamt
                        cmdinsert.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                        cmdinsert.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = tamt1
                        cmdinsert.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = granttotal1
                        cmdinsert.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(rate * Val(dgviewitem.Rows(i).Cells(7).Value) / 100 + Val(rate))
                        cmdinsert.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = grant_total
                        cmdinsert.Parameters.Add("@total1", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(10).Value
                        cmdinsert.Parameters.Add("@discount", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                        cmdinsert.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim
                        cmdinsert.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = dgviewitem.Rows(i).Cells("colmrp").Value
                        If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                            cmdinsert.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                        Else
                            cmdinsert.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                        End If
                        cmdinsert.Parameters.Add("@pcs", SqlDbType.Int, 100).Value = dgviewitem.Rows(i).Cells("colPcs").Value
                        cmdinsert.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"
                        cmdinsert.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                        cmdinsert.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells("colbcode").Value
                        cmdinsert.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                        cmdinsert.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                        cmdinsert.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                        cmdinsert.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType
                        If fetchcompany.Rows(0)(30) = True Then
                            cmdinsert.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "CASH/CREDIT"
                        Else
                            cmdinsert.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                        End If
                        If fetchcompany.Rows(0)(32) = True Then
                            cmdinsert.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & com.fetch_company
                        Else
                            cmdinsert.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                        End If
                        If fetchcompany.Rows(0)(33) = True Then
                            cmdinsert.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                        Else
                            cmdinsert.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                        End If
                        cmdinsert.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txtphone.Text.Trim
                        ' An inter-state line puts the whole tax percent and amount into IGST and
                        ' zeroes CGST and SGST. For example, 18 percent on 200 stores IGST 18
                        ' percent and 36. An intra-state line stores the CGST and SGST percents
                        ' and amounts and zero IGST.
                        If xx = "Inter State" Then
                            cmdinsert.Parameters.Add("@CGSTper", SqlDbType.Float).Value = 0
                            cmdinsert.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = 0
                            cmdinsert.Parameters.Add("@SGSTper", SqlDbType.Float).Value = 0
                            cmdinsert.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = 0
                            cmdinsert.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                            cmdinsert.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = vatamt
                        Else
                            cmdinsert.Parameters.Add("@CGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colCGST").Value)
                            cmdinsert.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = vatamt1
                            cmdinsert.Parameters.Add("@SGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colSGST").Value)
                            cmdinsert.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = vatamt2
                            cmdinsert.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = 0
                            cmdinsert.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = 0
                        End If

                        If con.dupcon.State = ConnectionState.Closed Then
                            con.dupcon.Open()
                        End If
                        cmdinsert.ExecuteNonQuery()
                        con.dupcon.Close()
                    Next
                    btnPrintNew.Enabled = True
                    BtnPrint.Enabled = False
                    btndPrint.Enabled = False
                    btnReprint.Enabled = True
                    ' The GST path does not check a paper width or the "Direct" setting. It always
                    ' calls the same report with "sale", an empty string and today's date, rather
                    ' than the bill date from the picker.
                    report8print_withsize8GST("sale", "", Today)
                End If
            Else
                Dim curbal As Double = 0
                Dim old As Double = op.fetcholdbalance(txtTo.Text.Trim)
                For i As Integer = 0 To dgviewitem.Rows.Count - 2
                    curbal += dgviewitem.Rows(i).Cells(7).Value
                Next
                Dim totbal As Double = old + curbal
                Dim netbalance As Double = totbal - Val(txtPAmt.Text.Trim)
                Dim total As Double = Val(txtSubTotal.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text) - Val(txtPAmt.Text)
                ' The duplicate-bill table is emptied first, so it also holds only one bill at a
                ' time. The connection is closed right after, and each line opens it again.
                Dim cmdddeleteduplicate As New SqlClient.SqlCommand("truncate table duplicatebillmaster", con.dupcon)
                If con.dupcon.State = ConnectionState.Closed Then
                    con.dupcon.Open()
                End If
                cmdddeleteduplicate.ExecuteNonQuery()
                con.dupcon.Close()
                For i As Integer = 0 To dgviewitem.Rows.Count - 2

                    ' The shorter duplicate record carries the line item, quantity, rate and total
                    ' along with bill-level balance figures. It does not include the company
                    ' header or any tax split.
                    Dim cmdinsert As New SqlClient.SqlCommand("INSERT INTO duplicatebillmaster(billno,name,company,item,qty,rate,total,subtotal,taxamt,granttotal,dis,oldbalance,netbalance,paidamt,totalbalance,nos,pcs,subcategory,num2words)values(@billno,@name,@company,@item,@qty,@rate,@total,@subtotal,@taxamt,@granttotal,@dis,@oldbalance,@netbalance,@paidamt,@totalbalance,@nos,@pcs,@subcategory,@num2words)", con.dupcon)
                    If fetchcompany.Rows(0)(31) = True Then
                        cmdinsert.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                    Else
                        cmdinsert.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                    End If
                    cmdinsert.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(2).Value
                    cmdinsert.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value
                    cmdinsert.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = txtTo.Text.Trim
                    ' Quantity, rate and total are read from grid cells 4, 6 and 10 through Val,
                    ' so blank cells store 0 instead of failing.
                    cmdinsert.Parameters.Add("@qty", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                    cmdinsert.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(6).Value)
                    cmdinsert.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(10).Value)
                    cmdinsert.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim)
                    cmdinsert.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = Val(txtTotaltax.Text.Trim)
                    cmdinsert.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                    cmdinsert.Parameters.Add("@oldbalance", SqlDbType.Money, 100).Value = Val(txtoldbalance.Text.Trim)
                    ' The net balance is the grand total plus the old balance from the text box.
                    ' For example, 500 + 120 = 620.
                    cmdinsert.Parameters.Add("@netbalance", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text.Trim)
                    cmdinsert.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = Val(txtPAmt.Text)
                    ' The total balance is subtotal plus tax, minus discount and paid amount. For
                    ' example, 450 + 50 - 20 - 300 = 180.
                    cmdinsert.Parameters.Add("@totalbalance", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) + Val(txtTotaltax.Text.Trim) - Val(txtdis.Text) - Val(txtPAmt.Text)
                    cmdinsert.Parameters.Add("@dis", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                    If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                        cmdinsert.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                    Else
                        cmdinsert.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                    End If
                    cmdinsert.Parameters.Add("@pcs", SqlDbType.Int, 100).Value = dgviewitem.Rows(i).Cells("colPcs").Value
                    cmdinsert.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"
                    cmdinsert.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                    If con.dupcon.State = ConnectionState.Closed Then
                        con.dupcon.Open()
                    End If
                    Dim lngrec As Integer = cmdinsert.ExecuteNonQuery()
                    con.dupcon.Close()
                Next
                ' duplicateprint runs once, after every line is staged. It prints from
                ' duplicatebillmaster as filled above.
                duplicateprint()

            End If
            ' These run after the cb1 branches: every form type, the GST path, the no-selection
            ' message and the duplicate path. They set btnPrintNew, BtnPrint and btndPrint
            ' whatever a branch set before.
            btnPrintNew.Enabled = True
            BtnPrint.Enabled = False
            btndPrint.Enabled = False
            ' Removing the placeholder row here undoes the change made at the start. After a print
            ' the grid shows only the real lines.
            dgviewitem.AllowUserToAddRows = False
        End If

    End Sub

End Class
