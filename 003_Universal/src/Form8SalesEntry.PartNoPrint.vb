' Printrf copies the items in dgviewitem, together with company, customer and total fields, into
' staging tables and then starts a print. With cb1 checked it empties All_Bill_Master and
' All_Bill_Master1 and fills them by one of two paths. The first stages the grid values as
' entered. The second, taken when the retail setting is "YES" and TrnType is "W", re-derives
' prices through fetchpprice. It then writes a per-rate tax summary into BillTypeInPrint and shows
' either report8print_withsize8GST or Print8Form. With cb1 unchecked it fills duplicatebillmaster
' and calls duplicateprint; each SqlCommand runs on con.dupcon, opened when closed and closed
' right after.
Imports System.Data.SqlClient
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each table below is read at Rows(0) with no count check, so each must return at least one
    ''' row or the read throws. BillType only reaches the retail "W" path, and even there the
    ''' calcTax update later overwrites BillTypeInPrint on every row.
    ''' </summary>
    Public Sub Printrf(Optional ByVal BillType As String = "")
        ' The three reverse-charge sums are locals that start at 0 on each call and grow across
        ' the grid loops, so each inserted row sees the running total up to and including itself.
        Dim cgstsumrc As Double
        Dim igstsumrc As Double
        Dim sgstsumrc As Double
        ' With the add-row placeholder on, the grid ends with one blank row. That is why the empty
        ' check compares Rows.Count - 1 with 0 and why every grid loop runs only to Rows.Count -
        ' 2.
        dgviewitem.AllowUserToAddRows = True
        Dim strRetailType As String = ""
        Dim strBillType As String = ""
        ' The trimmed, upper-cased state combo text is compared with the state field: a match
        ' gives the CGST/SGST header, anything else the IGST header. The same comparison picks
        ' Intra or Inter State further down, so the two must stay in step.
        If cmbstate.Text.Trim.ToUpper = state Then
            strBillType = "Taxable Value   CGST%  SGST%   Amt  ,-------------------------------------------------,"
        Else
            strBillType = "Taxable Value          IGST%    Amt  ,-------------------------------------------------,"
        End If
        Dim cdnew As New DataTable
        Dim cpnew As New DataTable
        ' cdnew row 0 is read by position (0 to 5, 7, 8) and by the "Turnover" column; cpnew row 0
        ' is read by position 0 and 30 to 33 as switches. Reordering the columns these calls
        ' return changes what is printed.
        cdnew = co.fetchcompanydetails
        cpnew = op.selecttype(com.fetch_company())
        ' With the placeholder row on, a count of 1 means no item rows were entered, so nothing is
        ' staged or printed.
        If dgviewitem.Rows.Count - 1 = 0 Then
            MsgBox("Try again", MsgBoxStyle.Information)
            txtInvoiceNo.Focus()
            ' AllowUserToAddRows is reset to False before this exit.
            dgviewitem.AllowUserToAddRows = False
            Exit Sub
        End If

        Dim dtnew As New DataTable
        ' The first cell of the first row decides the path: "YES" jumps to outEnter, and any other
        ' value runs the grid-value path at L11.
        dtnew = fc.load_set_retail()
        strRetailType = dtnew.Rows(0).Item(0)
        If cb1.Checked = True Then
            Dim GST_Status As String
            GST_Status = fc.load_GST_Status
            ' Both staging tables are emptied in one batch before any insert. The calcTax query
            ' groups and updates All_Bill_Master with no WHERE clause, so it relies on the table
            ' holding only this bill's rows.
            Dim cmddel As New SqlCommand("truncate table All_Bill_Master;truncate table All_Bill_Master1", con.dupcon)
            ' The open-if-closed, execute, close sequence repeats around every command in this
            ' method, so the connection is not left open between rows.
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            cmddel.ExecuteNonQuery()
            con.dupcon.Close()
            Dim slno As String = ""
            Dim subcategory As String = ""
            ' rcstring is only assigned under "REVERSE CHARGE", each time rebuilt from the running
            ' sums.
            Dim rcstring As String
            Dim i As Integer

            ' outEnter jumps back to L11 when TrnType is not "W", so the retail setting only
            ' changes the staged amounts for TrnType "W".
            If strRetailType = "YES" Then
                GoTo outEnter
            End If

L11:
            ' All_Bill_Master1 receives rows only when SoftType is "COMPUTER"; every other type
            ' goes straight to the All_Bill_Master loop.
            If SoftType = "COMPUTER" Then


                ' For each row i, the inner loop scans every row j, including i itself. It
                ' collects the serials of rows with the same company (cell 2), item (cell 3),
                ' subcategory and unit price (cell 6). If rows 0 and 2 match with serials S1 and
                ' S3, both get "S1,S3". Each row is still inserted, so the list appears once per
                ' matching row.
                For i = 0 To dgviewitem.Rows.Count - 2
                    Dim j As Integer
                    slno = ""
                    For j = 0 To dgviewitem.Rows.Count - 2

                        If dgviewitem.Rows(i).Cells(2).Value = dgviewitem.Rows(j).Cells(2).Value And dgviewitem.Rows(i).Cells(3).Value = dgviewitem.Rows(j).Cells(3).Value And dgviewitem.Rows(i).Cells("colsubcategory").Value = dgviewitem.Rows(j).Cells("colsubcategory").Value And dgviewitem.Rows(i).Cells(6).Value = dgviewitem.Rows(j).Cells(6).Value Then
                            ' The first match starts the list and any later match is appended after a comma,
                            ' e.g. "S1" then "S1,S2".
                            If slno = "" Then
                                slno = dgviewitem.Rows(j).Cells("colBatterySlNo").Value.ToString
                            Else
                                slno = slno + "," + dgviewitem.Rows(j).Cells("colBatterySlNo").Value.ToString
                            End If
                        End If

                    Next
                    ' A serial of "nill" on row i drops the " - list" suffix and leaves only item
                    ' and subcategory. The list built above may still contain "nill" entries from
                    ' other matching rows.
                    If dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString <> "nill" Then
                        subcategory = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & slno
                    Else
                        subcategory = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value
                    End If

                    ' The remarks column receives this row's own serial through @slno, while the
                    ' joined list goes into subcategory and batchcode repeats the subcategory
                    ' cell.
                    Dim cmd1 As SqlCommand = New SqlCommand("INSERT INTO All_Bill_Master1(company, Item_Name, Tax, Qty, Unit_Price,total,dis,batchcode,subcategory,remarks,bill_no) VALUES (@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total,@dis,@batchcode,@subcategory,@slno,@bill_no)", con.dupcon)
                    cmd1.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
                    cmd1.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
                    cmd1.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value
                    cmd1.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                    cmd1.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(8).Value
                    cmd1.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                    cmd1.Parameters.Add("@dis", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                    cmd1.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                    cmd1.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colsubcategory").Value
                    cmd1.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString
                    ' When cpnew column 31 is not True, the first character of the invoice number
                    ' is dropped, e.g. "A105" becomes "105". Remove(0, 1) throws on an empty box,
                    ' so the text needs at least one character; the same rule precedes every
                    ' insert below.
                    If cpnew.Rows(0).Item(31) = True Then
                        cmd1.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                    Else
                        cmd1.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                    End If
                    If con.dupcon.State = ConnectionState.Closed Then
                        con.dupcon.Open()
                    End If
                    cmd1.ExecuteNonQuery()
                    con.dupcon.Close()

                Next


            End If
            Dim z As Integer

            ' One All_Bill_Master row is inserted per grid row, with the company, customer and
            ' bill totals repeated on each row beside that row's item values.
            For z = 0 To dgviewitem.Rows.Count - 2

                Dim strLedger As String
                If cmbstate.Text.Trim.ToUpper = state Then
                    strLedger = "Intra State"
                Else
                    strLedger = "Inter State"
                End If

                ' A DBNull Turnover counts as "Less than INR 1.5 Cr". Any other stored text is
                ' compared with that exact string when the HSN placement is chosen below.
                Dim striscess As String = IIf(IsDBNull(cdnew.Rows(0).Item("Turnover")), "Less than INR 1.5 Cr", cdnew.Rows(0).Item("Turnover"))


                Dim cmd As SqlCommand = New SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,formtype,cess_new) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@rate,@gsd_no,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@IGSTper,@IGSTamt,@formtype,@cess_new)", con.dupcon)
                If cpnew.Rows(0).Item(31) = True Then
                    cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                Else
                    cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                End If

                ' The heading fields come from cdnew row 0 by position: 0 goes to company1, 1 to
                ' the address block, 2 to phone1, 3 to mobile, 4 to email and 5 to cst.
                cmd.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = cdnew.Rows(0).Item(0)
                ' In this path Caption comes from the row's coluom cell; the retail path sends
                ' cdnew column 7 instead.
                cmd.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dgviewitem.Rows(z).Cells("coluom").Value
                ' The value joins column 8, "| State-", the state field, "| State Code-" and
                ' stcode; e.g. G with state K and code 5 gives "G| State-K| State Code-5".
                cmd.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = cdnew.Rows(0).Item(8) & "| State-" & state & "| State Code-" & stcode
                Dim strEmail As String = ""
                ' The email suffix is added only when column 4 is neither DBNull nor empty. It is
                ' lower-cased and prefixed with ", Email:".
                If Not IsDBNull(cdnew.Rows(0).Item(4)) AndAlso cdnew.Rows(0).Item(4) <> "" AndAlso cdnew.Rows(0).Item(4) <> Nothing Then
                    strEmail = ", Email:" & cdnew.Rows(0).Item(4).ToString.ToLower
                End If
                Dim str12 As String
                Dim str15 As String
                str12 = cdnew.Rows(0).Item(1)
                ' CR and LF are replaced separately, so a CRLF break becomes two commas: "Line1"
                ' CRLF "Line2" gives "Line1,,Line2". A new line, then the phone, mobile and email
                ' text, follow.
                str15 = str12.Replace(vbCr, ",").Replace(vbLf, ",")
                cmd.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = str15 & vbNewLine & " Ph:" & cdnew.Rows(0).Item(2) & ", Mob:" & cdnew.Rows(0).Item(3) & strEmail
                cmd.Parameters.Add("@cess_new", SqlDbType.Money).Value = Val(txtCess.Text.Trim)
                cmd.Parameters.Add("@freight", SqlDbType.Money).Value = Val(txtfright.Text.Trim)
                cmd.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = cdnew.Rows(0).Item(2)
                cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = cdnew.Rows(0).Item(3)
                cmd.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = cdnew.Rows(0).Item(4)
                ' The tin column receives the customer's state text from cmbstate, not a value
                ' from the company table.
                cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = cmbstate.Text.Trim
                cmd.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = cdnew.Rows(0).Item(5)
                ' Cell 1 is sent as BigInt, so it must hold a value convertible to a whole number
                ' when the command runs.
                cmd.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(z).Cells(1).Value
                cmd.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                cmd.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                cmd.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtgst.Text.Trim.ToUpper
                ' The date is turned into a short date string, which the DateTime parameter
                ' converts back under the current culture. Only the day survives; the time of day
                ' is lost.
                cmd.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                ' The company column holds "Intra State" or "Inter State" rather than the item's
                ' company, which is kept in All_Bill_Master1.
                cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = strLedger
                cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(z).Cells(4).Value
                ' total takes cell 8 and total1 takes cell 10 straight from the grid, so this path
                ' relies on the amounts already worked out on the form.
                cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(z).Cells(8).Value
                cmd.Parameters.Add("@total1", SqlDbType.Money, 100).Value = dgviewitem.Rows(z).Cells(10).Value
                ' vat_amount and subtotal are bound from raw text, so those boxes must hold text
                ' convertible to money. grant_total and discount go through Val, which yields 0
                ' for empty text.
                cmd.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtTotaltax.Text.Trim
                ' cess_amount receives DecNo, the same value sent again as decno further down.
                cmd.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo
                cmd.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = txtSubTotal.Text.Trim
                cmd.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = txtGrandTotal.Text.Trim
                cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                cmd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(z).Cells(6).Value
                cmd.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                ' taxable is the subtotal box minus the total tax box, e.g. 1180 - 180 = 1000; Val
                ' turns an empty box into 0.
                cmd.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)
                Dim mob As String = ""
                Dim strFormType As String = ""
                ' A numeric phone box is appended to the customer address as ",Ph-" plus the text.
                ' Any other non-empty text is instead sent upper-cased as formtype, e.g. "abc"
                ' becomes "ABC", and adds nothing to the address.
                If txtphone.Text <> "" And txtphone.Text <> Nothing Then
                    If IsNumeric(txtphone.Text.Trim) = True Then
                        mob = ",Ph-" & txtphone.Text
                        strFormType = ""
                    Else
                        mob = ""
                        strFormType = txtphone.Text.Trim.ToUpper
                    End If

                End If

                cmd.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = strFormType
                ' The customer block is the address box, a new line, the state text, ",Code-" with
                ' the state code box, and then the phone suffix if one was built.
                cmd.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim & vbNewLine & cmbstate.Text & ",Code-" & txtst_code.Text & mob
                cmd.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = dgviewitem.Rows(z).Cells("colmrp").Value
                ' nos falls back to the quantity in cell 4 only when colQty holds DBNull. An empty
                ' or Nothing value still goes through Val and becomes 0.
                If IsDBNull(dgviewitem.Rows(z).Cells("colQty").Value) Then
                    cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(z).Cells(4).Value)
                Else
                    cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(z).Cells("colQty").Value)
                End If
                cmd.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(z).Cells("colPcs").Value)
                Dim strhsn As String
                ' fetchhsn takes the company, item, subcategory, colbcode and item code cells in
                ' that order; an empty result is treated as no HSN.
                strhsn = fetchhsn(dgviewitem.Rows(z).Cells("colcompany").Value, dgviewitem.Rows(z).Cells("colItem").Value, dgviewitem.Rows(z).Cells("colsubcategory").Value, dgviewitem.Rows(z).Cells("colbcode").Value, dgviewitem.Rows(z).Cells("colitemcode").Value)

                ' Placement depends on turnover. Under "Less than INR 1.5 Cr", the HSN is appended
                ' to the subcategory text after " , HSN-" and Item_Name is empty; otherwise it
                ' goes alone into Item_Name. BATTERY and COMPUTER also add " - " and
                ' colBatterySlNo, e.g. "Cell", "12V", "S9", "H1" give "Cell 12V - S9 , HSN-H1".
                If SoftType = "BATTERY" Or SoftType = "COMPUTER" Then
                    If strhsn <> "" Then
                        If striscess = "Less than INR 1.5 Cr" Then
                            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(z).Cells(3).Value & " " & dgviewitem.Rows(z).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(z).Cells("colBatterySlNo").Value & " , HSN-" & strhsn
                            cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                        Else
                            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(z).Cells(3).Value & " " & dgviewitem.Rows(z).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(z).Cells("colBatterySlNo").Value & ""
                            cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = strhsn
                        End If
                    Else
                        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(z).Cells(3).Value & " " & dgviewitem.Rows(z).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(z).Cells("colBatterySlNo").Value
                        cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                    End If

                Else

                    ' Other software types build the same text without the serial, ending in a
                    ' trailing space when no HSN suffix is added.
                    If strhsn <> "" Then
                        If striscess = "Less than INR 1.5 Cr" Then
                            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(z).Cells(3).Value & " " & dgviewitem.Rows(z).Cells("colsubcategory").Value & " , HSN-" & strhsn
                            cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                        Else
                            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(z).Cells(3).Value & " " & dgviewitem.Rows(z).Cells("colsubcategory").Value & " "
                            cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = strhsn
                        End If

                    Else
                        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(z).Cells(3).Value & " " & dgviewitem.Rows(z).Cells("colsubcategory").Value & " "
                        cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                    End If

                End If

                ' dis holds the row's coldis value for every type except COMPUTER, which repeats
                ' the freight box on each row.
                If SoftType <> "COMPUTER" Then
                    cmd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(z).Cells("coldis").Value)
                Else
                    cmd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(txtfright.Text)
                End If

                cmd.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
                cmd.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                ' The amount in words comes from the grand total box and is the same on every row.
                cmd.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                ' This header is replaced on every row by the calcTax update, which appends the
                ' per-rate summary to it.
                cmd.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = strBillType
                ' "CASH" only when the cash box plus the paid box equals the grand total exactly,
                ' e.g. 600 + 400 against 1000. Any shortfall or excess gives "CREDIT", and empty
                ' boxes count as 0.
                cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")

                ' cpnew columns 32 and 33 act as switches: 32 adds the company name after "For, ",
                ' and 33 sends "YES" instead of "NO" for roundto_one.
                If cpnew.Rows(0).Item(32) = True Then
                    cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " + com.fetch_company()
                Else
                    cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                End If
                If cpnew.Rows(0).Item(33) = True Then
                    cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                Else
                    cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                End If

                cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txtOrderNo.Text.Trim
                ' rate is the tax-inclusive unit price: cell 6 times cell 7 over 100, plus cell 6.
                ' For example, 200 at 18 gives 36 + 200 = 236.
                cmd.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val((dgviewitem.Rows(z).Cells(6).Value * Val(dgviewitem.Rows(z).Cells(7).Value)) / 100 + Val(dgviewitem.Rows(z).Cells(6).Value))
                cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(z).Cells(7).Value
                cmd.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dgviewitem.Rows(z).Cells(9).Value


                ' Inter-state rows send the whole percent and amount (cells 7 and 9) as IGST, with
                ' CGST and SGST zeroed. Intra-state rows take the split figures from colCGST,
                ' colcgstamt, colSGST and colsgstamt, with IGST zeroed.
                If strLedger = "Inter State" Then

                    cmd.Parameters.Add("@CGSTper", SqlDbType.Float).Value = 0
                    cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = 0
                    cmd.Parameters.Add("@SGSTper", SqlDbType.Float).Value = 0
                    cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = 0
                    cmd.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = dgviewitem.Rows(z).Cells(7).Value
                    cmd.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = dgviewitem.Rows(z).Cells(9).Value

                Else

                    cmd.Parameters.Add("@CGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(z).Cells("colCGST").Value)
                    cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = Val(dgviewitem.Rows(z).Cells("colcgstamt").Value)
                    cmd.Parameters.Add("@SGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(z).Cells("colSGST").Value)
                    cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = Val(dgviewitem.Rows(z).Cells("colsgstamt").Value)
                    cmd.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = 0
                    cmd.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = 0


                End If
                ' Under "REVERSE CHARGE", the sums grow through the loop, so each row's batchcode
                ' shows the total so far and the last row the whole bill. CGST amounts of 9 then
                ' 18 give "Rs. 9" on the first row and "Rs. 27" on the second; otherwise batchcode
                ' is empty.
                If cmbadv.Text = "REVERSE CHARGE" Then
                    cgstsumrc = cgstsumrc + Val(dgviewitem.Rows(z).Cells("colcgstamt").Value)
                    sgstsumrc = sgstsumrc + Val(dgviewitem.Rows(z).Cells("colsgstamt").Value)
                    igstsumrc = igstsumrc + dgviewitem.Rows(z).Cells(9).Value
                    If strLedger = "Intra State" Then

                        rcstring = "     CGST|SGST -     Rs.  " & Val(cgstsumrc) & "        |       Rs.  " & Val(sgstsumrc)

                    Else

                        rcstring = "     IGST -     Rs.  " & igstsumrc

                    End If
                    cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = " Amount of Tax Subject to Reverse Charges :" + rcstring
                Else
                    cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = ""
                End If

                If con.dupcon.State = ConnectionState.Closed Then
                    con.dupcon.Open()
                End If
                cmd.ExecuteNonQuery()
                con.dupcon.Close()

            Next

            ' The buttons are switched before leaving, and GoTo calcTax skips the outEnter block
            ' so the summary runs once.
            btnPrintNew.Enabled = True
            BtnPrint1.Enabled = False
            btnReprint.Enabled = True
            GoTo calcTax

' Entered only from the retail "YES" check; these locals hold the per-row and bill-wide figures
' rebuilt from stored prices.
outEnter:
            Dim sumtax As Double = 0
            Dim nettotal As Double = 0
            Dim srate As Double = 0
            Dim rate1 As Double = 0
            Dim sgstsum As Double = 0
            Dim cgstsum As Double = 0
            Dim mulprofit As Double = 0
            Dim pnum As Double = 0
            Dim netrate As Double
            Dim taxsum As Double
            Dim taxsumnew As Double
            Dim crate As Double
            Dim fright As Double
            Dim pfright As Double
            Dim rowtax As Double
            Dim taxper As Double
            Dim it As Integer

            ' Only TrnType "W" recomputes amounts; any other type jumps back to L11 and stages the
            ' grid values as entered.
            If TrnType = "W" Then
                If SoftType = "COMPUTER" Then


                    ' This is the same serial grouping and All_Bill_Master1 insert as in the
                    ' grid-value path, again only for "COMPUTER".
                    For i = 0 To dgviewitem.Rows.Count - 2
                        Dim j As Integer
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
                        If dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString <> "nill" Then
                            subcategory = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & " - " & slno
                        Else
                            subcategory = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value
                        End If

                        Dim cmd1 As SqlCommand = New SqlCommand("INSERT INTO All_Bill_Master1(company, Item_Name, Tax, Qty, Unit_Price,total,dis,batchcode,subcategory,remarks,bill_no) VALUES (@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total,@dis,@batchcode,@subcategory,@slno,@bill_no)", con.dupcon)
                        cmd1.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
                        cmd1.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
                        cmd1.Parameters.Add("@item_name", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(3).Value
                        cmd1.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value
                        cmd1.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(8).Value
                        cmd1.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
                        cmd1.Parameters.Add("@dis", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                        cmd1.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
                        cmd1.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colsubcategory").Value
                        cmd1.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colBatterySlNo").Value.ToString
                        If cpnew.Rows(0).Item(31) = True Then
                            cmd1.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                        Else
                            cmd1.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                        End If
                        If con.dupcon.State = ConnectionState.Closed Then
                            con.dupcon.Open()
                        End If
                        cmd1.ExecuteNonQuery()
                        con.dupcon.Close()

                    Next


                End If
                ' This loop inserts the same columns as the other path except cess_new. It takes
                ' Caption from cdnew column 7 and replaces the grid amounts with values derived
                ' from the stored price.
                For it = 0 To dgviewitem.Rows.Count - 2
                    Dim strstate As String
                    If cmbstate.Text.Trim.ToUpper = state Then
                        strstate = "Intra State"
                    Else
                        strstate = "Inter State"
                    End If

                    Dim striscess As String = IIf(IsDBNull(cdnew.Rows(0).Item("Turnover")), "Less than INR 1.5 Cr", cdnew.Rows(0).Item("Turnover"))


                    Dim cmd As SqlCommand = New SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,formtype) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@rate,@gsd_no,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@IGSTper,@IGSTamt,@formtype)", con.dupcon)
                    If cpnew.Rows(0).Item(31) = True Then
                        cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                    Else
                        cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                    End If
                    cmd.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = cdnew.Rows(0).Item(0)
                    cmd.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = cdnew.Rows(0).Item(7)
                    cmd.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = cdnew.Rows(0).Item(8) & "| State-" & state & "| State Code-" & stcode
                    Dim strEmail As String = ""
                    If Not IsDBNull(cdnew.Rows(0).Item(4)) AndAlso cdnew.Rows(0).Item(4) <> "" AndAlso cdnew.Rows(0).Item(4) <> Nothing Then
                        strEmail = ", Email:" & cdnew.Rows(0).Item(4).ToString.ToLower
                    End If
                    Dim str12 As String
                    Dim str15 As String
                    str12 = cdnew.Rows(0).Item(1)
                    str15 = str12.Replace(vbCr, ",").Replace(vbLf, ",")
                    cmd.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = str15 & vbNewLine & " Ph:" & cdnew.Rows(0).Item(2) & ", Mob:" & cdnew.Rows(0).Item(3) & strEmail
                    cmd.Parameters.Add("@freight", SqlDbType.Money).Value = Val(txtfright.Text.Trim)
                    cmd.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = cdnew.Rows(0).Item(2)
                    cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = cdnew.Rows(0).Item(3)
                    cmd.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = cdnew.Rows(0).Item(4)
                    cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = cmbstate.Text.Trim
                    cmd.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = cdnew.Rows(0).Item(5)
                    cmd.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgviewitem.Rows(it).Cells(1).Value
                    cmd.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
                    cmd.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
                    cmd.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtgst.Text.Trim.ToUpper
                    cmd.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
                    ' As in the path above, the company column carries "Intra State" or "Inter
                    ' State", not the item's company.
                    cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = strstate

                    ' rate1 is the "S_PRICE" price from fetchpprice for the row's company, item,
                    ' colbcode, subcategory and item code, and crate is the row's coldis value.
                    crate = Val(dgviewitem.Rows(it).Cells("coldis").Value)
                    rate1 = fetchpprice(dgviewitem.Rows(it).Cells("colcompany").Value, dgviewitem.Rows(it).Cells("colItem").Value, dgviewitem.Rows(it).Cells("colbcode").Value, dgviewitem.Rows(it).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(it).Cells("colitemcode").Value)
                    netrate = rate1 - crate
                    ' total4 is colQuantity times colPcs, so an empty colPcs makes it 0.
                    Dim total4 As Double = Val(dgviewitem.Rows(it).Cells("colQuantity").Value) * Val(dgviewitem.Rows(it).Cells("colPcs").Value)
                    ' "IN" treats the stored price as tax-inclusive. Take rate1 118, colTaxP 18,
                    ' total4 2, colCGST and colSGST 9: fright is 1.18, srate 100, taxsum 200, and
                    ' sgstsum and cgstsum 18 each, rounded to 3 places. sgstsum uses the colCGST
                    ' percent and cgstsum the colSGST percent. With total4 at 0, srate comes out
                    ' NaN.
                    If dgviewitem.Rows(it).Cells("coltax_type").Value.ToString.ToUpper.Trim = "IN" Then

                        fright = (100 + Val(dgviewitem.Rows(it).Cells("colTaxP").Value)) / 100
                        srate = rate1 / fright / total4 * total4
                        rowtax = Math.Round(Val(rate1) * total4 / fright * Val(dgviewitem.Rows(it).Cells("colTaxP").Value) / 100, 3)

                        sgstsum = Math.Round(Val(rate1) * total4 / fright * Val(dgviewitem.Rows(it).Cells("colCGST").Value) / 100, 3)
                        cgstsum = Math.Round(Val(rate1) * total4 / fright * Val(dgviewitem.Rows(it).Cells("colSGST").Value) / 100, 3)
                        taxsumnew = rate1 * total4
                        taxsum = Val(rate1) * total4 / fright
                    Else
                        srate = fetchpprice(dgviewitem.Rows(it).Cells("colcompany").Value, dgviewitem.Rows(it).Cells("colItem").Value, dgviewitem.Rows(it).Cells("colbcode").Value, dgviewitem.Rows(it).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(it).Cells("colitemcode").Value)
                        Dim purchaserate As Double = srate - crate
                        sgstsum = purchaserate * total4 * (dgviewitem.Rows(it).Cells("colsgst").Value / 100)
                        cgstsum = purchaserate * total4 * (dgviewitem.Rows(it).Cells("colcgst").Value / 100)
                        taxsumnew = purchaserate * Val(total4) + (srate * Val(total4) * (Val(dgviewitem.Rows(it).Cells("colTaxP").Value) / 100))
                        taxsum = Val(srate) * total4

                    End If
                    cmddel.Parameters.Add("@rate", SqlDbType.Money, 8).Value = srate
                    taxper = 0
                    sumtax = 0
                    Dim fright1 As Double = 0
                    Dim fright2 As Double = 0
                    Dim cgsttot As Double = 0
                    Dim sgsttot As Double = 0
                    Dim j As Integer
                    ' This inner pass recomputes bill-wide figures for every outer row: sumtax is
                    ' the gross including tax, and cgsttot and sgsttot are the tax parts. An "IN"
                    ' row adds price times quantity as is (118 * 2 = 236); other rows add price
                    ' times quantity plus tax (200 + 36 = 236). coldis is not subtracted here.
                    For j = 0 To dgviewitem.Rows.Count - 2
                        fright1 = 0
                        fright2 = 0
                        taxper = 0
                        Dim total5 As Double = Val(dgviewitem.Rows(j).Cells("colQuantity").Value) * Val(dgviewitem.Rows(j).Cells("colPcs").Value)
                        If dgviewitem.Rows(j).Cells("coltax_type").Value.ToString.ToUpper.Trim = "IN" Then
                            pfright = (100 + Val(dgviewitem.Rows(j).Cells("colTaxP").Value)) / 100
                            pnum = fetchpprice(dgviewitem.Rows(j).Cells("colcompany").Value, dgviewitem.Rows(j).Cells("colItem").Value, dgviewitem.Rows(j).Cells("colbcode").Value, dgviewitem.Rows(j).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(j).Cells("colitemcode").Value)
                            mulprofit = pnum / pfright / total4 * total4
                            taxper = Val(pnum) * total5 / pfright * Val(dgviewitem.Rows(j).Cells("colTaxP").Value) / 100
                            fright1 = Val(pnum) * total5 / pfright * Val(dgviewitem.Rows(j).Cells("colCGST").Value) / 100
                            fright2 = Val(pnum) * total5 / pfright * Val(dgviewitem.Rows(j).Cells("colSGST").Value) / 100
                            sumtax = sumtax + pnum * Val(total5)
                            cgsttot = cgsttot + fright1
                            sgsttot = sgsttot + fright2
                        Else
                            mulprofit = fetchpprice(dgviewitem.Rows(j).Cells("colcompany").Value, dgviewitem.Rows(j).Cells("colItem").Value, dgviewitem.Rows(j).Cells("colbcode").Value, dgviewitem.Rows(j).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(j).Cells("colitemcode").Value)
                            sumtax = sumtax + mulprofit * Val(total5) + (mulprofit * Val(total5) * (Val(dgviewitem.Rows(j).Cells("colTaxP").Value) / 100))
                            cgsttot = cgsttot + mulprofit * Val(total5) * (Val(dgviewitem.Rows(j).Cells("colcgst").Value) / 100)
                            sgsttot = sgsttot + mulprofit * Val(total5) * (Val(dgviewitem.Rows(j).Cells("colsgst").Value) / 100)
                        End If
                    Next

                    ' Inter-state rows send cell 7 as the IGST percent and the two computed parts
                    ' together as its amount, e.g. 18 + 18 = 36.
                    If strstate = "Inter State" Then

                        cmd.Parameters.Add("@CGSTper", SqlDbType.Float).Value = 0
                        cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = 0
                        cmd.Parameters.Add("@SGSTper", SqlDbType.Float).Value = 0
                        cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = 0
                        cmd.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = dgviewitem.Rows(it).Cells(7).Value
                        cmd.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = cgstsum + sgstsum

                    Else


                        cmd.Parameters.Add("@CGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(it).Cells("colCGST").Value)
                        cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = cgstsum
                        cmd.Parameters.Add("@SGSTper", SqlDbType.Float).Value = Val(dgviewitem.Rows(it).Cells("colSGST").Value)
                        cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = sgstsum
                        cmd.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = 0
                        cmd.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = 0


                    End If
                    ' nettotal adds freight and round-off and subtracts the discount box, e.g. 236
                    ' + 10 + 0.5 - 6 = 240.5. The subtotal is that figure minus cgsttot and
                    ' sgsttot, so every row carries the same bill totals.
                    nettotal = sumtax + Val(txtfright.Text.Trim) + Val(txtroundoff.Text.Trim) - Val(txtdis.Text.Trim)
                    cmddel.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = Val(sgsttot)
                    cmddel.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = Val(cgsttot)

                    cmddel.Parameters.Add("@taxamt", SqlDbType.Money, 8).Value = Val(sgsttot) + Val(cgsttot)
                    cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(it).Cells(4).Value
                    ' total is the row's taxable amount and total1 adds the two computed tax
                    ' parts, e.g. 200 + 18 + 18 = 236 in the inclusive example.
                    cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = taxsum
                    cmd.Parameters.Add("@total1", SqlDbType.Money, 100).Value = taxsum + sgstsum + cgstsum
                    cmd.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtTotaltax.Text.Trim
                    cmd.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = DecNo

                    cmd.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = nettotal - (Val(sgsttot) + Val(cgsttot))
                    cmd.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = nettotal

                    cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                    cmd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = srate
                    cmd.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = nettotal
                    ' taxable still comes from the form boxes, not from the recomputed totals.
                    cmd.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)
                    Dim mob As String = ""
                    Dim strFormType As String = ""
                    If txtphone.Text <> "" And txtphone.Text <> Nothing Then
                        If IsNumeric(txtphone.Text.Trim) = True Then
                            mob = ",Ph-" & txtphone.Text
                            strFormType = ""
                        Else
                            mob = ""
                            strFormType = txtphone.Text.Trim.ToUpper
                        End If

                    End If
                    cmd.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = strFormType
                    cmd.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtaddress.Text.Trim & vbNewLine & cmbstate.Text & ",Code-" & txtst_code.Text & mob
                    cmd.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = dgviewitem.Rows(it).Cells("colmrp").Value
                    If IsDBNull(dgviewitem.Rows(it).Cells("colQty").Value) Then
                        cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(it).Cells(4).Value)
                    Else
                        cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(it).Cells("colQty").Value)
                    End If
                    cmd.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(it).Cells("colPcs").Value)
                    Dim strhsn As String
                    strhsn = fetchhsn(dgviewitem.Rows(it).Cells("colcompany").Value, dgviewitem.Rows(it).Cells("colItem").Value, dgviewitem.Rows(it).Cells("colsubcategory").Value, dgviewitem.Rows(it).Cells("colbcode").Value, dgviewitem.Rows(it).Cells("colitemcode").Value)


                    If SoftType = "BATTERY" Or SoftType = "COMPUTER" Then
                        If strhsn <> "" Then
                            If striscess = "Less than INR 1.5 Cr" Then
                                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(it).Cells(3).Value & " " & dgviewitem.Rows(it).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(it).Cells("colBatterySlNo").Value & " , HSN-" & strhsn
                                cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                            Else

                                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(it).Cells(3).Value & " " & dgviewitem.Rows(it).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(it).Cells("colBatterySlNo").Value & ""
                                cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = strhsn

                            End If
                        Else
                            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(it).Cells(3).Value & " " & dgviewitem.Rows(it).Cells("colsubcategory").Value & " - " & dgviewitem.Rows(it).Cells("colBatterySlNo").Value
                            cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""

                        End If


                    Else
                        If strhsn <> "" Then
                            If striscess = "Less than INR 1.5 Cr" Then
                                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(it).Cells(3).Value & " " & dgviewitem.Rows(it).Cells("colsubcategory").Value & " , HSN-" & strhsn
                                cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                            Else
                                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(it).Cells(3).Value & " " & dgviewitem.Rows(it).Cells("colsubcategory").Value & " "
                                cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = strhsn
                            End If
                        Else
                            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(it).Cells(3).Value & " " & dgviewitem.Rows(it).Cells("colsubcategory").Value & " "
                            cmd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""

                        End If


                    End If
                    If SoftType <> "COMPUTER" Then
                        cmd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(it).Cells("coldis").Value)
                    Else
                        cmd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(txtfright.Text)

                    End If
                    cmd.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)


                    cmd.Parameters.Add("@DecNo", SqlDbType.Int).Value = DecNo
                    cmd.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                    ' The BillType argument is stored here, but the calcTax update overwrites it
                    ' on every row afterwards.
                    cmd.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = BillType
                    ' cpnew column 30 True forces "CASH/CREDIT"; otherwise the same cash-plus-paid
                    ' test as the other path applies.
                    If cpnew.Rows(0).Item(30) = True Then
                        cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "CASH/CREDIT"
                    Else
                        cmd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) + Val(txtPAmt.Text) = Val(txtGrandTotal.Text), "CASH", "CREDIT")
                    End If

                    If cpnew.Rows(0).Item(32) = True Then
                        cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " + com.fetch_company()
                    Else
                        cmd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For,"
                    End If
                    If cpnew.Rows(0).Item(33) = True Then
                        cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                    Else
                        cmd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                    End If
                    cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txtOrderNo.Text.Trim
                    ' rate still uses grid cells 6 and 7, not the recomputed srate.
                    cmd.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val((dgviewitem.Rows(it).Cells(6).Value * Val(dgviewitem.Rows(it).Cells(7).Value)) / 100 + Val(dgviewitem.Rows(it).Cells(6).Value))
                    cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(it).Cells(7).Value
                    ' tax_amt carries the recomputed tax, so the calcTax grouping sums these
                    ' values rather than grid cell 9.
                    cmd.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = sgstsum + cgstsum

                    ' The reverse-charge text still reads the grid's tax cells (colcgstamt,
                    ' colsgstamt, cell 9), not the recomputed sums.
                    If cmbadv.Text = "REVERSE CHARGE" Then
                        cgstsumrc = cgstsumrc + Val(dgviewitem.Rows(it).Cells("colcgstamt").Value)
                        sgstsumrc = sgstsumrc + Val(dgviewitem.Rows(it).Cells("colsgstamt").Value)
                        igstsumrc = igstsumrc + dgviewitem.Rows(it).Cells(9).Value
                        If strstate = "Intra State" Then

                            rcstring = "     CGST|SGST -     Rs.  " & Val(cgstsumrc) & "        |       Rs.  " & Val(sgstsumrc)

                        Else

                            rcstring = "     IGST -     Rs.  " & igstsumrc

                        End If
                        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = " Amount of Tax Subject to Reverse Charges :" + rcstring
                    Else
                        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = ""
                    End If


                    If con.dupcon.State = ConnectionState.Closed Then
                        con.dupcon.Open()
                    End If
                    cmd.ExecuteNonQuery()
                    con.dupcon.Close()

                Next
                btnPrintNew.Enabled = True
                BtnPrint1.Enabled = False
                btnReprint.Enabled = True
            Else
                ' L11 lies above this block. After staging the grid values it jumps to calcTax, so
                ' control does not come back here.
                GoTo L11
            End If
' Reached from both paths once All_Bill_Master holds every row of this bill.
calcTax:
            ' Groups the staged rows by tax percent, summing tax_amt and total. Two rows at 18
            ' with totals 100 and 200 and tax 18 and 36 give one row of 18, 54 and 300.
            Dim dacalculatetax As New SqlDataAdapter("SELECT        Tax, SUM(tax_amt) AS taxamt,sum(total) as tot FROM            ALL_BILL_MASTER GROUP BY tax", con.dupcon)
            Dim dtcalculatetax As New DataTable
            dacalculatetax.Fill(dtcalculatetax)
            For i = 0 To dtcalculatetax.Rows.Count - 1
                ' Each rate appends the total rounded to 2, the percent, and the tax rounded to 2,
                ' followed by a comma. Intra-state splits the percent in two for CGST and SGST;
                ' inter-state shows it whole as IGST. The example gives 300, 9, 9, 54 intra-state,
                ' and 300, 18, 54 inter-state.
                If cmbstate.Text.Trim.ToUpper = state Then
                    strBillType = strBillType & Math.Round(dtcalculatetax.Rows(i).Item("tot"), 2) & "                  " & Val(dtcalculatetax.Rows(i).Item("tax") / 2) & "               " & Val(dtcalculatetax.Rows(i).Item("tax") / 2) & "           " & Val(Math.Round(dtcalculatetax.Rows(i).Item("taxamt"), 2)) & ","

                Else
                    strBillType = strBillType & Math.Round(dtcalculatetax.Rows(i).Item("tot"), 2) & "                         " & Val(dtcalculatetax.Rows(i).Item("tax")) & "             " & Val(Math.Round(dtcalculatetax.Rows(i).Item("taxamt"), 2)) & ","

                End If
            Next
            ' With no WHERE clause, every staged row gets the same header-plus-summary string,
            ' replacing what each insert wrote.
            Dim cmdnew As New SqlCommand("update all_bill_master set BillTypeInPrint= @tt", con.dupcon)
            cmdnew.Parameters.Add("@tt", SqlDbType.VarChar, 500).Value = strBillType
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            ' it, no longer needed as a loop counter, receives the number of updated rows.
            it = cmdnew.ExecuteNonQuery()
            con.dupcon.Close()

            ' When cpnew column 0 is "Direct", report8print_withsize8GST runs with "sale" and
            ' today's date. Any other value passes SoftType and "partno" to Print8Form and shows
            ' it.
            If cpnew.Rows(0).Item(0) = "Direct" Then

                report8print_withsize8GST("sale", "", Today)

            Else

                Print8Form.SoftType = SoftType
                Print8Form.partno_print = "partno"
                Print8Form.Show()

            End If
        Else
            ' With cb1 unchecked, the bill is staged in duplicatebillmaster instead and printed
            ' through duplicateprint.
            Dim sumtax As Double = 0
            Dim oldbalance As Double = op.fetcholdbalance(txtTo.Text.Trim)
            Dim i As Integer
            For i = 0 To dgviewitem.Rows.Count - 2
                sumtax += dgviewitem.Rows(i).Cells(7).Value
            Next
            Dim total_netbalance As Double = oldbalance + sumtax
            Dim totalbalance As Double = total_netbalance - Val(txtPAmt.Text.Trim)
            Dim itemtotalbalance As Double = Val(txtSubTotal.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text) - Val(txtPAmt.Text)
            ' Inside this block com names this SqlCommand and hides the com member whose
            ' fetch_company is called elsewhere in the method.
            Dim com As New SqlCommand("truncate table duplicatebillmaster", con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            com.ExecuteNonQuery()
            con.dupcon.Close()
            ' One row is inserted per grid item, with the bill-wide values repeated on each.
            For i = 0 To dgviewitem.Rows.Count - 2

                Dim cmd As New SqlCommand("INSERT INTO duplicatebillmaster(billno,name,company,item,qty,rate,total,subtotal,taxamt,granttotal,dis,oldbalance,netbalance,paidamt,totalbalance,nos,pcs,subcategory,num2words)values(@billno,@name,@company,@item,@qty,@rate,@total,@subtotal,@taxamt,@granttotal,@dis,@oldbalance,@netbalance,@paidamt,@totalbalance,@nos,@pcs,@subcategory,@num2words)", con.dupcon)

                If cpnew.Rows(0).Item(31) = True Then
                    cmd.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
                Else
                    cmd.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                End If

                cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(2).Value
                cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value
                cmd.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = txtTo.Text.Trim
                cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                cmd.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(6).Value)
                ' total takes grid cell 10, the same cell sent as total1 to All_Bill_Master, and
                ' rate takes cell 6.
                cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(10).Value)
                cmd.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim)
                cmd.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = Val(txtTotaltax.Text.Trim)
                cmd.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                cmd.Parameters.Add("@oldbalance", SqlDbType.Money, 100).Value = Val(txtoldbalance.Text.Trim)
                ' netbalance is the grand total plus the old balance box, e.g. 1000 + 250 = 1250.
                ' totalbalance is subtotal plus tax minus discount and paid, e.g. 1000 + 180 - 20
                ' - 500 = 660, and leaves out the old balance.
                cmd.Parameters.Add("@netbalance", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text.Trim)
                cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = Val(txtPAmt.Text)
                cmd.Parameters.Add("@totalbalance", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) + Val(txtTotaltax.Text.Trim) - Val(txtdis.Text) - Val(txtPAmt.Text)
                cmd.Parameters.Add("@dis", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                    cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                Else
                    cmd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                End If
                ' pcs passes the colPcs cell without Val, unlike the other numeric fields, so it
                ' must already hold a value convertible to Int.
                cmd.Parameters.Add("@pcs", SqlDbType.Int, 100).Value = dgviewitem.Rows(i).Cells("colPcs").Value
                ' subcategory is the item followed by the subcategory in brackets, e.g.
                ' "Cell(12V)".
                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"
                cmd.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = Num.ConvertNumberToWords(Val(txtGrandTotal.Text))
                If con.dupcon.State = ConnectionState.Closed Then
                    con.dupcon.Open()
                End If
                Dim l1 As Integer = cmd.ExecuteNonQuery()
                con.dupcon.Close()
            Next
            ' duplicateprint runs only after every row has been inserted and the connection
            ' closed.
            duplicateprint()

        End If
        ' Both branches end here; only the cb1 path also enables btnReprint.
        btnPrintNew.Enabled = True
        BtnPrint1.Enabled = False
        dgviewitem.AllowUserToAddRows = False
    End Sub

End Class
