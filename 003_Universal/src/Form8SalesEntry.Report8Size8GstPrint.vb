' Reprints the most recent sales bill through Crystal Reports. It reads the rows of the highest
' Bill_No in All_Bill_Master (only the first row in COMPUTER mode, where the item lines are
' grouped from ALL_BILL_MASTER1 instead), the terms table and the company settings row. From those
' settings and the bill rows it picks one report layout, then binds the bill rows, terms and
' grouped lines to the layout's tables 0, 1 and 2, in that order. The purchase type, platform and
' item count then fix the paper size and page range before the report is printed or exported and
' finally closed. It reads form-level state throughout: SoftType, dt, box_in_print, box_dstatus,
' tmr and txtInvoiceNo.
Imports System.Data.SqlClient
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient
Imports OnBarcode.Barcode.WinForms

Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A dup_status of "Yes" makes the A4 path print two labelled copies for some layouts. A from
    ''' value of "debit" or "credit" passes btype1, billno and billdate on to deb_cre_head. cgstPer,
    ''' sgstPer and igstper are written as text into tax summary boxes of two layouts only. billno
    ''' and billdate have no other use here, because both queries locate the bill as the highest
    ''' Bill_No.
    ''' </summary>
    Public Sub report8print_withsize8GST_duplicate_print(ByVal dup_status As String, ByVal from As String, ByVal billno As String, ByVal billdate As Date, ByVal cgstPer As String, ByVal sgstPer As String, ByVal igstper As String)

        Dim cat As String
        Dim cpmpoType As String
        Dim conn As New connection
        Dim rptDoc As New ReportDocument
        Dim adp As New SqlDataAdapter, adp1 As SqlDataAdapter, adp2, adp3 As New SqlDataAdapter

        Dim dt1 As New System.Data.DataTable
        Dim sql As String
        Dim sql1 As String
        dt1.Rows.Clear()
        Dim totalQty As Integer = 0
        ' COMPUTER mode splits the bill. dt1 gets the line items from ALL_BILL_MASTER1, merged by
        ' company, item, batch, tax, price and subcategory, with Qty and Total summed. Two rows
        ' for the same item at the same price therefore print as one line, and totalQty counts
        ' merged lines, not units.
        If SoftType = "COMPUTER" Then
            sql1 = "SELECT        company, Item_name, batchcode, Tax, Unit_Price, SUM(Qty) AS qty, SUM(Total) AS Total, subcategory FROM  ALL_BILL_MASTER1 GROUP BY company, Item_name, batchcode, Tax, Unit_Price, subcategory"
            adp2 = New SqlDataAdapter(sql1, conn.dupcon)
            adp2.Fill(dt1)
            totalQty = dt1.Rows.Count
            ' In COMPUTER mode only one row of the latest bill is taken, to serve as table 0 data;
            ' the item lines come from dt1. Other modes take every row of the latest bill in Sl_No
            ' order and also select box_pcs, cgsttot, sgsttot and cess_new.
            sql = "select top 1 company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
        Else
            sql = "select company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,box_pcs,cgsttot,sgsttot,cess_new from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master) order by Sl_No "
        End If

        adp = New SqlDataAdapter(sql, conn.dupcon)
        ' dt is the form-level table, replaced here rather than declared, so this bill's rows stay
        ' on the form after the call. Positional reads below depend on the select-list order:
        ' position 14 is company and position 28 is dis.
        dt = New DataTable
        adp.Fill(dt)
        Dim button_print, billing_type, purchase_type As String
        'opening and fetching billtype from opening table
        Dim dt11 As New DataTable
        Dim sql12 As String
        ' The terms rows feed table 1 of every layout. An empty terms table still binds at the
        ' first binding; it only skips the second binding further down.
        sql12 = "select * from terms"
        adp1 = New SqlDataAdapter(sql12, conn.dupcon)
        adp1.Fill(dt11)
        Dim openingtable As DataTable
        openingtable = New DataTable
        ' Settings row for the current company; row 0 must exist. Columns are read both by name
        ' and by position (9 compared with TEXTILE, 38 a YES switch for the inctax layouts, 10 for
        ' the paper scheme). Changing the column order of that table therefore changes which
        ' layout and paper are picked.
        openingtable = op.selecttype(com.fetch_company())
        Dim numtype As Integer
        ' Both textile settings, plain and barcode, set numtype to 1 and route to the textile
        ' layout family; every other value gives 0.
        If openingtable.Rows(0).Item(9) = "TEXTILE" Or openingtable.Rows(0).Item(9) = "TEXTILE_BARCODE" Then
            numtype = 1
        Else
            numtype = 0
        End If
        Dim btype2 As String = "Without Discount"
        ' Discount detection runs only outside COMPUTER mode. One row with a non-null, non-zero
        ' dis (position 28) switches the whole bill to the With Discount layouts. Example: rows
        ' with dis 0, DBNull and 5 give With Discount, while rows that are all 0 or DBNull keep
        ' Without Discount. COMPUTER mode always stays Without Discount.
        If SoftType <> "COMPUTER" Then
            For g = 0 To dt.Rows.Count - 1
                If IsDBNull(dt.Rows(g).Item(28)) = False Then
                    If dt.Rows(g).Item(28) <> 0 And dt.Rows(g).Item(28) <> Nothing Then
                        btype2 = "With Discount"
                    End If
                End If
            Next
        End If

        ' Each of these settings is assigned to a String, so a DBNull in any of these columns
        ' raises an error before a layout is chosen.
        Dim turnover As String = openingtable.Rows(0).Item("Turnover")
        ' btype1 is the company column (position 14) of the first bill row. The exact value "Inter
        ' State" selects the inter layouts, and anything else falls to the intra ones. An empty
        ' bill result fails here.
        Dim btype1 As String = dt.Rows(0).Item(14)
        billing_type = openingtable.Rows(0).Item("billing_mode")
        purchase_type = openingtable.Rows(0).Item("cpmpo_type")
        Dim print_sh As String = openingtable.Rows(0).Item("form_8_short_print")
        Dim chk_mini_round_off As String = openingtable.Rows(0).Item("minimize_roundoff")

        ' Only this exact turnover text uses the plain layouts. Any other value, including a blank
        ' or a band written differently, goes to the HSN layouts in the Else branch.
        If turnover = "Less than INR 1.5 Cr" Then


            If numtype = 0 Then

                ' A YES at settings position 38 overrides billing mode, purchase type and
                ' discount; only the inter or intra choice remains.
                If openingtable.Rows(0).Item(38) = "YES" Then
                    If btype1 = "Inter State" Then
                        rptDoc = New reportsalesinterwithoutdis_inctax
                    Else
                        rptDoc = New reportsalesintrawithoutdis_inctax
                    End If

                Else


                    ' NORMAL billing has a layout set for FULL, for HALF and for any other
                    ' purchase type. The last set matches HALF except for inter-state bills
                    ' without discount, which use IGSTFIXEDHALF_WITHOUTDIS.
                    If billing_type = "NORMAL" Then
                        If purchase_type = "FULL" Then
                            If btype1 = "Inter State" Then
                                If btype2 = "Without Discount" Then
                                    rptDoc = New reportsalesinterwithoutdis_full
                                ElseIf btype2 = "With Discount" Then
                                    rptDoc = New reportsalesinterwithdis_full
                                End If
                            Else
                                If btype2 = "Without Discount" Then
                                    rptDoc = New reportsalesintrawithoutdis_full
                                ElseIf btype2 = "With Discount" Then
                                    rptDoc = New reportsalesintrawithdis_full
                                End If
                            End If
                        ElseIf purchase_type = "HALF" Then
                            If btype1 = "Inter State" Then
                                If btype2 = "Without Discount" Then
                                    rptDoc = New reportsalesinterwithoutdis
                                ElseIf btype2 = "With Discount" Then
                                    rptDoc = New reportsalesinterwithdis
                                End If
                            Else
                                If btype2 = "Without Discount" Then
                                    rptDoc = New reportsalesintrawithoutdis
                                ElseIf btype2 = "With Discount" Then
                                    rptDoc = New reportsalesintrawithdis
                                End If
                            End If


                        Else
                            If btype1 = "Inter State" Then
                                If btype2 = "Without Discount" Then
                                    rptDoc = New IGSTFIXEDHALF_WITHOUTDIS
                                ElseIf btype2 = "With Discount" Then
                                    rptDoc = New reportsalesinterwithdis
                                End If
                            Else
                                If btype2 = "Without Discount" Then
                                    rptDoc = New reportsalesintrawithoutdis
                                ElseIf btype2 = "With Discount" Then
                                    rptDoc = New reportsalesintrawithdis
                                End If
                            End If


                        End If
                    ElseIf billing_type = "COMPOUND" Then
                        If purchase_type = "FULL" Then
                            If btype2 = "Without Discount" Then

                                ' COMPUTER mode never reaches With Discount, so the With Discount
                                ' branch beside this one is taken only outside COMPUTER mode.
                                If SoftType = "COMPUTER" Then
                                    rptDoc = New computer
                                Else
                                    rptDoc = New reportcompountwithoutdisc
                                End If

                            ElseIf btype2 = "With Discount" Then
                                rptDoc = New reportcompowithdis
                            End If
                        Else

                            If btype2 = "Without Discount" Then
                                rptDoc = New reportgstcompowithoutdis
                            ElseIf btype2 = "With Discount" Then
                                rptDoc = New reportgstcompohalfwithdisc
                            End If

                        End If
                    ElseIf billing_type = "WITH MRP" Then
                        If purchase_type = "FULL" Then

                            If btype1 = "Inter State" Then
                                If btype2 = "Without Discount" Then
                                    rptDoc = New reportsalesinterwithoutdis_MRP_full
                                ElseIf btype2 = "With Discount" Then
                                    rptDoc = New reportsalesinterwithdis_MRP_full
                                End If
                            Else
                                If btype2 = "Without Discount" Then
                                    rptDoc = New reportsalesintrawithoutdis_MRP_full
                                ElseIf btype2 = "With Discount" Then
                                    rptDoc = New reportsalesintrawithdis_MRP_full
                                End If
                            End If

                        Else

                            If btype1 = "Inter State" Then
                                If btype2 = "Without Discount" Then
                                    rptDoc = New reportsalesinterwithoutdis_MRP
                                ElseIf btype2 = "With Discount" Then
                                    rptDoc = New reportsalesinterwithdis_MRP
                                End If
                            Else
                                If btype2 = "Without Discount" Then
                                    rptDoc = New reportsalesintrawithoutdis_MRP
                                ElseIf btype2 = "With Discount" Then
                                    rptDoc = New reportsalesintrawithdis_MRP
                                End If
                            End If
                        End If
                    End If


                End If

            Else
                ' Textile family under the small turnover band: WITH MRP has four layouts of its
                ' own, COMPOUND has a single layout, and every other mode uses the set below.
                If billing_type = "WITH MRP" Then
                    If btype1 = "Inter State" Then
                        If btype2 = "Without Discount" Then
                            rptDoc = New reportsalesinterwithoutdis_textile_MRP
                        ElseIf btype2 = "With Discount" Then
                            rptDoc = New reportsalesinterwithdis_textile_MRP
                        End If
                    Else
                        If btype2 = "Without Discount" Then
                            rptDoc = New reportsalesintrawithoutdis_textile_MRP
                        ElseIf btype2 = "With Discount" Then
                            rptDoc = New reportsalesintrawithdis_textile_MRP
                        End If
                    End If
                Else

                    If billing_type = "COMPOUND" Then
                        rptDoc = New textile_com_half
                    Else

                        If btype1 = "Inter State" Then
                            If btype2 = "Without Discount" Then
                                ' With box_in_print set to YES, the box layout replaces the plain
                                ' one, and its text23 object in section 2 shows the bill's overall
                                ' discount percentage. box_dstatus "not show" blanks that object
                                ' instead.
                                If box_in_print.ToUpper = "YES" Then
                                    rptDoc = New reportsalesintra_textile_box
                                    Dim obj = DirectCast(rptDoc.ReportDefinition.Sections(2).ReportObjects("text23"), TextObject)
                                    If box_dstatus = "not show" Then
                                        obj.Text = ""
                                    Else
                                        ' The percentage is discount over subtotal from the first
                                        ' row, rounded to a whole number by Math.Round's default
                                        ' banker's rounding. Example: discount 50 and subtotal 400
                                        ' give 12.5, which rounds to 12 and shows as "12 %";
                                        ' discount 30 and subtotal 200 give "15 %".
                                        obj.Text = Math.Round(((dt.Rows(0).Item("discount") / dt.Rows(0).Item("subtotal")) * 100), 0) & " %"
                                    End If
                                Else
                                    rptDoc = New reportsalesinterwithoutdis_textile
                                End If

                            ElseIf btype2 = "With Discount" Then
                                rptDoc = New reportsalesinterwithdis_textile
                            End If
                        Else
                            If btype2 = "Without Discount" Then
                                ' The box layout and the full layout are offered only for FULL
                                ' purchase; other purchase types get
                                ' reportsalesintrawithoutdis_textile.
                                If purchase_type = "FULL" Then
                                    If box_in_print.ToUpper = "YES" Then
                                        rptDoc = New reportsalesintra_textile_box
                                        Dim obj = DirectCast(rptDoc.ReportDefinition.Sections(2).ReportObjects("text23"), TextObject)
                                        If box_dstatus = "not show" Then
                                            obj.Text = ""
                                        Else
                                            obj.Text = Math.Round(((dt.Rows(0).Item("discount") / dt.Rows(0).Item("subtotal")) * 100), 0) & " %"
                                        End If
                                    Else
                                        rptDoc = New reportsalesintrawithoutdis_textile_full
                                    End If

                                    ' tmr YES sets a section 1 text to KG. The object is text12 in
                                    ' the box and full layouts but text5 in the other layout, so
                                    ' each name must match the layout that was just created.
                                    If tmr.ToUpper = "YES" Then
                                        Dim obj2 = DirectCast(rptDoc.ReportDefinition.Sections(1).ReportObjects("text12"), TextObject)
                                        obj2.Text = "KG"
                                    End If
                                Else
                                    rptDoc = New reportsalesintrawithoutdis_textile
                                    If tmr.ToUpper = "YES" Then
                                        Dim obj2 = DirectCast(rptDoc.ReportDefinition.Sections(1).ReportObjects("text5"), TextObject)
                                        obj2.Text = "KG"
                                    End If
                                End If
                            ElseIf btype2 = "With Discount" Then
                                rptDoc = New reportsalesintrawithdis_textile
                            End If
                        End If

                    End If
                End If
            End If
        Else
            ' If turnover > 1.5 


            If numtype = 0 Then

                ' Same position-38 switch as in the small band, choosing the HSN versions of the
                ' inctax layouts.
                If openingtable.Rows(0).Item(38) = "YES" Then
                    If btype1 = "Inter State" Then
                        rptDoc = New reportsalesinterwithoutdis_inctax_hsn
                    Else
                        rptDoc = New reportsalesintrawithoutdis_inctax_HSN
                    End If

                Else


                    If billing_type = "NORMAL" Then
                        If purchase_type = "FULL" Then
                            If btype1 = "Inter State" Then
                                If btype2 = "Without Discount" Then
                                    rptDoc = New reportsalesinterwithoutdis_full_HSN1
                                ElseIf btype2 = "With Discount" Then
                                    rptDoc = New reportsalesinterwithdis_full_HSN
                                End If
                            Else
                                If btype2 = "Without Discount" Then
                                    rptDoc = New reportsalesintrawithoutdis_full_HSN
                                ElseIf btype2 = "With Discount" Then
                                    rptDoc = New reportsalesintrawithdis_full_HSN
                                End If
                            End If
                        Else
                            If btype1 = "Inter State" Then
                                If btype2 = "Without Discount" Then
                                    rptDoc = New reportsalesinterwithoutdis_HSN1
                                ElseIf btype2 = "With Discount" Then
                                    rptDoc = New reportsalesinterwithdis_hsn
                                End If
                            Else
                                If btype2 = "Without Discount" Then
                                    rptDoc = New reportsalesintrawithoutdis_HSN
                                ElseIf btype2 = "With Discount" Then
                                    rptDoc = New reportsalesintrawithdis_HSN
                                End If
                            End If
                        End If
                    Else
                        ' Every billing mode other than NORMAL lands here, so COMPOUND bills in
                        ' this turnover band also print on the MRP HSN layouts.
                        If purchase_type = "FULL" Then

                            ' minimize_roundoff NO keeps the standard full MRP HSN layouts; any
                            ' other value selects the round-off versions.
                            If chk_mini_round_off = "NO" Then
                                If btype1 = "Inter State" Then
                                    If btype2 = "Without Discount" Then
                                        rptDoc = New reportsalesinterwithoutdis_full_HSN_MRP
                                        ' The IGST rate argument is written as text into section 4
                                        ' of this layout. Of the layouts in this block, only the
                                        ' two without-discount, non-round-off ones receive rates:
                                        ' IGST for inter-state bills, CGST and SGST for
                                        ' intra-state bills.
                                        Dim obj3 = DirectCast(rptDoc.ReportDefinition.Sections(4).ReportObjects("txtIGSTSUM"), TextObject)
                                        obj3.Text = igstper
                                    ElseIf btype2 = "With Discount" Then
                                        rptDoc = New reportsalesinterwithdis_full_HSN_MRP
                                    End If
                                Else
                                    If btype2 = "Without Discount" Then
                                        rptDoc = New reportsalesintrawithoutdis_full_HSN_MRP1

                                        Dim obj3 = DirectCast(rptDoc.ReportDefinition.Sections(4).ReportObjects("txtCGSTSUM"), TextObject)
                                        obj3.Text = cgstPer
                                        Dim obj7 = DirectCast(rptDoc.ReportDefinition.Sections(4).ReportObjects("txtSGSTSUM"), TextObject)
                                        obj7.Text = sgstPer

                                    ElseIf btype2 = "With Discount" Then
                                        rptDoc = New reportsalesintrawithdis_full_HSN_MRP
                                    End If
                                End If
                            Else
                                If btype1 = "Inter State" Then
                                    If btype2 = "Without Discount" Then
                                        rptDoc = New reportsalesinterwithoutdis_full_HSN_MRP_roundoff
                                    ElseIf btype2 = "With Discount" Then
                                        rptDoc = New reportsalesinterwithdis_full_HSN_MRP_roundoff
                                    End If
                                Else
                                    If btype2 = "Without Discount" Then
                                        rptDoc = New reportsalesintrawithoutdis_full_HSN_MRP_rounding
                                    ElseIf btype2 = "With Discount" Then
                                        rptDoc = New reportsalesintrawithdis_full_HSN_MRP_roundoff
                                    End If
                                End If
                            End If

                        Else
                            If btype1 = "Inter State" Then
                                If btype2 = "Without Discount" Then
                                    rptDoc = New reportsalesinterwithoutdis_MRP_HSN
                                ElseIf btype2 = "With Discount" Then
                                    rptDoc = New reportsalesinterwithdis_MRP_HSN
                                End If
                            Else
                                If btype2 = "Without Discount" Then
                                    rptDoc = New reportsalesintrawithoutdis_MRP_HSN
                                ElseIf btype2 = "With Discount" Then
                                    rptDoc = New reportsalesintrawithdis_MRP_HSN
                                End If
                            End If
                        End If
                    End If
                End If

            Else
                ' Textile HSN layouts split on WITH MRP or not, then on state and discount.
                ' COMPOUND has no separate textile layout in this band.
                If billing_type = "WITH MRP" Then
                    If btype1 = "Inter State" Then
                        If btype2 = "Without Discount" Then
                            rptDoc = New reportsalesinterwithoutdis_textile_MRP_HSN
                        ElseIf btype2 = "With Discount" Then
                            rptDoc = New reportsalesinterwithdis_textile_MRP_HSN
                        End If
                    Else
                        If btype2 = "Without Discount" Then
                            rptDoc = New reportsalesintrawithoutdis_textile_MRP_HSN1
                        ElseIf btype2 = "With Discount" Then
                            rptDoc = New reportsalesintrawithdis_textile_MRP_HSN
                        End If
                    End If
                Else
                    If btype1 = "Inter State" Then
                        If btype2 = "Without Discount" Then
                            rptDoc = New reportsalesinterwithoutdis_textile_HSN
                        ElseIf btype2 = "With Discount" Then
                            rptDoc = New reportsalesinterwithdis_textile_HSN
                        End If
                    Else
                        If btype2 = "Without Discount" Then
                            rptDoc = New reportsalesintrawithoutdis_textile_HSN
                        ElseIf btype2 = "With Discount" Then
                            rptDoc = New reportsalesintrawithdis_textile_HSN
                        End If
                    End If
                End If
            End If
        End If

        ' Table order is fixed by each layout: table 0 takes the bill rows, table 1 the terms and
        ' table 2 the grouped lines. Table 2 is bound only in COMPUTER mode, and only when dt1 has
        ' rows.
        rptDoc.Database.Tables(0).SetDataSource(dt)

        rptDoc.Database.Tables(1).SetDataSource(dt11)
        If SoftType = "COMPUTER" Then
            If dt1.Rows.Count > 0 Then
                rptDoc.Database.Tables(2).SetDataSource(dt1)
            End If
        End If
        If from = "debit" Or from = "credit" Then
            ' Debit and credit reprints hand the chosen layout to deb_cre_head after binding, so
            ' whatever that call changes appears on the printed copy.
            deb_cre_head(btype1, billno, billdate, rptDoc)
        End If

        ' rptDoc.ToString returns the layout's type name, and that is what these strings are
        ' compared with. For the listed layouts the terms are bound to table 1 once more, but only
        ' when terms rows exist.
        If dt11.Rows.Count > 0 And (rptDoc.ToString = "Universal.reportsalesinterwithoutdis" Or rptDoc.ToString = "Universal.reportsalesinterwithdis" Or rptDoc.ToString = "Universal.reportsalesintrawithoutdis" Or rptDoc.ToString = "Universal.reportsalesintrawithdis" Or rptDoc.ToString = "Universal.reportcompountwithoutdisc" Or rptDoc.ToString = "Universal.reportcompowithdis" Or rptDoc.ToString = "Universal.reportgstcompowithoutdis" Or rptDoc.ToString = "Universal.reportgstcompohalfwithdisc" Or rptDoc.ToString = "reportsalesintrawithoutdis_short") Then
            rptDoc.Database.Tables(1).SetDataSource(dt11)

        End If

        Dim topmargin1 As Double
        Dim leftmargin1 As Double
        Dim bottommargin1 As Double
        Dim rightmargin1 As Double
        Dim noofitems As Integer

        ' Margins come from the size-8 settings helpers and are rounded to whole numbers by CInt
        ' when applied. The FULL (A4) path and the 21–25 item band never apply them.
        topmargin1 = fetchtopmargin8()
        leftmargin1 = fetchleftmargin8()
        bottommargin1 = fetchbottommargin8()
        rightmargin1 = fetchrightmargin8()
        noofitems = fetchnoofitems()
        ' When the configured count is zero or negative, the row count of the bound report is used
        ' instead.
        If noofitems < 0 Or noofitems = 0 Or noofitems = "-1" Then
            noofitems = rptDoc.Rows.Count
        End If
        Dim pdfRowIndex As Integer
        Dim height, heightPerItem, heightCalculationPONumberRow As Double
        Dim stringHeight As String
        Dim heightStringSplit As String
        Dim isNumericVal As Boolean
        Dim heightCalculationDotSymbolLogic As Integer
        Dim pdfRowIndexIncremented As Integer
        Dim colName As String

        ' pdfRowIndex is noofitems / 24 rounded up, which is the page count at 24 items per page,
        ' worked out from the number's text. A whole result parses as an integer and is used as
        ' is; otherwise the digits before the decimal separator, plus one, are taken. Example: 30
        ' items give 1.25, text "1.25", so 1 + 1 = 2 pages; 48 items give "2", so 2 pages.
        Dim NoOfRows_1 As Double = Val(noofitems) / 24

        heightCalculationPONumberRow = NoOfRows_1
        stringHeight = Convert.ToString(heightCalculationPONumberRow)
        isNumericVal = Int32.TryParse(stringHeight, heightCalculationPONumberRow)
        If isNumericVal = True Then
            pdfRowIndex = stringHeight
        Else
            ' Convert.ToString uses the current culture, so the separator is taken from that same
            ' culture. A comma-decimal culture writes "1,25" and still splits at the right place.
            heightCalculationDotSymbolLogic = stringHeight.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            heightStringSplit = stringHeight.Substring(0, heightCalculationDotSymbolLogic)
            pdfRowIndex = CDbl(heightStringSplit) + 1
        End If

        ' sss totals how many printed lines the subcategory texts need: each length is divided by
        ' 35 characters for COMPOUND or 27 otherwise, then rounded up with the same text method.
        ' Example: a 60-character subcategory gives 60 / 27 = 2.22, so 3 lines; an empty one gives
        ' 0. A DBNull subcategory cannot be assigned to colName and raises an error.
        Dim sss As Integer = 0
        If dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1
                colName = dt.Rows(i).Item("subcategory")
                'l is col length, m total length divided by line width, a is int of m
                Dim l As Double = colName.Length
                Dim m As Double

                If billing_type = "COMPOUND" Then
                    m = l / 35
                Else
                    m = l / 27
                End If

                Dim sd As Double
                sd = m
                Dim height_s As String
                height_s = Convert.ToString(sd)
                Dim isNumericVal_s As Boolean
                Dim heightCalculationDotSymbolLogic_s As Integer
                Dim heightStringSplit_s As String
                Dim a As Integer
                isNumericVal_s = Int32.TryParse(height_s, sd)
                If isNumericVal_s = True Then

                    a = height_s
                Else
                    heightCalculationDotSymbolLogic_s = height_s.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    heightStringSplit_s = height_s.Substring(0, heightCalculationDotSymbolLogic_s)
                    a = CDbl(heightStringSplit_s) + 1
                End If
                sss = sss + a
            Next
        End If

        ' Roll length for non-FULL purchase types is 180 plus 7.5 per item; for example, 10 items
        ' give 255. FULL leaves height at 0 and prints on A4 further down.
        If purchase_type = "FULL" Then
        Else
            height = 180 + ((noofitems) * 7.5)
        End If

        ' Non-FULL purchase types print on roll or 8-inch stock. On Windows NT a custom paper size
        ' of width 210.058 and the computed height is first registered on the default printer; on
        ' any other platform a fixed 8-inch size is chosen by item count.
        If Not purchase_type = "FULL" Then
            If PlatformID.Win32NT = Environment.OSVersion.Platform Then
                Try
                    ' Registration failures are ignored. Printing continues, and the lookup below
                    ' may then not find the paper name, leaving kind at 0.
                    ZENROTORCustomPrintForm.ZENROTORCustomPrintForm.AddCustomPaperSizeToDefaultPrinter("ZENROTOR 104mm * Receipt Length", 210.058, height)
                Catch ex As Exception

                End Try

                ' A new PrintDocument exposes the default printer's paper list, and a paper is
                ' matched only by its exact name.
                Dim ps As New System.Drawing.Printing.PrintDocument
                Dim kind As Integer
                For i As Integer = 0 To ps.PrinterSettings.PaperSizes.Count - 1
                    If ps.PrinterSettings.PaperSizes(i).PaperName = "ZENROTOR 104mm * Receipt Length" Then
                        ' The public Kind property reports Custom for driver-defined forms.
                        ' Reading the private kind field by reflection gives the driver's own
                        ' paper number, which is then assigned as Crystal's PaperSize.
                        kind = CType(ps.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(ps.PrinterSettings.PaperSizes(i)), Integer)
                        Exit For
                    End If
                Next
                Try
                    ' A COMException on setting the paper size is ignored, and printing goes ahead
                    ' with whatever size the report already had.
                    rptDoc.PrintOptions.PaperSize = kind
                Catch ex1 As System.Runtime.InteropServices.COMException
                End Try
                rptDoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin1), CInt(topmargin1), CInt(rightmargin1), CInt(bottommargin1)))
                If SoftType = "COMPUTER" Then
                    Dim D1 As Integer
                    For D1 = 1 To 2
                        ' COMPUTER mode prints pages 1 to 2 twice, giving two copies; other modes
                        ' print page 1 once.
                        rptDoc.PrintToPrinter(1, False, 1, 2)
                    Next
                Else
                    rptDoc.PrintToPrinter(1, False, 1, 1)
                End If

                rptDoc.Refresh()
            Else

                ' Settings position 10 set to NO or COMHALF picks the stepped 8-inch sizes: up to
                ' 5 items on 8x6.5in, 6–10 on 8x7.5in, 11–15 on 8x8.5in, 16–20 on 8x9.5in, 21–25
                ' on 8x12in, and above 25 on 8x11in across pdfRowIndex pages. Each name must exist
                ' on the default printer, otherwise kind stays 0.
                If ((openingtable.Rows(0).Item(10) = "NO" Or openingtable.Rows(0).Item(10) = "COMHALF")) Then

                    If (noofitems <= 5) Then
                        Dim ps As New System.Drawing.Printing.PrintDocument
                        Dim kind As Integer
                        For i As Integer = 0 To ps.PrinterSettings.PaperSizes.Count - 1
                            If ps.PrinterSettings.PaperSizes(i).PaperName = "8x6.5in" Then
                                kind = CType(ps.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(ps.PrinterSettings.PaperSizes(i)), Integer)
                                Exit For
                            End If
                        Next
                        rptDoc.PrintOptions.PaperSize = kind
                        rptDoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin1), CInt(topmargin1), CInt(rightmargin1), CInt(bottommargin1)))
                        If SoftType = "COMPUTER" Then
                            Dim D1 As Integer
                            For D1 = 1 To 2
                                rptDoc.PrintToPrinter(1, False, 1, 2)
                            Next
                        Else
                            rptDoc.PrintToPrinter(1, False, 1, 1)
                        End If


                        rptDoc.Refresh()

                    ElseIf ((noofitems > 5) And (noofitems <= 10)) Then
                        Dim ps As New System.Drawing.Printing.PrintDocument
                        Dim kind As Integer
                        For i As Integer = 0 To ps.PrinterSettings.PaperSizes.Count - 1
                            If ps.PrinterSettings.PaperSizes(i).PaperName = "8x7.5in" Then
                                kind = CType(ps.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(ps.PrinterSettings.PaperSizes(i)), Integer)
                                Exit For
                            End If
                        Next
                        rptDoc.PrintOptions.PaperSize = kind
                        rptDoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin1), CInt(topmargin1), CInt(rightmargin1), CInt(bottommargin1)))
                        If SoftType = "COMPUTER" Then
                            Dim D1 As Integer
                            For D1 = 1 To 2
                                rptDoc.PrintToPrinter(1, False, 1, 2)
                            Next
                        Else
                            rptDoc.PrintToPrinter(1, False, 1, 1)
                        End If


                        rptDoc.Refresh()

                    ElseIf ((noofitems > 10) And (noofitems <= 15)) Then
                        Dim ps As New System.Drawing.Printing.PrintDocument
                        Dim kind As Integer
                        For i As Integer = 0 To ps.PrinterSettings.PaperSizes.Count - 1
                            If ps.PrinterSettings.PaperSizes(i).PaperName = "8x8.5in" Then
                                kind = CType(ps.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(ps.PrinterSettings.PaperSizes(i)), Integer)
                                Exit For
                            End If
                        Next
                        rptDoc.PrintOptions.PaperSize = kind
                        rptDoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin1), CInt(topmargin1), CInt(rightmargin1), CInt(bottommargin1)))
                        If SoftType = "COMPUTER" Then
                            Dim D1 As Integer
                            For D1 = 1 To 2
                                rptDoc.PrintToPrinter(1, False, 1, 2)
                            Next
                        Else
                            rptDoc.PrintToPrinter(1, False, 1, 1)
                        End If


                        rptDoc.Refresh()

                    ElseIf ((noofitems > 15) And (noofitems <= 20)) Then
                        Dim ps As New System.Drawing.Printing.PrintDocument
                        Dim kind As Integer
                        For i As Integer = 0 To ps.PrinterSettings.PaperSizes.Count - 1
                            If ps.PrinterSettings.PaperSizes(i).PaperName = "8x9.5in" Then
                                kind = CType(ps.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(
                                ps.PrinterSettings.PaperSizes(i)), Integer)
                                Exit For
                            End If
                        Next
                        rptDoc.PrintOptions.PaperSize = kind
                        rptDoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin1), CInt(topmargin1), CInt(rightmargin1), CInt(bottommargin1)))
                        If SoftType = "COMPUTER" Then
                            Dim D1 As Integer
                            For D1 = 1 To 2
                                rptDoc.PrintToPrinter(1, False, 1, 2)
                            Next
                        Else
                            rptDoc.PrintToPrinter(1, False, 1, 1)
                        End If


                        rptDoc.Refresh()

                    ElseIf ((noofitems > 20) And (noofitems <= 25)) Then
                        Dim ps As New System.Drawing.Printing.PrintDocument
                        Dim kind As Integer
                        For i As Integer = 0 To ps.PrinterSettings.PaperSizes.Count - 1
                            If ps.PrinterSettings.PaperSizes(i).PaperName = "8x12in" Then
                                kind = CType(ps.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(
                                ps.PrinterSettings.PaperSizes(i)), Integer)
                                Exit For
                            End If
                        Next
                        rptDoc.PrintOptions.PaperSize = kind
                        ' In the 21–25 band, printing happens only when the bound report's own row
                        ' count is also 21–25. A configured count in this band with any other row
                        ' count prints nothing.
                        If rptDoc.Rows.Count > 20 And rptDoc.Rows.Count <= 25 Then
                            If SoftType = "COMPUTER" Then
                                Dim D1 As Integer
                                For D1 = 1 To 2
                                    rptDoc.PrintToPrinter(1, False, 1, 2)
                                Next
                            Else
                                rptDoc.PrintToPrinter(1, False, 1, 1)
                            End If


                            rptDoc.Refresh()
                        End If
                    ElseIf (noofitems > 25) Then
                        Dim ps As New System.Drawing.Printing.PrintDocument
                        Dim kind As Integer
                        For i As Integer = 0 To ps.PrinterSettings.PaperSizes.Count - 1
                            If ps.PrinterSettings.PaperSizes(i).PaperName = "8x11in" Then
                                kind = CType(ps.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(
                                ps.PrinterSettings.PaperSizes(i)), Integer)
                                Exit For
                            End If
                        Next
                        rptDoc.PrintOptions.PaperSize = kind
                        rptDoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin1), CInt(topmargin1), CInt(rightmargin1), CInt(bottommargin1)))
                        ' Bills above 25 items print pages 1 to pdfRowIndex; for example, 30 items
                        ' print pages 1 and 2.
                        rptDoc.PrintToPrinter(1, False, 1, pdfRowIndex)

                        rptDoc.Refresh()
                    End If
                Else
                    ' Other paper schemes use only two sizes. Under 15 items, 8x9.5in is used with
                    ' the usual one-page print, or two copies in COMPUTER mode; otherwise 8x11in
                    ' is used across pdfRowIndex pages.
                    If noofitems < 15 Then
                        Dim ps As New System.Drawing.Printing.PrintDocument
                        Dim kind As Integer
                        For i As Integer = 0 To ps.PrinterSettings.PaperSizes.Count - 1
                            If ps.PrinterSettings.PaperSizes(i).PaperName = "8x9.5in" Then
                                kind = CType(ps.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(
                                ps.PrinterSettings.PaperSizes(i)), Integer)
                                Exit For
                            End If
                        Next
                        rptDoc.PrintOptions.PaperSize = kind
                        rptDoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin1), CInt(topmargin1), CInt(rightmargin1), CInt(bottommargin1)))
                        If SoftType = "COMPUTER" Then
                            Dim D1 As Integer
                            For D1 = 1 To 2
                                rptDoc.PrintToPrinter(1, False, 1, 2)
                            Next
                        Else
                            rptDoc.PrintToPrinter(1, False, 1, 1)
                        End If

                        rptDoc.Refresh()
                    Else
                        Dim ps As New System.Drawing.Printing.PrintDocument
                        Dim kind As Integer
                        For i As Integer = 0 To ps.PrinterSettings.PaperSizes.Count - 1
                            If ps.PrinterSettings.PaperSizes(i).PaperName = "8x11in" Then
                                kind = CType(ps.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(
                                ps.PrinterSettings.PaperSizes(i)), Integer)
                                Exit For
                            End If
                        Next
                        rptDoc.PrintOptions.PaperSize = kind
                        rptDoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin1), CInt(topmargin1), CInt(rightmargin1), CInt(bottommargin1)))
                        rptDoc.PrintToPrinter(1, False, 1, pdfRowIndex)

                        rptDoc.Refresh()
                    End If
                End If
            End If
        Else
            ' FULL purchase type takes the A4 path. The A4 paper number is looked up the same way,
            ' and the page count comes from formatting the whole report.
            Dim ps_1 As New System.Drawing.Printing.PrintDocument
            Dim kind_1 As Integer
            For i As Integer = 0 To ps_1.PrinterSettings.PaperSizes.Count - 1
                If ps_1.PrinterSettings.PaperSizes(i).PaperName = "A4" Then
                    kind_1 = CType(ps_1.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(
                    ps_1.PrinterSettings.PaperSizes(i)), Integer)
                    Exit For
                End If
            Next

            Dim comid As String = fetch_company()
            Dim page As Integer
            ' Two labelled copies are printed only in the HSN band, for non-textile bills under
            ' NORMAL or WITH MRP billing with FULL purchase; the chosen layout must hold
            ' txtprintno in section 1. Every other layout prints one copy of all its pages.
            If dup_status = "Yes" Then
                If (turnover <> "Less than INR 1.5 Cr" And numtype = 0 And billing_type = "NORMAL" And purchase_type = "FULL") Or (turnover <> "Less than INR 1.5 Cr" And numtype = 0 And billing_type = "WITH MRP" And purchase_type = "FULL") Then
                    Dim rp As Integer

                    ' GetLastPageNumber formats the whole report to count its pages, so each copy
                    ' prints from page 1 to the last page.
                    rp = (rptDoc.FormatEngine.GetLastPageNumber(New ReportPageRequestContext()))
                    Dim printno As Integer

                    For printno = 1 To 2
                        ' The same text object is relabelled before each print: Original for the
                        ' first copy and Duplicate for the second.
                        Dim obj3 = DirectCast(rptDoc.ReportDefinition.Sections(1).ReportObjects("txtprintno"), TextObject)
                        If printno = 1 Then
                            obj3.Text = "Original"
                        ElseIf printno = 2 Then
                            obj3.Text = "Duplicate"
                        End If

                        rptDoc.PrintToPrinter(1, False, 1, rp)
                    Next
                Else
                    page = (rptDoc.FormatEngine.GetLastPageNumber(New ReportPageRequestContext()))
                    rptDoc.PrintToPrinter(1, False, 1, page)
                End If
            Else
                ' Without the duplicate flag, the report is exported as a PDF under C:\PrintFiles,
                ' named after the form's invoice box rather than billno. The PDF is handed to
                ' PrintFunction, and the report is also printed directly across all its pages.
                page = (rptDoc.FormatEngine.GetLastPageNumber(New ReportPageRequestContext()))
                ' File.Exists reports only files, so this removes a file named PrintFiles. A
                ' folder of that name is left untouched, and the PDF path points inside it.
                If IO.File.Exists("C:\PrintFiles") Then
                    IO.File.Delete("C:\PrintFiles")
                End If
                rptDoc.ExportToDisk(ExportFormatType.PortableDocFormat, "C:\PrintFiles\Print" & txtInvoiceNo.Text & ".pdf")
                PrintFunction("C:\PrintFiles\Print" & txtInvoiceNo.Text & ".pdf")
                rptDoc.PrintToPrinter(1, False, 1, page)
            End If
            rptDoc.Refresh()
        End If
        ' Close and Dispose run after every print path, releasing the report engine's hold on the
        ' layout and its bound data.
        rptDoc.Close()
        rptDoc.Dispose()
    End Sub

End Class
