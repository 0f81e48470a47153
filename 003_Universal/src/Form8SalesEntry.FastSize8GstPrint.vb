' Prints the latest saved sales bill on a receipt printer through Crystal Reports, and handles two
' small form events. The print routine loads the rows of the highest-numbered bill, the terms
' table and, in COMPUTER mode, a grouped item summary. It then reads the company settings to pick
' one of many report layouts, binds the tables, sizes a custom paper form from the item count,
' applies stored margins and sends one copy to the printer. The discount check box switches which
' discount boxes can be edited, according to the company's discount mode, and a toolbar button
' normalises the invoice number before a print call. The print routine writes dt, which is not
' local to it, so dt keeps the printed bill's rows after the call.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Data.Odbc
Imports System.Data
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.CodeDom
Imports System.Reflection
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region


#Region "prints report 8 in starlet printer ON 18/09/2014"
    ''' <summary>
    ''' Builds and prints the most recent bill. The tables are filled first because the layout
    ''' choice reads column values from dt. Only then is the chosen report bound, sized and printed.
    ''' Each layout's table 0 takes the All_Bill_Master columns and table 1 the terms rows; table 2
    ''' takes the grouped summary, in COMPUTER mode only.
    ''' </summary>
    Sub report8print_withsize8GST_fast()

        Dim paperSize As Integer
        Dim total_bill_amt As String
        Dim billtype As String
        Dim con As connection = New connection
        Dim billTypeInPrint As String
        Dim rpt As ReportDocument = New ReportDocument
        ''***added on 26/08/11
        Dim cmd2 As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter 'cmd for company
        Dim cmd7 As New SqlClient.SqlDataAdapter
        Dim cmd4 As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter
        Dim cmd3 As SqlClient.SqlDataAdapter
        Dim dt2 As DataTable = New DataTable
        dt2.Rows.Clear()
        Dim ir As Integer = 0
        Dim qr1 As String
        ' COMPUTER mode fills an extra summary table from ALL_BILL_MASTER1. It groups rows by
        ' company, item, batch, tax, price and subcategory and sums quantity and total, so
        ' repeated lines of one item print once. For example, rows of 2 and 3 units at 50 with
        ' totals 100 and 150 become qty 5, total 250. The bill query in this mode takes only the
        ' top row.
        If SoftType = "COMPUTER" Then 'added ON 12/05/2011 
            Dim qr2 As String = "SELECT        company, Item_name, batchcode, Tax, Unit_Price, SUM(Qty) AS qty, SUM(Total) AS Total, subcategory FROM  ALL_BILL_MASTER1 GROUP BY company, Item_name, batchcode, Tax, Unit_Price, subcategory"
            cmd7 = New SqlClient.SqlDataAdapter(qr2, con.dupcon())
            cmd7.Fill(dt2)
            ir = dt2.Rows.Count()

            qr1 = "select top 1 company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"

        Else
            ' Other modes read every line of the bill with the highest Bill_No. This query also
            ' returns the cess_new and fina_year columns, which the COMPUTER query leaves out.
            qr1 = "select company1,Caption,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,batchcode,subcategory,roundoff,decno,num2words,BillTypeInPrint,CashCredit,forcom,roundto_one,remarks,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,cess_new,fina_year from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
        End If
        cmd2 = New SqlClient.SqlDataAdapter(qr1, con.dupcon())


        ' dt is assigned here rather than declared, so after the call it still holds the printed
        ' bill's rows.
        dt = New DataTable

        cmd2.Fill(dt)

        Dim dt1 As DataTable = New DataTable
        ' Every row of terms is bound to the report's second table.
        Dim query4 As String = "select * from terms"
        cmd3 = New SqlClient.SqlDataAdapter(query4, con.dupcon())
        cmd3.Fill(dt1)
        Dim tottax As String
        Dim state As String
        Dim header As String
        Dim count As Integer

        Dim dt16 As DataTable = New DataTable
        dt16 = op.selecttype(com.fetch_company)
        ' Column 9 of the company settings row marks textile businesses. A count of 1 sends the
        ' selection below into the textile layouts, and 0 sends it into the general ones.
        If dt16.Rows(0).Item(9) = "TEXTILE" Or dt16.Rows(0).Item(9) = "TEXTILE_BARCODE" Then
            count = 1
        Else
            count = 0
        End If

        header = "Without Discount"
        Dim i As Integer


        If SoftType = "COMPUTER" Then


        Else
            ' The bill counts as discounted if any line has a non-null, non-zero value in column
            ' 28 (dis). One such line is enough to switch every layout choice to its With Discount
            ' variant. COMPUTER mode skips this check and keeps header at Without Discount.
            For i = 0 To dt.Rows.Count - 1
                If Not IsDBNull(dt.Rows(i).Item(28)) Then
                    If dt.Rows(i).Item(28) <> 0 And dt.Rows(i).Item(28) <> Nothing Then
                        header = "With Discount"
                    End If
                End If
            Next
        End If


        ' The turnover band, billing mode, full or half bill type (cpmpo_type) and short-print
        ' flag are read by column name from the first settings row.
        tottax = dt16.Rows(0).Item("Turnover")
        ' Column 14 is the company field of the bill query. The value "Inter State" selects the
        ' inter-state layouts, and any other value selects the intra-state ones.
        state = dt.Rows(0).Item(14)
        billTypeInPrint = dt16.Rows(0).Item("billing_mode")
        billtype = dt16.Rows(0).Item("cpmpo_type")
        Dim short_print As String
        short_print = dt16.Rows(0).Item("form_8_short_print")

        ' Layout selection is a decision tree on turnover band, textile flag, inclusive-tax flag
        ' (settings column 38), billing mode, bill type, state and discount. The lower turnover
        ' band uses the plain layouts and any other band uses the _HSN variants. Example: low
        ' band, not textile, column 38 not YES, billing NORMAL, type not FULL, intra-state, no
        ' discount and short print on gives reportsalesintrawithoutdis_short.
        If tottax = "Less than INR 1.5 Cr" Then
            If count = 0 Then
                ' A YES in settings column 38 overrides both billing mode and discount, and picks
                ' the inclusive-tax layout for the state.
                If dt16.Rows(0).Item(38) = "YES" Then
                    'retail
                    If state = "Inter State" Then
                        rpt = New reportsalesinterwithoutdis_inctax  'added on 06022012
                    Else
                        rpt = New reportsalesintrawithoutdis_inctax  'added on 06022012
                    End If
                ElseIf billTypeInPrint = "NORMAL" Then
                    If billtype = "FULL" Then
                        If state = "Inter State" Then

                            If header = "Without Discount" Then
                                rpt = New reportsalesinterwithoutdis_full   'added on 15-09-2010
                            ElseIf header = "With Discount" Then
                                rpt = New reportsalesinterwithdis_full  'added on 26/09/2011
                            End If
                        Else
                            If header = "Without Discount" Then
                                rpt = New reportsalesintrawithoutdis_full  '*************added on 19-08-08 for reportsalesintrawithoutdis_full
                            ElseIf header = "With Discount" Then
                                rpt = New reportsalesintrawithdis_full   '*********added on 15/09/2010
                            End If
                        End If
                    Else
                        If state = "Inter State" Then

                            If header = "Without Discount" Then
                                rpt = New reportsalesinterwithoutdis   'added on 15-09-2010
                            ElseIf header = "With Discount" Then
                                rpt = New reportsalesinterwithdis  'added on 26/09/2011
                            End If
                        Else
                            If header = "Without Discount" Then
                                ' The short-print flag only matters for intra-state, undiscounted,
                                ' non-full NORMAL bills in the lower band.
                                If short_print = True Then
                                    rpt = New reportsalesintrawithoutdis_short 'added 11-02-2019
                                Else
                                    rpt = New reportsalesintrawithoutdis  '*************added on 19-08-08 for reportsalesintrawithoutdis_full
                                End If

                            ElseIf header = "With Discount" Then
                                rpt = New reportsalesintrawithdis   '*********added on 15/09/2010
                            End If
                        End If
                    End If
                ElseIf billTypeInPrint = "COMPOUND" Then
                    ' In COMPOUND mode a full bill uses the computer layout in COMPUTER mode and
                    ' the compound layout otherwise. A half bill uses the fast GST compound
                    ' layouts whether it is combined or separate.
                    If billtype = "FULL" Then
                        If header = "Without Discount" Then
                            If SoftType = "COMPUTER" Then
                                rpt = New computer
                            Else
                                rpt = New reportcompountwithoutdisc
                            End If
                        ElseIf header = "With Discount" Then
                            rpt = New reportcompowithdis   'added on 18-9-2010
                        End If
                    Else
                        'for GST combine and separate bill has same bill format

                        If header = "Without Discount" Then

                            rpt = New reportgstcompowithoutdis_fast
                        ElseIf header = "With Discount" Then
                            rpt = New reportgstcompohalfwithdisc_fast
                        End If
                    End If
                Else


                    ' Any billing mode other than NORMAL and COMPOUND falls through to the MRP
                    ' layouts.
                    If state = "Inter State" Then      '12-02-2022
                        If header = "Without Discount" Then
                            rpt = New reportsalesinterwithoutdis_MRP
                        ElseIf header = "With Discount" Then
                            rpt = New reportsalesinterwithdis_MRP
                        End If
                    Else
                        If header = "Without Discount" Then
                            rpt = New reportsalesintrawithoutdis_MRP
                        ElseIf header = "With Discount" Then
                            rpt = New reportsalesintrawithdis_MRP
                        End If
                    End If

                End If
            Else

                ' Textile companies in the lower band choose between MRP layouts, the compound
                ' half layout and plain textile layouts, split by state and discount.
                If billTypeInPrint = "WITH MRP" Then '' added ON 01-03-2024
                    If state = "Inter State" Then
                        If header = "Without Discount" Then
                            rpt = New reportsalesinterwithoutdis_textile_MRP
                        ElseIf header = "With Discount" Then
                            rpt = New reportsalesinterwithdis_textile_MRP
                        End If
                    Else
                        If header = "Without Discount" Then
                            rpt = New reportsalesintrawithoutdis_textile_MRP
                        ElseIf header = "With Discount" Then
                            rpt = New reportsalesintrawithdis_textile_MRP
                        End If

                    End If

                ElseIf billTypeInPrint = "COMPOUND" Then
                    If billtype = "FULL" Then

                    Else
                        rpt = New textile_com_half
                    End If

                Else
                    If state = "Inter State" Then
                        If header = "Without Discount" Then
                            rpt = New reportsalesinterwithoutdis_textile
                        ElseIf header = "With Discount" Then
                            rpt = New reportsalesinterwithdis_textile
                        End If

                    Else
                        If header = "Without Discount" Then
                            rpt = New reportsalesintrawithoutdis_textile
                        ElseIf header = "With Discount" Then
                            rpt = New reportsalesintrawithdis_textile
                        End If

                    End If
                End If
            End If
        Else


            ' In the higher band the billing mode is only tested for NORMAL. Any other mode is
            ' decided by bill type alone: FULL gives the _full_HSN_MRP layouts and anything else
            ' gives the _MRP_HSN layouts.
            If count = 0 Then
                If dt16.Rows(0).Item(38) = "YES" Then
                    'retail
                    If state = "Inter State" Then
                        rpt = New reportsalesinterwithoutdis_inctax_hsn   'added on 06022012
                    Else
                        rpt = New reportsalesintrawithoutdis_inctax_HSN  'added on 06022012
                    End If
                ElseIf billTypeInPrint = "NORMAL" Then
                    If billtype = "FULL" Then
                        If state = "Inter State" Then

                            If header = "Without Discount" Then
                                rpt = New reportsalesinterwithoutdis_full_HSN    'added on 15-09-2010
                            ElseIf header = "With Discount" Then
                                rpt = New reportsalesinterwithdis_full_HSN  'added on 26/09/2011
                            End If
                        Else
                            If header = "Without Discount" Then
                                rpt = New reportsalesintrawithoutdis_full_HSN  '*************added on 19-08-08 for reportsalesintrawithoutdis_full
                            ElseIf header = "With Discount" Then
                                rpt = New reportsalesintrawithdis_full_HSN   '*********added on 15/09/2010
                            End If
                        End If
                    Else
                        ' Non-full NORMAL bills here reuse the full HSN layouts, except for the
                        ' intra-state discounted case, which has its own layout.
                        If state = "Inter State" Then

                            If header = "Without Discount" Then
                                rpt = New reportsalesinterwithoutdis_full_HSN    'added on 15-09-2010
                            ElseIf header = "With Discount" Then
                                rpt = New reportsalesinterwithdis_full_HSN  'added on 26/09/2011
                            End If
                        Else
                            If header = "Without Discount" Then
                                rpt = New reportsalesintrawithoutdis_full_HSN   '*************added on 19-08-08 for reportsalesintrawithoutdis_full
                            ElseIf header = "With Discount" Then
                                rpt = New reportsalesintrawithdis_HSN  '*********added on 15/09/2010
                            End If
                        End If
                    End If
                ElseIf billtype = "FULL" Then
                    If state = "Inter State" Then

                        If header = "Without Discount" Then
                            rpt = New reportsalesinterwithoutdis_full_HSN_MRP    'added on 15-09-2010
                        ElseIf header = "With Discount" Then
                            rpt = New reportsalesinterwithdis_full_HSN_MRP  'added on 26/09/2011
                        End If
                    Else
                        If header = "Without Discount" Then
                            rpt = New reportsalesintrawithoutdis_full_HSN_MRP1  '*************added on 19-08-08 for reportsalesintrawithoutdis_full --'modified 11-02-2019
                        ElseIf header = "With Discount" Then
                            rpt = New reportsalesintrawithdis_full_HSN_MRP   '*********added on 15/09/2010
                        End If
                    End If
                Else
                    If state = "Inter State" Then

                        If header = "Without Discount" Then
                            rpt = New reportsalesinterwithoutdis_MRP_HSN    'added on 15-09-2010
                        ElseIf header = "With Discount" Then
                            rpt = New reportsalesinterwithdis_MRP_HSN  'added on 26/09/2011
                        End If
                    Else
                        If header = "Without Discount" Then
                            rpt = New reportsalesintrawithoutdis_MRP_HSN   '*************added on 19-08-08 for reportsalesintrawithoutdis_full
                        ElseIf header = "With Discount" Then
                            rpt = New reportsalesintrawithdis_MRP_HSN  '*********added on 15/09/2010
                        End If
                    End If
                End If
            Else

                ' Textile companies in this band have only MRP and plain HSN textile layouts, so
                ' compound mode lands on the plain ones.
                If billTypeInPrint = "WITH MRP" Then '' added ON 01-03-2024
                    If state = "Inter State" Then
                        If header = "Without Discount" Then
                            rpt = New reportsalesinterwithoutdis_textile_MRP_HSN
                        ElseIf header = "With Discount" Then
                            rpt = New reportsalesinterwithdis_textile_MRP_HSN
                        End If
                    Else
                        If header = "Without Discount" Then
                            rpt = New reportsalesintrawithoutdis_textile_MRP_HSN
                        ElseIf header = "With Discount" Then
                            rpt = New reportsalesintrawithdis_textile_MRP_HSN
                        End If

                    End If
                Else
                    If state = "Inter State" Then
                        If header = "Without Discount" Then
                            rpt = New reportsalesinterwithoutdis_textile_HSN
                        ElseIf header = "With Discount" Then
                            rpt = New reportsalesinterwithdis_textile_HSN
                        End If

                    Else
                        If header = "Without Discount" Then
                            rpt = New reportsalesintrawithoutdis_textile_HSN
                        ElseIf header = "With Discount" Then
                            rpt = New reportsalesintrawithdis_textile_HSN
                        End If

                    End If
                End If
            End If
        End If


        ' Crystal binds by table position, so dt must go to index 0 and the terms to index 1. The
        ' summary table is bound only in COMPUTER mode.
        rpt.Database.Tables(0).SetDataSource(dt)
        rpt.Database.Tables(1).SetDataSource(dt1)
        If SoftType = "COMPUTER" Then
            rpt.Database.Tables(2).SetDataSource(dt2)
        End If


        If dt1.Rows.Count > 0 And (rpt.ToString = "Universal.reportsalesinterwithoutdis" Or rpt.ToString = "Universal.reportsalesinterwithdis" Or rpt.ToString = "Universal.reportsalesintrawithoutdis" Or rpt.ToString = "Universal.reportsalesintrawithdis" Or rpt.ToString = "Universal.reportcompountwithoutdisc" Or rpt.ToString = "Universal.reportcompowithdis" Or rpt.ToString = "Universal.reportgstcompowithoutdis" Or rpt.ToString = "Universal.reportgstcompohalfwithdisc" Or rpt.ToString = "reportsalesintrawithoutdis_short") Then
            rpt.Database.Tables(1).SetDataSource(dt1)
        End If

        Dim marginBottom As Double

        Dim marginTop, marginLeft, marginRight As Double

        ' The four margins come from stored print settings. CInt turns them into whole numbers
        ' when they are applied, rounding halves to even.
        marginTop = fetchtopmargin8()
        marginLeft = fetchleftmargin8()
        marginBottom = fetchbottommargin8()
        marginRight = fetchrightmargin8()

        Dim noOfItems As Integer
        noOfItems = fetchnoofitems()
        ' A stored item count of zero or less falls back to the report's own row count, so the
        ' paper length then follows the bill's lines.
        If noOfItems < 0 Or noOfItems = 0 Or noOfItems = "-1" Then
            noOfItems = rpt.Rows.Count
        End If

        Dim Height As Double

        Height = 0
        ' Paper length grows linearly with the item count: a fixed 170 plus 9.5 per line. For
        ' example, 10 lines give 170 + 95 = 265, which is passed with a width of 200 to the custom
        ' paper entry.
        Height = 170 + (noOfItems * 9.5)
        ' Any failure to register the custom paper size is swallowed. Printing continues with
        ' whatever size the lookup below finds.
        Try

            ZENROTORCustomPrintForm.ZENROTORCustomPrintForm.AddCustomPaperSizeToDefaultPrinter("ZENROTOR 104mm * Receipt Length", 200, Height)
        Catch ex As Exception

        End Try
        Dim objPrinterName As New PrintDocument
        Dim i1 As Integer = 0

        ' Scans the default printer's paper sizes for the custom entry by name. The private kind
        ' field is read by reflection because it holds the driver's raw numeric id, while the
        ' public Kind property returns Custom for ids outside the standard range. If no entry
        ' matches, paperSize stays 0.
        For i1 = 0 To objPrinterName.PrinterSettings.PaperSizes.Count - 1
            If objPrinterName.PrinterSettings.PaperSizes(i1).PaperName = "ZENROTOR 104mm * Receipt Length" Then
                paperSize = CInt(objPrinterName.PrinterSettings.PaperSizes.Item(i1).GetType().GetField("kind", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(objPrinterName.PrinterSettings.PaperSizes.Item(i1)))

                Exit For
            End If
        Next


        ' Crystal's PaperSize is set to that raw id so the report prints on the custom form. The
        ' stored margins are applied afterwards.
        rpt.PrintOptions.PaperSize = paperSize
        rpt.PrintOptions.ApplyPageMargins(New PageMargins(CInt(marginLeft), CInt(marginTop), CInt(marginRight), CInt(marginBottom)))

        ' PrintToPrinter sends one uncollated copy of page 1 only. The Finally block closes and
        ' disposes the report even if printing throws.
        Try
            rpt.PrintToPrinter(1, False, 1, 1)
            rpt.Refresh()
        Finally
            rpt.Close()
            rpt.Dispose()
        End Try

    End Sub
#End Region

#Region "check box checked changed"
    ''' <summary>
    ''' Re-evaluates which discount inputs can be edited each time the box toggles. Checked means
    ''' the discount is entered as an amount ("Dis") and unchecked as a percentage ("Dis%"). Column
    ''' 4 of the company settings chooses between item-wise and bill-level discount.
    ''' </summary>
    Private Sub chkdis_CheckedChanged(sender As Object, e As EventArgs) Handles chkdis.CheckedChanged

        Dim dt As New DataTable
        dt = op.selecttype(com.fetch_company)
        ' Both boxes are disabled first, so each branch only has to enable the ones it needs.
        txtItemdis.Enabled = False
        txtdis.Enabled = False
        ' Item-wise mode keeps the per-item box enabled and both bill-level boxes disabled. Only
        ' the label follows the check box.
        If dt.Rows(0).Item(4) = "Itemwise" Then
            txtItemdis.Enabled = True
            txtdis.Enabled = False
            txtDisPer.Enabled = False
            If chkdis.Checked = False Then
                lblDisc.Text = "Dis%"
            Else
                lblDisc.Text = "Dis"
            End If

        Else
            ' Bill-level mode enables exactly one of the percentage and amount boxes. It also
            ' resets the item discount box to 0 and disables it, so no stale per-item value stays
            ' there.
            If chkdis.Checked = False Then
                txtDisPer.Enabled = True
                txtdis.Enabled = False
                lblDisc.Text = "Dis%"
            Else
                lblDisc.Text = "Dis"
                txtDisPer.Enabled = False
                txtdis.Enabled = True
            End If
            txtItemdis.Text = 0
            txtItemdis.Enabled = False

        End If
    End Sub
#End Region

#Region "female saree print key event"
    ''' <summary>
    ''' Normalises the invoice box in place, trimming it and upper-casing it so the user sees the
    ''' normalised text, then calls Printrf with an empty argument.
    ''' </summary>
    Private Sub ButtonItem3_Click(sender As Object, e As EventArgs) Handles ButtonItem3.Click
        txtInvoiceNo.Text = txtInvoiceNo.Text.Trim.ToUpper
        Printrf("")
    End Sub
#End Region


End Class
