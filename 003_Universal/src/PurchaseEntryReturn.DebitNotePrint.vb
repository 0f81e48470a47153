' Prints a purchase-return debit note by copying the current grid and form fields into the
' All_Bill_Master table, one row per grid line, and then handing off to a report form. The print
' button empties the table and reads company details and billing settings once. For each line it
' builds an INSERT from company data, supplier fields, line values, HSN text and running tax
' summaries, and it chooses CGST/SGST or IGST columns by comparing the selected state with the
' company's state. A billing-settings flag then decides whether printing goes straight to the
' sales-entry report routine or through the print form, which receives bill number, date and note
' type in its fields before it is shown.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Data
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports DevComponents.DotNetBar.SuperGrid
Partial Public Class PurchaseEntryReturn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the print button. Each grid line becomes one All_Bill_Master row, and every row also
    ''' repeats the header, footer and tax-summary values. The report therefore reads the whole note
    ''' from this one table.
    ''' </summary>
    Private Sub btn8ePrint_Click(sender As System.Object, e As System.EventArgs) Handles btn8ePrint.Click
        Dim cmdlist As SqlCommand
        Dim j As Integer
        Dim dtname As New DataTable
        Dim dtt As New DataTable
        Dim cgstno As String
        ' The tax5..tax28 and taxele5..taxele28 accumulators start at zero and keep growing across
        ' loop iterations. Each row inserted gets the summary so far, so only the last row holds
        ' the totals for the full note.
        Dim Di, tax5, tax12, tax18, tax28 As Double
        Dim taxele5, taxele12, taxele18, taxele28 As Double
        ' Company details come from one fetch, and later code reads them only by position from row
        ' 0. Item 1 is used as the address, items 2 to 4 as phone, mobile and email, and item 8 as
        ' the turnover label.
        dtname = com.fetchcompanydetails()
        dtt = op.selecttype(com.fetch_company)
        ' Reading Rows(0) requires the settings query to return at least one row. The billing_mode
        ' value, such as "COMPOUND", later sets both the caption and the batchcode column.
        Dim type As String = dtt.Rows(0).Item("billing_mode")
        Dim cgstper, ele As Double
        ' A count of 1 means the grid holds only its last row, which the loop below never writes.
        ' The user is sent back to the invoice number field and nothing is printed.
        If dgv.Rows.Count - 1 = 0 Then
            MsgBox("Try again")
            Me.txtInvoiceNo.Focus()
        Else
            cgstno = ""
            ' Clears the scratch print table before any rows are written, so the report shows only
            ' this note's lines and nothing from an earlier print.
            cmdlist = New SqlClient.SqlCommand("truncate table All_Bill_Master", con.dupcon)
            cmdlist.ExecuteNonQuery()
            ' Stops one short of the row count, which leaves out the grid's last row.
            For j = 0 To Me.dgv.Rows.Count - 2
                Dim strr As String
                ' Intra-state is chosen only when the upper-cased, trimmed state text exactly
                ' matches the stored company state. Any other value, including a blank one, is
                ' treated as inter-state and goes to IGST.
                If Me.cmbstate.Text.Trim.ToUpper = Me.state Then
                    strr = "Intra State"
                Else
                    strr = "Inter State"
                End If
                ' sgstper is set only on the intra-state path, and it is read only on that path,
                ' in the SGST summary strings.
                Dim IGST_CGST_SGST, sgstper As String
                If strr = "Inter State" Then
                    IGST_CGST_SGST = "IGST"
                Else
                    IGST_CGST_SGST = "CGST"
                    sgstper = "SGST"
                End If
                ' A DBNull turnover label falls back to "Less than INR 1.5 Cr". The HSN branches
                ' below compare against exactly that text, so any other label moves the HSN into
                ' Item_Name instead of the description.
                Dim half As String = IIf(IsDBNull(dtname.Rows(0).Item(8)), "Less than INR 1.5 Cr", dtname.Rows(0).Item(8))
                Dim cmdd As New SqlClient.SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,formtype,cgstprint,sgstprint,cgsttot,sgsttot,GrantTotal1) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@batchcode,@subcategory,@roundoff,@decno,@num2words,@BillTypeInPrint,@CashCredit,@forcom,@roundto_one,@remarks,@rate,@gsd_no,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@IGSTper,@IGSTamt,@formtype,@cgstprint,@sgstprint,@cgsttot,@sgsttot,@GrantTotal1)", con.dupcon)
                Dim billno As String
                ' A bill number typed in the search box wins. When the box is blank, the
                ' debit-note number label is used instead.
                If cmbSearch.Text.Trim = "" Then
                    billno = lblDbNo.Text.Trim
                Else
                    billno = cmbSearch.Text.Trim
                End If
                cmdd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = billno
                cmdd.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dtname.Rows(0)(0)
                cmdd.Parameters.Add("@Caption", SqlDbType.VarChar, 900).Value = dtname.Rows(0).Item(7)
                ' Joins the company's item 8 with the form's state and state-code fields into one
                ' pipe-separated header line.
                cmdd.Parameters.Add("@gsd_no", SqlDbType.VarChar, 250).Value = dtname.Rows(0).Item(8) & "| State-" & state & "| State Code-" & stcode
                Dim t1 As String = ""
                ' The email suffix is added only when the company has an email, and it is
                ' lower-cased. With no email the contact line ends after the mobile number.
                If dtname.Rows(0)(4).ToString <> "" Then
                    t1 = ", Email:" & dtname.Rows(0)(4).ToString.ToLower
                End If
                Dim address As String = dtname.Rows(0).Item(1)
                ' Carriage returns and line feeds in the stored address become commas, so the
                ' address prints on one line. The phone details then follow on a line of their
                ' own.
                Dim str As String = address.Replace(vbCr, ",").Replace(vbLf, ",")
                cmdd.Parameters.Add("@address1", SqlDbType.VarChar, 5000).Value = str & vbCrLf & " Ph:" & dtname.Rows(0).Item(2) & ", Mob:" & dtname.Rows(0).Item(3) & t1
                cmdd.Parameters.Add("@freight", SqlDbType.Money).Value = txtfright.Text.Trim
                cmdd.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dtname.Rows(0).Item(2)
                cmdd.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dtname.Rows(0).Item(3)
                cmdd.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dtname.Rows(0).Item(4)
                cmdd.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dtname.Rows(0).Item(5)
                ' The columns are read both by index (1, 3, 4, 6, 7, 9) and by name, so reordering
                ' the grid columns changes which values land in these parameters.
                cmdd.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = Me.dgv.Rows(j).Cells(1).Value
                cmdd.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtDistributer.Text.Trim
                cmdd.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txttin.Text.Trim
                cmdd.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtgst.Text.Trim.ToUpper
                cmdd.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = DTDnNo.Value.ToShortDateString
                cmdd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = strr
                cmdd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = Me.dgv.Rows(j).Cells(4).Value
                cmdd.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtroundoff.Text
                cmdd.Parameters.Add("@cess_amount", SqlDbType.Int, 100).Value = decNo
                cmdd.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = txtnetvalue.Text.Trim
                cmdd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = txtdis.Text.Trim
                cmdd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = Me.dgv.Rows(j).Cells(6).Value
                cmdd.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Math.Round(Val(txtTAmt.Text.Trim), 0)
                ' Taxable value is the net value less the tax total, both read from the text boxes
                ' with Val. For example, net 1180 and tax 180 give 1000.
                cmdd.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtnetvalue.Text.Trim) - Val(txttax.Text.Trim)
                Dim ART_State_BNo As String = ""
                Dim BillTypeInPrint As String = ""
                ' The customer address block is the place, then a new line, then state and code.
                ' ART_State_BNo is always empty here, so nothing follows the code.
                cmdd.Parameters.Add("@address", SqlDbType.VarChar, 5000).Value = txtPlace.Text.Trim & vbCrLf & cmbstate.Text & ",Code-" & txtst_code.Text & ART_State_BNo
                cmdd.Parameters.Add("@mrp", SqlDbType.Money, 200).Value = Me.dgv.Rows(j).Cells("colmrp").Value
                ' Only a DBNull in colQuantity falls back to the quantity in column 4. Any other
                ' value, even an empty one, goes through Val, where text that is not a number
                ' becomes 0.
                If IsDBNull(Me.dgv.Rows(j).Cells("colQuantity").Value) Then
                    cmdd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(Me.dgv.Rows(j).Cells(4).Value)
                Else
                    cmdd.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(Me.dgv.Rows(j).Cells("colQuantity").Value)
                End If
                cmdd.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = Val(Me.dgv.Rows(j).Cells("colPcs").Value)
                Dim itemname As String
                ' Looks up the HSN code for this line from its company, item, subcategory, barcode
                ' and item code. An empty result means no HSN is printed for the line.
                itemname = fetchhsn(Me.dgv.Rows(j).Cells("colcompany").Value, Me.dgv.Rows(j).Cells("colItem").Value, Me.dgv.Rows(j).Cells("colsubcategory").Value, Me.dgv.Rows(j).Cells("colbcode").Value, Me.dgv.Rows(j).Cells("colitemcode").Value)
                'HSN NO Show in Report
                If SoftType = "BATTERY" Or SoftType = "COMPUTER" Then
                    If itemname <> "" Then
                        If half = "Less than INR 1.5 Cr" Then
                            cmdd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = Me.dgv.Rows(j).Cells(3).Value & " " & Me.dgv.Rows(j).Cells("colsubcategory").Value & " - " & Me.dgv.Rows(j).Cells("colBatterySlNo").Value & " , HSN-" & itemname
                            cmdd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                        Else
                            cmdd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = Me.dgv.Rows(j).Cells(3).Value & " " & Me.dgv.Rows(j).Cells("colsubcategory").Value
                            cmdd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = itemname
                        End If
                    Else
                        cmdd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = Me.dgv.Rows(j).Cells(3).Value & " " & Me.dgv.Rows(j).Cells("colsubcategory").Value
                        cmdd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                    End If
                Else
                    If itemname <> "" Then
                        If half = "Less than INR 1.5 Cr" Then
                            cmdd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = Me.dgv.Rows(j).Cells(3).Value & " " & Me.dgv.Rows(j).Cells("colsubcategory").Value & " , HSN-" & itemname
                            cmdd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                        Else
                            cmdd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = Me.dgv.Rows(j).Cells(3).Value & " " & Me.dgv.Rows(j).Cells("colsubcategory").Value & " "
                            cmdd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = itemname
                        End If
                    Else
                        cmdd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = Me.dgv.Rows(j).Cells(3).Value & " " & Me.dgv.Rows(j).Cells("colsubcategory").Value & " "
                        cmdd.Parameters.Add("@Item_Name", SqlDbType.VarChar, 500).Value = ""
                    End If
                End If
                'End HSN NO Show in Report
                If SoftType <> "COMPUTER" Then
                    cmdd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(Me.dgv.Rows(j).Cells("coldisamt").Value)
                Else
                    cmdd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = txtfright.Text
                End If
                cmdd.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(Me.txtroundoff.Text)
                cmdd.Parameters.Add("@DecNo", SqlDbType.Int).Value = decNo
                ' The unit lookup is stored in the num2words column. For COMPOUND billing the same
                ' value is also written to batchcode further down.
                cmdd.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = fetchunit(Me.dgv.Rows(j).Cells("colcompany").Value, Me.dgv.Rows(j).Cells("colItem").Value, Me.dgv.Rows(j).Cells("colsubcategory").Value, Me.dgv.Rows(j).Cells("colitemcode").Value)
                ' Sets the note heading. COMPOUND billing gives "DEBIT NOTE-BILL OF SUPPLY", and
                ' every other mode gives plain "DEBIT NOTE".
                If type = "COMPOUND" Then
                    cmdd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "DEBIT NOTE-" + "BILL OF SUPPLY"
                Else
                    cmdd.Parameters.Add("@CashCredit", SqlDbType.VarChar, 500).Value = "DEBIT NOTE"
                End If
                ' Settings item 32 controls whether the signature line names the company. When it
                ' is off, only "For," is printed.
                If dtt.Rows(0).Item(32) = True Then
                    cmdd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For, " & com.fetch_company()
                Else
                    cmdd.Parameters.Add("@forCom", SqlDbType.VarChar, 500).Value = "For," & ""
                End If
                cmdd.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = BillTypeInPrint

                ' Settings item 33 is passed to the report as the text YES or NO, not as a
                ' boolean.
                If dtt.Rows(0).Item(33) = True Then
                    cmdd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "YES"
                Else
                    cmdd.Parameters.Add("@roundto_one", SqlDbType.VarChar, 500).Value = "NO"
                End If

                ' Tax-inclusive rate is the unit price plus the tax percentage of that price. For
                ' example, price 100 with tax 18 gives 100*18/100 + 100 = 118.
                cmdd.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Val(Me.dgv.Rows(j).Cells(6).Value * Val(Me.dgv.Rows(j).Cells(7).Value) / 100 + Val(Me.dgv.Rows(j).Cells(6).Value))
                Dim taxAmt As Double
                Dim di2 As Double
                ' With after_tax on, the total column is shown net of the line discount. For
                ' example, coltotal 1000, discount 50 and tax 171 give total 950 and Total1 1121.
                ' In both branches GrantTotal1 keeps the undiscounted coltotal.
                If dtt.Rows(0).Item("after_tax") = True Then
                    cmdd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = Val(Me.dgv.Rows(j).Cells(7).Value)
                    taxAmt = (Val(Di) - Val(Me.dgv.Rows(j).Cells("coldisamt").Value)) * Val(Me.dgv.Rows(j).Cells(7).Value / 100)
                    cmdd.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = Me.dgv.Rows(j).Cells("coltaxamt").Value
                    cmdd.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(Me.dgv.Rows(j).Cells("coltotal").Value) - Val(Me.dgv.Rows(j).Cells("coldisamt").Value)
                    cmdd.Parameters.Add("@Total1", SqlDbType.Money, 100).Value = Val(Me.dgv.Rows(j).Cells("coltotal").Value) - Val(Me.dgv.Rows(j).Cells("coldisamt").Value) + Val(Me.dgv.Rows(j).Cells("colTaxAmt").Value)
                    cmdd.Parameters.Add("@GrantTotal1", SqlDbType.Money, 100).Value = Val(Me.dgv.Rows(j).Cells("coltotal").Value)
                Else
                    cmdd.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(Me.dgv.Rows(j).Cells("coltotal").Value)
                    cmdd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = Me.dgv.Rows(j).Cells("coltax").Value
                    cmdd.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = Me.dgv.Rows(j).Cells("coltaxamt").Value
                    cmdd.Parameters.Add("@Total1", SqlDbType.Money, 100).Value = Val(Me.dgv.Rows(j).Cells("coltotal").Value) - Val(Me.dgv.Rows(j).Cells("coldisamt").Value) + Val(Me.dgv.Rows(j).Cells("colTaxAmt").Value)
                    cmdd.Parameters.Add("@GrantTotal1", SqlDbType.Money, 100).Value = Val(Me.dgv.Rows(j).Cells("coltotal").Value)
                End If


                ' Inter-state lines put the grid's SGST percentage and amount into the IGST
                ' columns and zero out CGST and SGST. Intra-state lines do the opposite and zero
                ' out IGST.
                If strr = "Inter State" Then
                    cmdd.Parameters.Add("@CGSTper", SqlDbType.Float).Value = 0
                    cmdd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = 0
                    cmdd.Parameters.Add("@SGSTper", SqlDbType.Float).Value = 0
                    cmdd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = 0
                    cmdd.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = Me.dgv.Rows(j).Cells("colSGST").Value
                    cmdd.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = Me.dgv.Rows(j).Cells("colsgstamt").Value
                Else
                    cmdd.Parameters.Add("@CGSTper", SqlDbType.Float).Value = Val(Me.dgv.Rows(j).Cells("colCGST").Value)
                    cmdd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = Val(Me.dgv.Rows(j).Cells("colcgstamt").Value)
                    cmdd.Parameters.Add("@SGSTper", SqlDbType.Float).Value = Val(Me.dgv.Rows(j).Cells("colSGST").Value)
                    cmdd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = Val(Me.dgv.Rows(j).Cells("colsgstamt").Value)
                    cmdd.Parameters.Add("@IGSTper", SqlDbType.Float, 100).Value = 0
                    cmdd.Parameters.Add("@IGSTamt", SqlDbType.Money, 100).Value = 0
                End If
                If type = "COMPOUND" Then
                    cmdd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = fetchunit(Me.dgv.Rows(j).Cells("colcompany").Value, Me.dgv.Rows(j).Cells("colItem").Value, Me.dgv.Rows(j).Cells("colsubcategory").Value, Me.dgv.Rows(j).Cells("colitemcode").Value)
                Else
                    cmdd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = ""
                End If
                ' Only rates of exactly 5, 12, 18 or 28 feed the summaries. A line at any other
                ' rate is still inserted, but its tax appears in no summary bucket.
                Dim tax1 As Double = Me.dgv.Rows(j).Cells("colTax").Value
                If strr = "Inter State" Then
                    ' On the inter-state path, column 9 is added to the bucket for the line's full
                    ' rate. For example, two 18% lines with 36 and 54 give tax18 = 90, and the
                    ' summary reads "IGST ... 18%:90".
                    If tax1 = 5 Then
                        tax5 = tax5 + Me.dgv.Rows(j).Cells(9).Value
                    End If
                    If tax1 = 12 Then
                        tax12 = tax12 + Me.dgv.Rows(j).Cells(9).Value
                    End If
                    If tax1 = 18 Then
                        tax18 = tax18 + Me.dgv.Rows(j).Cells(9).Value
                    End If
                    If tax1 = 28 Then
                        tax28 = tax28 + Me.dgv.Rows(j).Cells(9).Value
                    End If
                    ' A bucket that is still zero prints as an empty slot, so only rates present
                    ' so far show up. The whole tax box total goes into cgsttot, and the SGST
                    ' fields are blanked.
                    cmdd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = IGST_CGST_SGST & IIf(tax5 = 0 Or tax5 = 0, "", "  5%:" & Math.Round(tax5, 2)) & "   " & IIf(tax12 = 0 Or tax12 = 0, "", " 12%:" & Math.Round(tax12, 2)) & "   " & IIf(tax18 = 0 Or tax18 = 0, "", " 18%:" & Math.Round(tax18, 2)) & "   " & IIf(tax28 = 0 Or tax28 = 0, "", " 28%:" & Math.Round(tax28, 2))
                    cmdd.Parameters.Add("@cgstprint", SqlDbType.VarChar, 500).Value = IGST_CGST_SGST & IIf(tax5 = 0 Or tax5 = 0, "", " 5% " & tax5) & IIf(tax12 = 0 Or tax12 = 0, "", " 12% " & tax12) & IIf(tax18 = 0 Or tax18 = 0, "", " 18% " & tax18) & IIf(tax28 = 0 Or tax28 = 0, "", " 28% " & tax28)
                    cmdd.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = Me.txttax.Text.Trim
                    cmdd.Parameters.Add("@sgstprint", SqlDbType.VarChar, 500).Value = ""
                    cmdd.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = 0
                    cmdd.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = ""
                Else
                    ' On the intra-state path the CGST amount goes into tax5..tax28 and the SGST
                    ' amount into taxele5..taxele28. Each summary is labelled with half the full
                    ' rate: 2.5, 6, 9 or 14.
                    Dim tax1half As Double = Me.dgv.Rows(j).Cells("colsgstamt").Value
                    Dim tax2half As Double = Me.dgv.Rows(j).Cells("colcgstamt").Value
                    If tax1 = 5 Then
                        tax5 = tax5 + tax2half
                        taxele5 = taxele5 + tax1half
                    End If
                    If tax1 = 12 Then
                        tax12 = tax12 + tax2half
                        taxele12 = taxele12 + tax1half
                    End If
                    If tax1 = 18 Then
                        tax18 = tax18 + tax2half
                        taxele18 = taxele18 + tax1half
                    End If
                    If tax1 = 28 Then
                        tax28 = tax28 + tax2half
                        taxele28 = taxele28 + tax1half
                    End If
                    ' The SGST summary is stored in BillTypeInPrint, not formtype, while tin and
                    ' cgstprint carry the CGST summary.
                    cmdd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = IGST_CGST_SGST & IIf(tax5 = 0 Or tax5 = 0, "", "  2.5%:" & Math.Round(tax5, 2)) & "   " & IIf(tax12 = 0 Or tax12 = 0, "", " 6%:" & Math.Round(tax12, 2)) & "   " & IIf(tax18 = 0 Or tax18 = 0, "", " 9%:" & Math.Round(tax18, 2)) & "   " & IIf(tax28 = 0 Or tax28 = 0, "", " 14%:" & Math.Round(tax28, 2))
                    cmdd.Parameters.Add("@BillTypeInPrint", SqlDbType.VarChar, 500).Value = sgstper & IIf(taxele5 = 0 Or taxele5 = 0, "", "  2.5%:" & Math.Round(taxele5, 2)) & "   " & IIf(taxele12 = 0 Or taxele12 = 0, "", " 6%:" & Math.Round(taxele12, 2)) & "   " & IIf(taxele18 = 0 Or taxele18 = 0, "", " 9%:" & Math.Round(taxele18, 2)) & "   " & IIf(taxele28 = 0 Or taxele28 = 0, "", " 14%:" & Math.Round(taxele28, 2))
                    cmdd.Parameters.Add("@cgstprint", SqlDbType.VarChar, 500).Value = IGST_CGST_SGST & IIf(tax5 = 0 Or tax5 = 0, "", " 2.5%:" & Math.Round(tax5, 2)) & " " & IIf(tax12 = 0 Or tax12 = 0, "", " 6%:" & Math.Round(tax12, 2)) & " " & IIf(tax18 = 0 Or tax18 = 0, "", " 9%:" & Math.Round(tax18, 2)) & " " & IIf(tax28 = 0 Or tax28 = 0, "", " 14%:" & Math.Round(tax28, 2))
                    ' The tax total is split evenly between the CGST and SGST totals. For example,
                    ' a tax box of 180 puts 90 in each.
                    cmdd.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = Val(txttax.Text.Trim / 2)
                    cmdd.Parameters.Add("@sgstprint", SqlDbType.VarChar, 500).Value = sgstper & IIf(taxele5 = 0 Or taxele5 = 0, "", " 2.5%:" & Math.Round(taxele5, 2)) & " " & IIf(taxele12 = 0 Or taxele12 = 0, "", " 6%:" & Math.Round(taxele12, 2)) & " " & IIf(taxele18 = 0 Or taxele18 = 0, "", " 9%:" & Math.Round(taxele18, 2)) & " " & IIf(taxele28 = 0 Or taxele28 = 0, "", " 14%:" & Math.Round(taxele28, 2))
                    cmdd.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = Val(txttax.Text.Trim / 2)
                End If
                cmdd.Parameters.Add("@remarks", SqlDbType.VarChar, 1000).Value = txttin.Text.Trim
                ' The connection is opened when needed and closed after every insert, so each grid
                ' line gets its own open and close cycle.
                If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
                cmdd.ExecuteNonQuery()
                con.dupcon.Close()
            Next
            ' Settings item 0 equal to "Direct" sends printing to the sales-entry report routine
            ' with the "debit" type, the purchase number and the date. Any other value goes
            ' through the print form.
            If dtt.Rows(0).Item(0) = "Direct" Then
                Form8SalesEntry.report8print_withsize8GST("debit", lblPNo.Text.Trim, dtppDate.Value.ToShortDateString)
            Else
                Print8Form.SoftType = SoftType
                ' Settings item 31 keeps the purchase number as shown. When it is off, the first
                ' character is stripped; on an empty label, Remove(0, 1) throws.
                If dtt.Rows(0).Item(31) = True Then
                    Print8Form.billno1 = lblPNo.Text.Trim
                Else
                    Print8Form.billno1 = lblPNo.Text.Trim.Remove(0, 1)
                End If
                ' The form's fields must be set before Show, because they tell it which bill to
                ' load and that it is a debit note.
                Print8Form.bildate1 = dtppDate.Text.Trim
                Print8Form.db_cr_type = "debit"
                Print8Form.Show()
            End If

        End If
    End Sub

End Class
