' Builds a printable copy of the current sales bill. It empties a staging table, then writes one
' row per filled item line of the grid, repeating the company header and bill totals on each row.
' It then looks up which PDF layout config applies. The layout key depends on the bill type
' argument, the company's plan type and billing mode, whether the customer's state differs from
' the company's, and whether a bill discount was entered. Company data comes from
' co.fetchcompanydetails and HSN codes from fetchhsn. All SQL runs on con.dupcon, which must
' already be open for ExecuteNonQuery to work. Any error stops the routine and is shown in a
' message box.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient.SqlConnection
Imports DevComponents.DotNetBar
Imports iTextSharp.text
Imports iTextSharp.text.pdf.PdfWriter
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' BillType selects the layout family. An empty string picks the layout from company settings,
    ''' "EST" picks S15, and "TPRINT" picks S13 or S14. Any other value stages the rows but looks up
    ''' no layout.
    ''' </summary>
    Private Sub PrintPDF(BillType As String) 'for print pdf

        Try
            Dim iGstPrint As String
            Dim CMD As SqlCommand
            Dim DT1 As DataTable
            Dim DT As New DataTable
            Dim dtpdf As DataTable
            Dim ISTAXINVOICE As Boolean
            Dim query As String
            ' Every header field below reads DT.Rows(0). If the company details come back with no
            ' rows, the first insert throws and the Catch reports it.
            DT = co.fetchcompanydetails

            ' The staging table holds only the bill being printed. Truncating first keeps rows
            ' from an earlier print out of this one.
            query = "truncate table pdf_billmaster"
            CMD = New SqlCommand(query, con.dupcon)
            CMD.ExecuteNonQuery()

            ' The table is flat: each row carries the full company, customer and bill-total fields
            ' plus one item's fields. A bill of five items therefore repeats its header five
            ' times.
            query = " INSERT INTO PDF_BILLMASTER " & _
" (COMPANY, ADDRESS1, ADDRESS2, ADDRESS3, STATE, STATECODE, GSTIN, PHONE, MOBILE, EMAIL," & _
" BILLNO, BILLDATE, CUST_NAME, CUST_ADDR1,  CUST_ADDR3, CUST_STATE, CUST_ADDR2, CUST_GSTIN, " & _
" CUST_STATECODE, CUST_PHN, CUST_MOB, VEHICLE_NAME, VEHICLE_NO, CUST_SHPADD, OLD_BAL, " & _
" BILL_DISCOUNT, BILL_DISCPER, BILL_AMOUNT, BILL_GROSS, BILL_TAX, BILL_SGSTPER, BILL_CGSTPER," & _
" BILL_IGSTPER, BILL_CGST, BILL_SGST, BILL_IGST, " & _
" BILL_NETAMT, BILL_CASH, BILL_BANK, BILL_PAID, BILL_CHANGE, BILL_RECEIVED, BILL_BAL," & _
" ITM_COMPANY, ITM_CATEGORY, BILL_ROUNDOFF, " & _
" ITM_ITEMNAME, ITM_SUBCATEGORY, ITM_QTY, ITM_RATE, ITM_PCS, ITM_UNIT, ITM_MRP, ITM_FREE, ITM_TAX, ITM_CGSTPER, ITM_SGSTPER, ITM_IGSTPER, " & _
" ITM_CGSTAMT, ITM_SGSTAMT, ITM_IGSTAMT, ITM_AMOUNT, ITM_DISCOUNT, ITM_DISCPER, ITM_GROSS, ITM_NETAMT, ITM_ITEMCODE, ITM_BATCHCODE, " & _
" ITM_SERIALNO, ITM_EXPIRY,ITM_HSN) " & _
" VALUES (@COMPANY,@ADDRESS1,@ADDRESS2,@ADDRESS3,@STATE,@STATECODE,@GSTIN,@PHONE,@MOBILE,@EMAIL,@BILLNO,@BILLDATE,@CUST_NAME, " & _
" @CUST_ADDR1,@CUST_ADDR3,@CUST_STATE,@CUST_ADDR2,@CUST_GSTIN,@CUST_STATECODE,@CUST_PHN,@CUST_MOB,@VEHICLE_NAME,@VEHICLE_NO, " & _
" @CUST_SHPADD,@OLD_BAL,@BILL_DISCOUNT,@BILL_DISCPER,@BILL_AMOUNT,@BILL_GROSS,@BILL_TAX,@BILL_SGSTPER,@BILL_CGSTPER,@BILL_IGSTPER,@BILL_CGST, " & _
" @BILL_SGST,@BILL_IGST,@BILL_NETAMT,@BILL_CASH,@BILL_BANK,@BILL_PAID,@BILL_CHANGE,@BILL_RECEIVED,@BILL_BAL,@ITM_COMPANY,@ITM_CATEGORY, " & _
" @BILL_ROUNDOFF,@ITM_ITEMNAME,@ITM_SUBCATEGORY,@ITM_QTY,@ITM_RATE,@ITM_PCS,@ITM_UNIT,@ITM_MRP,@ITM_FREE,@ITM_TAX,@ITM_CGSTPER, " & _
" @ITM_SGSTPER,@ITM_IGSTPER,@ITM_CGSTAMT,@ITM_SGSTAMT,@ITM_IGSTAMT,@ITM_AMOUNT,@ITM_DISCOUNT,@ITM_DISCPER,@ITM_GROSS,@ITM_NETAMT, " & _
" @ITM_ITEMCODE,@ITM_BATCHCODE,@ITM_SERIALNO,@ITM_EXPIRY,@ITM_HSN) "
            ' Grid rows whose company cell holds no value, such as a trailing blank row, are
            ' skipped and produce no staging row.
            For i As Integer = 0 To dgviewitem.Rows.Count - 1
                If dgviewitem.Rows(i).Cells("colcompany").Value <> Nothing Then
                    ' A fresh command is built for each row because every parameter is added
                    ' again. Reusing one command would add duplicate parameter names.
                    CMD = New SqlCommand(query, con.dupcon)

                    CMD.Parameters.Add("@COMPANY", SqlDbType.VarChar, 550).Value = DT.Rows(0)("COMPANY") '1 companyname
                    CMD.Parameters.Add("@ADDRESS1", SqlDbType.VarChar, 550).Value = DT.Rows(0)("address") 'line1
                    CMD.Parameters.Add("@ADDRESS2", SqlDbType.VarChar, 550).Value = "" 'line2
                    CMD.Parameters.Add("@ADDRESS3", SqlDbType.VarChar, 550).Value = "" ' line3
                    CMD.Parameters.Add("@STATE", SqlDbType.VarChar, 550).Value = DT.Rows(0)("state") ' subtitle or state name
                    CMD.Parameters.Add("@STATECODE", SqlDbType.VarChar, 550).Value = DT.Rows(0)("state_code") ' state code
                    CMD.Parameters.Add("@GSTIN", SqlDbType.VarChar, 550).Value = DT.Rows(0)("gsd_no") ' gst no
                    CMD.Parameters.Add("@PHONE", SqlDbType.VarChar, 550).Value = DT.Rows(0)("phone")
                    CMD.Parameters.Add("@mobile", SqlDbType.VarChar, 550).Value = DT.Rows(0)("mobile")
                    CMD.Parameters.Add("@EMAIL", SqlDbType.VarChar, 550).Value = DT.Rows(0)("email") ' email

                    ' The date is passed as a short date string, so the time of day is dropped
                    ' before it reaches the DateTime column.
                    CMD.Parameters.Add("@BILLDATE", SqlDbType.DateTime).Value = dtpdate.Value.ToShortDateString
                    CMD.Parameters.Add("@CUST_NAME", SqlDbType.VarChar, 550).Value = txtTo.Text 'customer name
                    CMD.Parameters.Add("@CUST_ADDR1", SqlDbType.VarChar, 550).Value = txtaddress.Text 'customer address
                    CMD.Parameters.Add("@CUST_ADDR2", SqlDbType.VarChar, 550).Value = "" 'customer address2
                    CMD.Parameters.Add("@CUST_ADDR3", SqlDbType.VarChar, 550).Value = "" 'customer address3
                    CMD.Parameters.Add("@CUST_STATE", SqlDbType.VarChar, 550).Value = cmbstate.Text 'customer  state
                    CMD.Parameters.Add("@CUST_STATECODE", SqlDbType.VarChar, 550).Value = txtst_code.Text
                    CMD.Parameters.Add("@CUST_GSTIN", SqlDbType.VarChar, 550).Value = txtgst.Text 'customer GST
                    CMD.Parameters.Add("@CUST_PHN", SqlDbType.VarChar, 550).Value = txtphone.Text 'customer contact no
                    CMD.Parameters.Add("@CUST_MOB", SqlDbType.VarChar, 550).Value = txtRemarks.Text 'remarks
                    ' The phone box is reused for a vehicle name. A numeric entry such as
                    ' 9876543210 leaves the vehicle name empty, while a non-numeric entry such as
                    ' a registration is copied.
                    CMD.Parameters.Add("@VEHICLE_NAME", SqlDbType.VarChar, 550).Value = IIf(IsNumeric(txtphone.Text), "", txtphone.Text)
                    CMD.Parameters.Add("@VEHICLE_NO", SqlDbType.VarChar, 550).Value = txtRemarks.Text 'remarks


                    CMD.Parameters.Add("@CUST_SHPADD", SqlDbType.VarChar, 550).Value = txtTin.Text
                    ' Val reads only the leading number of the text, so an empty or non-numeric
                    ' box gives 0 and "12.5x" gives 12.5.
                    CMD.Parameters.Add("@OLD_BAL", SqlDbType.Float).Value = Val(txtoldbalance.Text)
                    CMD.Parameters.Add("@BILL_DISCOUNT", SqlDbType.Float).Value = Val(txtdis.Text)
                    CMD.Parameters.Add("@BILL_DISCPER", SqlDbType.Float).Value = Val(txtDisPer.Text)

                    CMD.Parameters.Add("@BILL_AMOUNT", SqlDbType.Float).Value = Val(txtSubTotal.Text)
                    ' Gross is the subtotal less the bill discount, for example 1000 - 50 = 950.
                    CMD.Parameters.Add("@BILL_GROSS", SqlDbType.Float).Value = Val(txtSubTotal.Text) - Val(txtdis.Text)
                    CMD.Parameters.Add("@BILL_TAX", SqlDbType.Float).Value = Val(txtTotaltax.Text)
                    ' Bill-level tax rates are always stored as zero; only the bill-level tax
                    ' amounts are filled.
                    CMD.Parameters.Add("@BILL_SGSTPER", SqlDbType.Float).Value = 0
                    CMD.Parameters.Add("@BILL_CGSTPER", SqlDbType.Float).Value = 0
                    CMD.Parameters.Add("@BILL_IGSTPER", SqlDbType.Float).Value = 0
                    CMD.Parameters.Add("@BILL_CGST", SqlDbType.Float).Value = Val(txtcgstt.Text)
                    CMD.Parameters.Add("@BILL_SGST", SqlDbType.Float).Value = Val(txtsgstt.Text)
                    ' An SGST total with a zero CGST total is treated as integrated tax. For
                    ' example, SGST 180 and CGST 0 gives BILL_IGST 180, while BILL_SGST also keeps
                    ' 180. When both are nonzero, IGST is 0.
                    If Val(txtsgstt.Text) > 0 And Val(txtcgstt.Text) = 0 Then
                        CMD.Parameters.Add("@BILL_IGST", SqlDbType.Float).Value = Val(txtsgstt.Text)
                    Else
                        CMD.Parameters.Add("@BILL_IGST", SqlDbType.Float).Value = 0
                    End If
                    CMD.Parameters.Add("@BILL_NETAMT", SqlDbType.Float).Value = Val(txtGrandTotal.Text)
                    ' Cash and paid both come from the same paid-amount box, and the bank amount
                    ' comes from a separate box.
                    CMD.Parameters.Add("@BILL_CASH", SqlDbType.Float).Value = Val(txtPAmt.Text)
                    CMD.Parameters.Add("@BILL_BANK", SqlDbType.Float).Value = Val(txtcamt.Text)
                    CMD.Parameters.Add("@BILL_PAID", SqlDbType.Float).Value = Val(txtPAmt.Text)
                    CMD.Parameters.Add("@BILL_CHANGE", SqlDbType.Float).Value = Val(txtChange.Text)
                    CMD.Parameters.Add("@BILL_RECEIVED", SqlDbType.Float).Value = Val(txtCashreceived.Text)
                    CMD.Parameters.Add("@BILL_BAL", SqlDbType.Float).Value = Val(txtBAmt.Text)
                    CMD.Parameters.Add("@BILL_ROUNDOFF", SqlDbType.Float).Value = Val(txtroundoff.Text)
                    CMD.Parameters.Add("@ITM_COMPANY", SqlDbType.VarChar, 550).Value = dgviewitem.Rows(i).Cells("colcompany").Value
                    CMD.Parameters.Add("@ITM_CATEGORY", SqlDbType.VarChar, 550).Value = ""
                    CMD.Parameters.Add("@ITM_ITEMNAME", SqlDbType.VarChar, 550).Value = dgviewitem.Rows(i).Cells("colItem").Value
                    CMD.Parameters.Add("@ITM_SUBCATEGORY", SqlDbType.VarChar, 550).Value = dgviewitem.Rows(i).Cells("colsubcategory").Value


                    CMD.Parameters.Add("@ITM_QTY", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colQuantity").Value)
                    CMD.Parameters.Add("@ITM_RATE", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colUP").Value)
                    CMD.Parameters.Add("@ITM_PCS", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colPcs").Value)
                    CMD.Parameters.Add("@ITM_UNIT", SqlDbType.VarChar, 550).Value = dgviewitem.Rows(i).Cells("coluom").Value
                    CMD.Parameters.Add("@ITM_FREE", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colfreeqty").Value)
                    CMD.Parameters.Add("@ITM_TAX", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colTaxAmt").Value)
                    CMD.Parameters.Add("@ITM_CGSTPER", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colCGST").Value)
                    CMD.Parameters.Add("@ITM_SGSTPER", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colSGST").Value)
                    ' The same integrated-tax rule is applied per item on the rates. SGST 18% with
                    ' CGST 0% gives IGST 18%; otherwise it is 0.
                    If Val(dgviewitem.Rows(i).Cells("colSGST").Value) > 0 And Val(dgviewitem.Rows(i).Cells("colCGST").Value) = 0 Then
                        CMD.Parameters.Add("@ITM_IGSTPER", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colSGST").Value)
                    Else
                        CMD.Parameters.Add("@ITM_IGSTPER", SqlDbType.Float).Value = 0
                    End If
                    CMD.Parameters.Add("@ITM_CGSTAMT", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colcgstamt").Value)
                    CMD.Parameters.Add("@ITM_SGSTAMT", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                    ' The rule is repeated on the item tax amounts, so a line with SGST amount 90
                    ' and CGST amount 0 gets IGST amount 90.
                    If Val(dgviewitem.Rows(i).Cells("colSgstamt").Value) > 0 And Val(dgviewitem.Rows(i).Cells("colCgstamt").Value) = 0 Then
                        CMD.Parameters.Add("@ITM_IGSTAMT", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colsgstamt").Value)
                    Else
                        CMD.Parameters.Add("@ITM_IGSTAMT", SqlDbType.Float).Value = 0
                    End If

                    CMD.Parameters.Add("@ITM_AMOUNT", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colNetVal").Value)
                    CMD.Parameters.Add("@ITM_DISCOUNT", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
                    CMD.Parameters.Add("@ITM_DISCPER", SqlDbType.Float).Value = 0


                    ' When the DiscountSal setting is "NO" in any case, the item discount is taken
                    ' off the grid's taxable and total values. For example, taxable 500 with
                    ' discount 20 gives gross 480. For any other setting, the grid values are used
                    ' unchanged.
                    If DiscountSal.ToUpper = "NO" Then
                        CMD.Parameters.Add("@ITM_GROSS", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colTaxable").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value)
                        CMD.Parameters.Add("@ITM_NETAMT", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colTotal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value)

                    Else
                        CMD.Parameters.Add("@ITM_NETAMT", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colTotal").Value)
                        CMD.Parameters.Add("@ITM_GROSS", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colTaxable").Value)
                    End If

                    CMD.Parameters.Add("@ITM_ITEMCODE", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colitemcode").Value
                    ' A DBNull batch code is stored as an empty string instead of being passed
                    ' through.
                    CMD.Parameters.Add("@ITM_BATCHCODE", SqlDbType.VarChar, 500).Value = IIf(IsDBNull(dgviewitem.Rows(i).Cells("colbarcode").Value), "", dgviewitem.Rows(i).Cells("colbarcode").Value)
                    CMD.Parameters.Add("@ITM_SERIALNO", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colBatterySlNo").Value
                    CMD.Parameters.Add("@ITM_EXPIRY", SqlDbType.VarChar, 500).Value = ""
                    ' The bill number is trimmed and upper-cased, so " inv12 " is stored as
                    ' "INV12".
                    CMD.Parameters.Add("@BILLNO", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text.Trim.ToUpper
                    ' The HSN code is looked up from five of the row's cells: company, item,
                    ' subcategory, the colbcode cell and item code.
                    CMD.Parameters.Add("@ITM_HSN", SqlDbType.VarChar, 100).Value = fetchhsn(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colitemcode").Value) ' hsn number
                    CMD.Parameters.Add("@ITM_MRP", SqlDbType.Float).Value = Val(dgviewitem.Rows(i).Cells("colmrp").Value)
                    ' Each row is inserted on its own with no transaction. If a later row fails,
                    ' the rows already written stay in the table and the Catch ends the routine.
                    CMD.ExecuteNonQuery()
                End If
            Next

            DT1 = New DataTable
            dtpdf = New DataTable

            ISTAXINVOICE = False
            ' ISTAXINVOICE is True when the customer's state differs from the company's. The
            ' company state is upper-cased, but the combo text is only trimmed, so a match needs
            ' the combo text entered in capitals.
            If fetchcompanystate().ToUpper = cmbstate.Text.Trim Then
                ISTAXINVOICE = False
            Else
                ISTAXINVOICE = True
            End If

            iGstPrint = ""
            If rbopt3.Checked Then
                iGstPrint = "B2B"
            ElseIf rbopt2.Checked Then
                iGstPrint = "B2C"
            End If

            ' With no bill type given, the layout depends on the company's cpmpo_type. A value
            ' other than FULL or HALF leaves dtpdf empty.
            If BillType = "" Then
                If DT.Rows(0)("cpmpo_type") = "FULL" Then
                    If ISTAXINVOICE = True Then
                        ' Each S code is a CONFIGNAME key in PDF_DEFAULT_SETTINGS, and its
                        ' CONFIGPATH lands in dtpdf. Throughout this method, a bill discount above
                        ' zero picks the odd-numbered key of each pair (S3 rather than S4).
                        Dim dap As New SqlDataAdapter("SELECT  CONFIGPATH FROM PDF_DEFAULT_SETTINGS WHERE (CONFIGNAME =@CONFIGNAME)", con.dupcon)
                        If Val(txtdis.Text) > 0 Then
                            dap.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S3"
                        Else
                            dap.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S4"
                        End If
                        dap.Fill(dtpdf)

                    Else
                        Dim dap As New SqlDataAdapter("SELECT  CONFIGPATH FROM PDF_DEFAULT_SETTINGS WHERE (CONFIGNAME =@CONFIGNAME )", con.dupcon)
                        ' For a FULL company with the customer in the same state, COMPOUND billing
                        ' mode uses the S9/S10 pair, and any other mode uses S1/S2.
                        If DT.Rows(0)("billing_mode") = "COMPOUND" Then
                            If Val(txtdis.Text) > 0 Then
                                dap.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S9"
                            Else
                                dap.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S10"
                            End If
                        Else
                            If Val(txtdis.Text) > 0 Then
                                dap.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S1"
                            Else
                                dap.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S2"
                            End If

                        End If

                        dap.Fill(dtpdf)
                    End If

                ElseIf DT.Rows(0)("cpmpo_type") = "HALF" Then
                    ' For a HALF company, the S1 path is fetched first only to test whether it
                    ' names one of the two config files checked below.
                    Dim dap As New SqlDataAdapter("SELECT  CONFIGPATH FROM PDF_DEFAULT_SETTINGS WHERE (CONFIGNAME =@CONFIGNAME)", con.dupcon)
                    dap.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S1"
                    dap.Fill(dtpdf)
                    If dtpdf.Rows.Count > 0 Then
                        ' When the S1 row points to either of these two config files, the S1/S2
                        ' lookup replaces the rows in dtpdf and the routine ends here, so the state and
                        ' billing-mode choice below is never reached.
                        If dtpdf.Rows(0)(0) = Application.StartupPath & "\Configs\S1_RALRIDOR_TAXINVOICE.xml" Or dtpdf.Rows(0)(0) = Application.StartupPath & "\Configs\S1_RALRIDOR_COMPOUND.xml" Then
                            Dim dap1 As New SqlDataAdapter("SELECT  CONFIGPATH FROM PDF_DEFAULT_SETTINGS WHERE (CONFIGNAME =@CONFIGNAME)", con.dupcon)

                            If Val(txtdis.Text) > 0 Then
                                dap1.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S1"
                            Else
                                dap1.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S2"
                            End If


                            dtpdf.Rows.Clear()
                            dap1.Fill(dtpdf)
                            Exit Sub
                        End If
                    End If
                    ' Both rows and columns are cleared so the next Fill rebuilds dtpdf from the
                    ' new query. Without this, the S1 result would sit alongside the new path.
                    dtpdf.Rows.Clear()

                    dtpdf.Columns.Clear()
                    ' This branch runs when ISTAXINVOICE is True, meaning the states differ. It
                    ' uses S7 with a discount and S8 without.
                    If ISTAXINVOICE = True Then 'state==compay state

                        Dim dap2 As New SqlDataAdapter("SELECT  CONFIGPATH FROM PDF_DEFAULT_SETTINGS WHERE (CONFIGNAME =@CONFIGNAME)", con.dupcon)

                        If Val(txtdis.Text) > 0 Then
                            dap2.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S7"
                        Else
                            dap2.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S8"
                        End If


                        dap2.Fill(dtpdf)
                    Else
                        Dim dap3 As New SqlDataAdapter("SELECT  CONFIGPATH FROM PDF_DEFAULT_SETTINGS WHERE (CONFIGNAME =@CONFIGNAME)", con.dupcon)
                        ' For a HALF company with the customer in the same state, COMPOUND mode
                        ' uses S11/S12, and other modes use S5/S6.
                        If DT.Rows(0)("billing_mode") = "COMPOUND" Then
                            If Val(txtdis.Text) > 0 Then
                                dap3.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S11"
                            Else
                                dap3.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S12"
                            End If
                        Else

                            If Val(txtdis.Text) > 0 Then
                                dap3.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S5"
                            Else
                                dap3.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S6"
                            End If

                        End If

                        dap3.Fill(dtpdf)
                    End If
                End If

            Else
                ' An estimate always uses S15, whatever the discount.
                If BillType = "EST" Then
                    Dim dap As New SqlDataAdapter("SELECT  CONFIGPATH FROM PDF_DEFAULT_SETTINGS WHERE (CONFIGNAME =@CONFIGNAME)", con.dupcon)

                    dap.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S15"

                    dap.Fill(dtpdf)
                ElseIf BillType = "TPRINT" Then

                    ' A TPRINT bill picks S13 when a bill discount is entered, otherwise S14.
                    Dim dap As New SqlDataAdapter("SELECT  CONFIGPATH FROM PDF_DEFAULT_SETTINGS WHERE (CONFIGNAME =@CONFIGNAME)", con.dupcon)

                    If Val(txtdis.Text) > 0 Then
                        dap.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S13"
                    Else
                        dap.SelectCommand.Parameters.Add("@CONFIGNAME", SqlDbType.VarChar, 100).Value = "S14"
                    End If

                    dap.Fill(dtpdf)
                End If

            End If

        Catch ex As Exception
            ' Any failure, whether in staging, lookup or a missing company row, is shown only as
            ' an information message box. Staging rows written before the failure are not removed.
            MsgBox(ex.Message, MsgBoxStyle.Information)

        End Try
    End Sub

End Class
