' Prints the most recent sales bill through a Crystal Reports layout, on a receipt paper size
' whose height grows with the item count. The single method reads the latest bill's rows, the
' terms table and the company settings. From these it picks one report class using the turnover
' band, textile flag, column 38 flag, billing mode, compound type, inter or intra state value and
' whether any line has a discount. It then binds the tables, registers and selects the custom
' paper size on the default printer, applies stored margins and prints enough pages for 24 items
' per page. The form-level dt table is refilled here and still holds the printed bill afterwards.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports CrystalDecisions.Shared


Partial Public Class Form8SalesEntryMango
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments; every input comes from the database and from form-level state (SoftType,
    ''' dt, op, com). Query errors, an empty bill or an empty company table are not caught here;
    ''' only the paper size registration is wrapped in a Try.
    ''' </summary>
    Sub report8print_withsize8GSTrf()
        Dim con As New connection
        Dim itm_typ_trf, itm_dec_trf As String
        Dim crf As New ReportDocument
        Dim adp_sno As New SqlClient.SqlDataAdapter
        Dim dti, dta As New DataTable
        Dim top, right, left, bottom As Double
        Dim pkr As Integer
        Dim dtt As New DataTable
        Dim adp_tnt As SqlClient.SqlDataAdapter
        Dim rowCount, IntVal, CRowcount As Integer
        Dim StrVal As String = ""
        Dim paperSize As Integer
        Dim dtst As New DataTable
        Dim adp_tst As SqlClient.SqlDataAdapter
        adp_sno = New SqlClient.SqlDataAdapter
        adp_tnt = New SqlClient.SqlDataAdapter
        adp_tst = New SqlClient.SqlDataAdapter
        dti = New DataTable
        dti.Rows.Clear()
        rowCount = 0
        ' In COMPUTER mode the bill comes from two sources: an item summary from ALL_BILL_MASTER1
        ' and a single header row of the latest bill. Every other mode loads all lines of the
        ' latest bill.
        If SoftType = "COMPUTER" Then
            Dim str3 As String
            ' Grouping merges rows with the same company, item, batch, tax, price and subcategory
            ' into one line with summed Qty and Total. For example, two rows of one item with Qty
            ' 2 and 3 become one row with qty 5. There is no bill filter, so the whole table is
            ' summarised.
            str3 = "SELECT        company, Item_name, batchcode, Tax, Unit_Price, SUM(Qty) AS qty, SUM(Total) AS Total, subcategory FROM  ALL_BILL_MASTER1" & _
                    " GROUP BY company, Item_name, batchcode, Tax, Unit_Price, subcategory"
            adp_tnt = New SqlClient.SqlDataAdapter(str3, con.dupcon())
            adp_tnt.Fill(dti)
            rowCount = dti.Rows.Count

            ' TOP 1 keeps one row of the latest bill for the header fields, because the item lines
            ' come from dti.
            StrVal = "select top 1 company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name," & _
 " Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff" & _
   ",decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
        Else
            ' The latest bill is the one with the highest Bill_No, and each of its rows is one
            ' item line. Keep the column order: later code reads columns 14 and 28 by position.
            StrVal = "select company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name," & _
   " Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff" & _
     ",decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"

        End If
        adp_sno = New SqlClient.SqlDataAdapter(StrVal, con.dupcon())
        ' dt is not declared in this method, so this replaces the form's table and leaves the
        ' printed bill's rows in it.
        dt = New DataTable
        adp_sno.Fill(dt)
        Dim dtt1 As New DataTable
        ' The whole terms table becomes the report's second data table.
        adp_tst = New SqlClient.SqlDataAdapter("select * from terms", con.dupcon())
        adp_tst.Fill(dtt1)
        Dim company_due_month As DataTable
        Dim commonamount, billingmode, compoundtype, fromstate, billtype As String, billtype_textile As Integer

        company_due_month = New DataTable
        ' Company settings; only row 0 is read below, so this table must have at least one row.
        company_due_month = op.selecttype(com.fetch_company())

        ' Column 9 of the company row marks textile shops; either textile value switches to the
        ' textile layouts.
        If (company_due_month.Rows(0).Item(9) = "TEXTILE" Or company_due_month.Rows(0).Item(9) = "TEXTILE_BARCODE") Then
            billtype_textile = 1
        Else
            billtype_textile = 0
        End If
        ' Defaults to no discount. In COMPUTER mode it stays that way, because the scan below is
        ' skipped.
        itm_typ_trf = "Without Discount"
        If SoftType <> "COMPUTER" Then
            ' Scans every bill line. One line whose column 28 (dis in the select list) is neither
            ' DBNull nor zero is enough to give the whole bill a discount layout; for example, dis
            ' values 0, 0, 5 give With Discount.
            For i = 0 To dt.Rows.Count - 1
                If (Not IsDBNull(dt.Rows(i).Item(28))) Then
                    If (dt.Rows(i).Item(28) <> 0 And dt.Rows(i).Item(28) <> Nothing) Then
                        itm_typ_trf = "With Discount"
                    End If
                End If
            Next i
        End If
        commonamount = company_due_month.Rows(0).Item("Turnover")
        ' Column 14 is the company column of the select list. The value Inter State picks the
        ' inter-state layouts, and any other value picks intra-state. Rows(0) needs the latest
        ' bill to have at least one row.
        fromstate = dt.Rows(0).Item(14)
        billingmode = company_due_month.Rows(0).Item("billing_mode")
        compoundtype = company_due_month.Rows(0).Item("cpmpo_type")
        ' Read as a string; it is only consulted for intra-state, non-FULL, no-discount NORMAL
        ' billing in this turnover band.
        Dim shortprint As String = company_due_month.Rows(0).Item("form_8_short_print")

        ' The turnover band splits the layouts: this value uses the plain layouts, and every other
        ' value uses the HSN variants further down. Inside each band the textile flag is tested
        ' first, then column 38 of the company row.
        If commonamount = "Less than INR 1.5 Cr" Then
            If billtype_textile = 0 Then
                ' Column 38 equal to YES overrides billing mode, compound type and discount. Only
                ' the state then chooses between the two inctax layouts.
                If company_due_month.Rows(0).Item(38) = "YES" Then
                    If (fromstate = "Inter State") Then
                        crf = New reportsalesinterwithoutdis_inctax()
                    Else
                        crf = New reportsalesintrawithoutdis_inctax()
                    End If
                Else
                    ' In NORMAL billing, compound type FULL selects the _full layouts and any
                    ' other value the plain ones. Each is then split by state and discount.
                    If (billingmode = "NORMAL") Then
                        If (compoundtype = "FULL") Then
                            If (fromstate = "Inter State") Then
                                If (itm_typ_trf = "Without Discount") Then
                                    crf = New reportsalesinterwithoutdis_full
                                ElseIf (itm_typ_trf = "With Discount") Then
                                    crf = New reportsalesinterwithdis_full
                                End If
                            Else
                                If (itm_typ_trf = "Without Discount") Then
                                    crf = New reportsalesintrawithoutdis_full
                                ElseIf (itm_typ_trf = "With Discount") Then
                                    crf = New reportsalesintrawithdis_full
                                End If
                            End If
                        Else
                            If (fromstate = "Inter State") Then

                                If (itm_typ_trf = "Without Discount") Then
                                    crf = New reportsalesinterwithoutdis
                                ElseIf (itm_typ_trf = "With Discount") Then
                                    crf = New reportsalesinterwithdis
                                End If
                            Else
                                If (itm_typ_trf = "Without Discount") Then
                                    If (shortprint = True) Then
                                        crf = New reportsalesintrawithoutdis_short
                                    Else
                                        crf = New reportsalesintrawithoutdis
                                    End If
                                ElseIf (itm_typ_trf = "With Discount") Then
                                    crf = New reportsalesintrawithdis
                                End If
                            End If
                        End If
                    ElseIf (billingmode = "COMPOUND") Then
                        If (compoundtype = "FULL") Then
                            If (itm_typ_trf = "Without Discount") Then
                                If (SoftType = "COMPUTER") Then
                                    crf = New computer()
                                Else
                                    crf = New reportcompountwithoutdisc()
                                End If
                            ElseIf (itm_typ_trf = "With Discount") Then
                                crf = New reportcompowithdis()
                            End If
                        Else
                            If (itm_typ_trf = "Without Discount") Then
                                crf = New reportgstcompowithoutdis()
                            ElseIf (itm_typ_trf = "With Discount") Then
                                crf = New reportgstcompohalfwithdisc()
                            End If
                        End If
                    Else
                        ' Any billing mode other than NORMAL or COMPOUND uses the _MRP layouts.
                        If (fromstate = "Inter State") Then
                            If (itm_typ_trf = "Without Discount") Then
                                crf = New reportsalesinterwithoutdis_MRP
                            ElseIf (itm_typ_trf = "With Discount") Then
                                crf = New reportsalesinterwithdis_MRP
                            End If
                        Else
                            If (itm_typ_trf = "Without Discount") Then
                                crf = New reportsalesintrawithoutdis_MRP
                            ElseIf (itm_typ_trf = "With Discount") Then
                                crf = New reportsalesintrawithdis_MRP
                            End If
                        End If
                    End If
                End If
            Else
                ' For textile shops, WITH MRP uses the textile MRP layouts. COMPOUND uses
                ' textile_com_half unless the compound type is FULL, and any other mode uses the
                ' plain textile layouts.
                If (billingmode = "WITH MRP") Then
                    If (fromstate = "Inter State") Then
                        If (itm_typ_trf = "Without Discount") Then
                            crf = New reportsalesinterwithoutdis_textile_MRP
                        ElseIf (itm_typ_trf = "With Discount") Then
                            crf = New reportsalesinterwithdis_textile_MRP
                        End If
                    Else
                        If (itm_typ_trf = "Without Discount") Then
                            crf = New reportsalesintrawithoutdis_textile_MRP
                        ElseIf (itm_typ_trf = "With Discount") Then
                            crf = New reportsalesintrawithdis_textile_MRP
                        End If
                    End If
                ElseIf (billingmode = "COMPOUND") Then
                    If (compoundtype = "FULL") Then

                    Else
                        crf = New textile_com_half()

                    End If
                Else
                    If (fromstate = "Inter State") Then
                        If (itm_typ_trf = "Without Discount") Then
                            crf = New reportsalesinterwithoutdis_textile
                        ElseIf (itm_typ_trf = "With Discount") Then
                            crf = New reportsalesinterwithdis_textile
                        End If
                    Else
                        If (itm_typ_trf = "Without Discount") Then
                            crf = New reportsalesintrawithoutdis_textile
                        ElseIf (itm_typ_trf = "With Discount") Then
                            crf = New reportsalesintrawithdis_textile
                        End If
                    End If
                End If
            End If
        Else
            ' Other turnover bands follow the same tree with HSN layouts, with two differences.
            ' Non-NORMAL billing is split by compound type into _full_HSN_MRP and _MRP_HSN
            ' layouts, and textile has no COMPOUND branch.
            If (billtype_textile = 0) Then
                If (company_due_month.Rows(0).Item(38) = "YES") Then
                    If (fromstate = "Inter State") Then
                        crf = New reportsalesinterwithoutdis_inctax_hsn()
                    Else
                        crf = New reportsalesintrawithoutdis_inctax_HSN()
                    End If
                Else
                    If (billingmode = "NORMAL") Then
                        If (compoundtype = "FULL") Then
                            If (fromstate = "Inter State") Then
                                If (itm_typ_trf = "Without Discount") Then
                                    crf = New reportsalesinterwithoutdis_full_HSN
                                ElseIf (itm_typ_trf = "With Discount") Then
                                    crf = New reportsalesinterwithdis_full_HSN
                                End If
                            Else
                                If (itm_typ_trf = "Without Discount") Then
                                    crf = New reportsalesintrawithoutdis_full_HSN
                                ElseIf (itm_typ_trf = "With Discount") Then
                                    crf = New reportsalesintrawithdis_full_HSN
                                End If
                            End If
                        Else
                            ' Non-FULL NORMAL billing reuses the _full_HSN layouts, except
                            ' intra-state with discount, which uses reportsalesintrawithdis_HSN.
                            If (fromstate = "Inter State") Then

                                If (itm_typ_trf = "Without Discount") Then
                                    crf = New reportsalesinterwithoutdis_full_HSN
                                ElseIf (itm_typ_trf = "With Discount") Then
                                    crf = New reportsalesinterwithdis_full_HSN
                                End If
                            Else
                                If (itm_typ_trf = "Without Discount") Then
                                    crf = New reportsalesintrawithoutdis_full_HSN
                                ElseIf (itm_typ_trf = "With Discount") Then
                                    crf = New reportsalesintrawithdis_HSN
                                End If
                            End If
                        End If
                    Else
                        If (compoundtype = "FULL") Then
                            If (fromstate = "Inter State") Then
                                If (itm_typ_trf = "Without Discount") Then
                                    crf = New reportsalesinterwithoutdis_full_HSN_MRP
                                ElseIf (itm_typ_trf = "With Discount") Then
                                    crf = New reportsalesinterwithdis_full_HSN_MRP
                                End If
                            Else
                                If (itm_typ_trf = "Without Discount") Then
                                    crf = New reportsalesintrawithoutdis_full_HSN_MRP1
                                ElseIf (itm_typ_trf = "With Discount") Then
                                    crf = New reportsalesintrawithdis_full_HSN_MRP
                                End If
                            End If
                        Else
                            If (fromstate = "Inter State") Then
                                If (itm_typ_trf = "Without Discount") Then
                                    crf = New reportsalesinterwithoutdis_MRP_HSN
                                ElseIf (itm_typ_trf = "With Discount") Then
                                    crf = New reportsalesinterwithdis_MRP_HSN
                                End If
                            Else
                                If (itm_typ_trf = "Without Discount") Then
                                    crf = New reportsalesintrawithoutdis_MRP_HSN
                                ElseIf (itm_typ_trf = "With Discount") Then
                                    crf = New reportsalesintrawithdis_MRP_HSN
                                End If
                            End If
                        End If
                    End If
                End If
            Else
                If (billingmode = "WITH MRP") Then
                    If (fromstate = "Inter State") Then
                        If (itm_typ_trf = "Without Discount") Then
                            crf = New reportsalesinterwithoutdis_textile_MRP_HSN
                        ElseIf (itm_typ_trf = "With Discount") Then
                            crf = New reportsalesinterwithdis_textile_MRP_HSN
                        End If
                    Else
                        If (itm_typ_trf = "Without Discount") Then
                            crf = New reportsalesintrawithoutdis_textile_MRP_HSN
                        ElseIf (itm_typ_trf = "With Discount") Then
                            crf = New reportsalesintrawithdis_textile_MRP_HSN
                        End If
                    End If
                Else
                    If (fromstate = "Inter State") Then
                        If (itm_typ_trf = "Without Discount") Then
                            crf = New reportsalesinterwithoutdis_textile_HSN
                        ElseIf (itm_typ_trf = "With Discount") Then
                            crf = New reportsalesinterwithdis_textile_HSN
                        End If
                    Else
                        If (itm_typ_trf = "Without Discount") Then
                            crf = New reportsalesintrawithoutdis_textile_HSN
                        ElseIf (itm_typ_trf = "With Discount") Then
                            crf = New reportsalesintrawithdis_textile_HSN
                        End If
                    End If
                End If
            End If
        End If
        ' The layouts expect a fixed table order: table 0 gets the bill rows and table 1 the
        ' terms.
        crf.Database.Tables(0).SetDataSource(dt)
        crf.Database.Tables(1).SetDataSource(dtt1)

        ' Only in COMPUTER mode does the report get a third table, the grouped item summary from
        ' dti.
        If SoftType = "COMPUTER" Then
            crf.Database.Tables(2).SetDataSource(dti)
        End If

        ' Binds the terms again for the listed layouts, compared by their type name text, when the
        ' terms table has rows. For every other layout the binding made above stays as it is.
        If dtt1.Rows.Count > 0 And (crf.ToString = "Universal.reportsalesinterwithoutdis" Or crf.ToString = "Universal.reportsalesinterwithdis" Or crf.ToString = "Universal.reportsalesintrawithoutdis" Or crf.ToString = "Universal.reportsalesintrawithdis" Or crf.ToString = "Universal.reportcompountwithoutdisc" Or crf.ToString = "Universal.reportcompowithdis" Or crf.ToString = "Universal.reportgstcompowithoutdis" Or crf.ToString = "Universal.reportgstcompohalfwithdisc" Or crf.ToString = "reportsalesintrawithoutdis_short") Then
            crf.Database.Tables(1).SetDataSource(dtt1)
        Else

        End If
        Dim maxRIndex As Integer
        ' Margins and the item count come from the stored print settings for this format.
        top = fetchtopmargin8()
        left = fetchleftmargin8()
        bottom = fetchbottommargin8()
        right = fetchrightmargin8()
        maxRIndex = fetchnoofitems()
        ' Zero or negative means no item count is set, so the report's own record count is used
        ' instead.
        If maxRIndex < 0 Or maxRIndex = 0 Or maxRIndex = "-1" Then
            maxRIndex = crf.Rows.Count               'maximum records in the report
        End If
        Dim MaxLines As Integer
        Dim pageCount As Integer
        Dim device As String
        Dim pageHeight As Double
        Dim line As Integer
        Dim X As Integer
        Dim Y As Integer
        pageHeight = 0
        ' Receipt height is a base of 170 plus 9.5 per item; for example, 10 items give 170 + 95 =
        ' 265. The same maxRIndex also sets the page count below.
        pageHeight = 170.0 + maxRIndex * 9.5
        Try
            ' Registers the paper size on the default printer under a fixed name with width 200.
            ' Failures are swallowed; if that happens the lookup below may find no match, and
            ' paperSize then stays 0.
            ZENROTORCustomPrintForm.ZENROTORCustomPrintForm.AddCustomPaperSizeToDefaultPrinter("ZENROTOR 104mm * Receipt Length", 200, pageHeight)
        Catch ex As Exception
        End Try
        Dim doc1 As New PrintDocument()
        Dim fname As String
        Dim i1 As Integer
        ' Looks up the size just registered, by its name, among the default printer's paper sizes.
        For i1 = 0 To doc1.PrinterSettings.PaperSizes.Count - 1
            If doc1.PrinterSettings.PaperSizes.Item(i1).PaperName = "ZENROTOR 104mm * Receipt Length" Then
                ' Reads the private kind field by reflection to get the printer's raw numeric id
                ' for this size. The public Kind property reports Custom for ids outside the
                ' standard range, which would not select this size.
                fname = doc1.PrinterSettings.PaperSizes.Item(i1).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(doc1.PrinterSettings.PaperSizes.Item(i1))
                paperSize = fname
                Exit For
            End If
        Next
        ' The numeric id is passed straight to Crystal as the report's paper size.
        crf.PrintOptions.PaperSize = paperSize

        Dim topm As Double
        topm = top
        Dim leftM As Double
        leftM = left
        Dim bottomM As Double
        bottomM = bottom
        Dim rightM As Double
        rightM = right
        ' CInt rounds each margin to the nearest whole number, with halves going to even; for
        ' example, 2.5 becomes 2 and 3.5 becomes 4. PageMargins takes them in the order left, top,
        ' right, bottom.
        crf.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftM), CInt(topM), CInt(rightM), CInt(bottomM)))

        ' Page count is the item count divided by 24 items per page, rounded up.
        Dim tmpNumDouble As Double = Val(maxRIndex) / 24

        Dim tmpNumString As String = Convert.ToString(tmpNumDouble)
        ' A whole quotient parses as an integer and is used as it is; for example, 48 items give
        ' 2. Otherwise the digits before the current culture's decimal separator are kept and 1 is
        ' added: 30 items give 1.25, then 1, then 2. Convert.ToString also uses the current
        ' culture, so the separator search matches the text.
        If Int32.TryParse(tmpNumString, tmpNumDouble) Then
            pkr = tmpNumString
        Else
            IntVal = tmpNumString.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            Dim strFinal As String = tmpNumString.Substring(0, IntVal)
            ' With a numeric operand, VB converts strFinal to a number, so this is arithmetic
            ' addition, not string joining.
            pkr = strFinal + 1
        End If

        ' Prints one uncollated copy, from page 1 to the computed last page.
        crf.PrintToPrinter(1, False, 1, pkr)
        ' The report is closed and disposed after printing, so crf cannot be used again; each call
        ' builds a new one.
        crf.Refresh()
        crf.Close()
        crf.Dispose()
    End Sub


End Class
