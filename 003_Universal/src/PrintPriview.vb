Imports Universal.ZENROTORCustomPrintForm.ZENROTORCustomPrintForm
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System
Imports CrystalDecisions
''' <summary>
''' A print-preview form that builds one Crystal report per load and shows it in
''' CrystalReportViewer1, or sends a quotation straight to the printer. On load, the text of
''' lblprint selects the report layout and its data source. The data comes from tables exposed by
''' other report forms, from the public dtSal table, or from SQL queries run on con.dupcon. EntryNo
''' and SimpleQtn must be set before the quotation branch or Button2 runs, and dtSal must be filled
''' before any branch that binds it. Button1 exports the sales tax layout to an Excel file, and
''' Button2 prints the quotation on a custom paper size.
''' </summary>
Public Class PrintPriview
    ''' <summary>
    ''' Supplies dupcon, the connection that every query in this form runs on.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Key of the quotation that the "9" branch and Button2 read, matched against
    ''' Qt_Header.entry_no.
    ''' </summary>
    Public EntryNo As String
    ''' <summary>
    ''' Chooses the quotation layout. An empty value selects QuotationPrint and any other text
    ''' selects QtnPrintForRalridor.
    ''' </summary>
    Public SimpleQtn As String
    Public dtcom As New DataTable
    ''' <summary>
    ''' Filled by the caller before the form loads, and bound directly by branches "8", "11" through
    ''' "16", "19" and the GST branches. The "dis" branch also fills it.
    ''' </summary>
    Public dtSal As New DataTable
    ''' <summary>
    ''' Bound as DataTable2 of the discount report in the "dis" branch.
    ''' </summary>
    Public dt As New DataTable
    
    ''' <summary>
    ''' Load reads lblprint.Text once, so the caller has to set it before showing the form. Text
    ''' that matches no branch leaves the viewer with no report. Each branch creates a new
    ''' ReportDocument, binds its data, assigns it to the viewer and refreshes.
    ''' </summary>
    Private Sub PrintPriview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If lblprint.Text = "0" Then
            Dim dt As New DataTable
            ' The New DataTable above is replaced by the table the ReceiptAndPaymentReport form
            ' exposes, so that form must have prepared recpayprint first.
            dt = ReceiptAndPaymentReport.recpayprint
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New ReceiptPaymentReport
            ' Binding by index attaches the data to the first table in the report's database, so
            ' the columns of dt must match the fields that table defines.
            rpt.Database.Tables(0).SetDataSource(dt)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "1" Then
            Dim dt As New DataTable
            dt = StockReport_By_Item.Printfewstock
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New FewStock
            rpt.Database.Tables(0).SetDataSource(dt)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()


        ElseIf lblprint.Text = "2" Then
            Dim dt As New DataTable
            dt = Fx_TrialBalance.trialBalanceprint
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New trialbalanceprint
            rpt.Database.Tables(0).SetDataSource(dt)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "3" Then
            Dim dt As New DataTable
            dt = ProfitAndLossAccount.PrintProfitAndLoss
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New profitandlossprint
            rpt.Database.Tables(0).SetDataSource(dt)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "4" Then
            Dim dt As New DataTable
            dt = SearchByQty.salessearchprint
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New salessearchqtyprint
            rpt.Database.Tables(0).SetDataSource(dt)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "4a" Then

            Dim dtitems As New DataTable
            dtitems = SearchByQty.salessearchprint
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New BestSearchByQtyPrint
            rpt.Database.Tables(0).SetDataSource(dtitems)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "5" Then
            Dim dt As New DataTable
            dt = paymentreport.paymentprint
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New Paymentprint
            rpt.Database.Tables(0).SetDataSource(dt)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "6" Then
            Dim dt As New DataTable
            dt = ReceiptEntryreport.receiptprint
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New ReceiptPrint
            rpt.Database.Tables(0).SetDataSource(dt)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "7" Then

            Dim dtitems As New DataTable
            dtitems = StocktransferReport.StockTransfer
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New Stockreportprint
            rpt.Database.Tables(0).SetDataSource(dtitems)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "8" Then

            ' No query runs here, so the report shows whatever rows the caller put in dtSal.
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New SalesSearchMasterPart
            rpt.Database.Tables(0).SetDataSource(dtSal)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()


        ElseIf lblprint.Text = "9" Then

            Dim dtitems1 As New DataTable
            Dim dtitems As New DataTable
            Dim da1, da As SqlDataAdapter
            ' gsd_no is aliased to Tin so the column name matches the field the quotation report
            ' expects in its first table.
            da1 = New SqlDataAdapter("SELECT Company, Address, Phone, Mobile, Email, gsd_no Tin, Cst FROM COMPANYMASTER", con.dupcon)
            da1.Fill(dtitems1)
            ' Item and batch are joined with a space, so for example ITEM 'Bolt' and BATCH 'B12'
            ' give 'Bolt B12'. Under SQL Server's default null handling, a NULL in either part
            ' makes the whole item NULL.
            da = New SqlDataAdapter("SELECT h.entry_no, h.entry_date, h.c_name, h.address, h.phone, h.total as total, h.remarks, d.company, d.ITEM + ' ' + d.BATCH AS item, d.subcategory, d.price, d.qty, d.total AS subtotal, d.itemcode,d.mrp,h.caption FROM Qt_Header AS h INNER JOIN Qt_Details AS d ON d.entry_no = h.entry_no where h.entry_no=@entry_no", con.dupcon)
            ' The entry number is passed as a parameter, so only the detail lines of that one
            ' quotation are returned.
            da.SelectCommand.Parameters.Add("@entry_no", SqlDbType.VarChar, 500).Value = EntryNo
            da.Fill(dtitems)
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' VB treats Nothing as equal to "", so an unset SimpleQtn also picks QuotationPrint.
            If SimpleQtn = "" Then
                rpt = New QuotationPrint
            Else
                rpt = New QtnPrintForRalridor
            End If

            ' The company details go to the report's first table and the quotation lines to its
            ' second, so both layouts must list their tables in that order.
            rpt.Database.Tables(0).SetDataSource(dtitems1)
            rpt.Database.Tables(1).SetDataSource(dtitems)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "S1" Then

            Dim dt As New DataTable
            Dim qry As String
            qry = "select * from sundryprinting"
            Dim da As New SqlDataAdapter(qry, con.dupcon)
            da.Fill(dt)
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New sundarycreditordupprint
            ' This report's table is looked up by the name "sundryprinting" rather than by
            ' position.
            rpt.Database.Tables("sundryprinting").SetDataSource(dt)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "qprint" Then

            Dim dt As New DataTable
            ' Ordering by id keeps the printed lines in the order they were stored in QuatPrint.
            Dim da As New SqlDataAdapter("select * from QuatPrint order by id", con.dupcon)
            da.Fill(dt)
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New QtnPrintForRalridor
            rpt.Database.Tables(0).SetDataSource(dt)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "S2" Then
            Dim dt, dtnew As New DataTable
            Dim qry As String
            Dim sd As New sundrydetailsNew
            dtnew.Columns.Add("name1")
            dtnew.Columns.Add("amt")
            dtnew.Columns.Add("bilbal")
            dtnew.Columns.Add("oldbal")
            dtnew.Columns.Add("location")
            dtnew.Columns.Add("lastbill")

            ' Rows.Add() with no values appends an empty row, so Rows(i) exists before the first
            ' six columns of sd.dtDebtor are copied into it by position.
            For i = 0 To sd.dtDebtor.Rows.Count - 1
                dtnew.Rows.Add()
                dtnew.Rows(i)("name1") = sd.dtDebtor.Rows(i)(0)
                dtnew.Rows(i)("amt") = sd.dtDebtor.Rows(i)(1)
                dtnew.Rows(i)("bilbal") = sd.dtDebtor.Rows(i)(2)
                dtnew.Rows(i)("oldbal") = sd.dtDebtor.Rows(i)(3)
                dtnew.Rows(i)("location") = sd.dtDebtor.Rows(i)(4)
                dtnew.Rows(i)("lastbill") = sd.dtDebtor.Rows(i)(5)
            Next

            qry = "select * from sundryprinting"
            Dim da As New SqlDataAdapter(qry, con.dupcon)
            da.Fill(dt)
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New sundrydebtorsprint
            rpt.Database.Tables("sundryprinting").SetDataSource(dt)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()


        ElseIf lblprint.Text = "10" Then

            Dim dtitems As New DataTable
            dtitems = Fx_TrialBalance.trialBalanceprint
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New trialbalanceprint
            rpt.Database.Tables(0).SetDataSource(dtitems)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()


        ElseIf lblprint.Text = "11" Then
            Dim dtitems1 As New DataTable
            ' A DataTable is a reference type, so this assignment makes dtitems1 refer to dtSal
            ' itself, and the New DataTable above is discarded.
            dtitems1 = dtSal
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New rptCollection
            rpt.Database.Tables(0).SetDataSource(dtitems1)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "12" Then
            Dim dtitems1 As New DataTable
            dtitems1 = dtSal
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New TaxPrintPurchase
            rpt.Database.Tables(0).SetDataSource(dtitems1)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "13" Then
            Dim dtitems1 As New DataTable
            dtitems1 = dtSal
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New TaxReportSales
            rpt.Database.Tables(0).SetDataSource(dtitems1)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()


        ElseIf lblprint.Text = "14" Then
            Dim dtitems1 As New DataTable
            dtitems1 = dtSal
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New TaxRepoPurchBill
            rpt.Database.Tables(0).SetDataSource(dtitems1)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "15" Then
            Dim dtitems1 As New DataTable
            dtitems1 = dtSal
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New TaxReportSaleBill
            rpt.Database.Tables(0).SetDataSource(dtitems1)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()


        ElseIf lblprint.Text = "16" Then
            Dim dtitems1 As New DataTable
            dtitems1 = dtSal
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New rptStockOnDate
            rpt.Database.Tables(0).SetDataSource(dtitems1)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "ItemStock" Then
            Dim dtitems1 As New DataTable
            dtitems1 = StockReport_By_Item.PrintItemStockstock
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New ItemStockReport
            rpt.Database.Tables(0).SetDataSource(dtitems1)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "Tax Sale Bill Wise GST" Then
            Dim dtitems1 As New DataTable
            dtitems1 = dtSal
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New taxreportsalebillgst
            rpt.Database.Tables(0).SetDataSource(dtitems1)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()
        ElseIf lblprint.Text = "TaxSaleConsol" Then
            Dim dtitems1 As New DataTable
            dtitems1 = dtSal
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New SalesReportConsole
            rpt.Database.Tables(0).SetDataSource(dtitems1)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "Tax Sale Item Wise GST" Then
            Dim dtitems1 As New DataTable
            dtitems1 = dtSal
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New TaxReportSalesItem
            rpt.Database.Tables(0).SetDataSource(dtitems1)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()
        ElseIf lblprint.Text = "Tax sale By Tax% GST" Then
            Dim dtitems1 As New DataTable
            dtitems1 = dtSal
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New TaxPrintSaletaxper
            rpt.Database.Tables(0).SetDataSource(dtitems1)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()


        ElseIf lblprint.Text = "Composition Tax" Then
            Dim dtitems1 As New DataTable
            dtitems1 = dtSal
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New composition_tax
            rpt.Database.Tables(0).SetDataSource(dtitems1)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "Tax Purchase Bill Wise GST" Then
            Dim dtitems1 As New DataTable
            dtitems1 = dtSal
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New taxreportpurchasebillgst
            rpt.Database.Tables(0).SetDataSource(dtitems1)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()
        ElseIf lblprint.Text = "Tax Purchase Item Wise GST" Then
            Dim dtitems1 As New DataTable
            dtitems1 = dtSal
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New TaxPrintPurchaseitem
            rpt.Database.Tables(0).SetDataSource(dtitems1)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()
        ElseIf lblprint.Text = "Tax Purchase By Tax% GST" Then
            Dim dtitems1 As New DataTable
            dtitems1 = dtSal
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New TaxPrintPurchasetaxper
            rpt.Database.Tables(0).SetDataSource(dtitems1)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "18" Then
            Dim s As SqlDataAdapter
            s = New SqlDataAdapter
            Dim dtitems1 As New DataTable
            Dim qry As String = ""
            'query for sales

            qry = "select company1 as company,Caption,address1 as batch,phone1,mobile,email,tin,cst,Bill_No as Invoiceno, Sl_No, Cus_name as distributor, Cus_Cst as TIN, Bill_Date as date ,Grant_Total,address as place,Tax as total_tax,Tax_amt as taxamt,Discount as tot_discount,taxable,total as grandTotal from All_Bill_Master"
            s = New SqlDataAdapter(qry, con.dupcon)
            s.Fill(dtitems1)

            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New TaxReportServiceBill
            ' The data is bound to the report table named DataTable1.
            rpt.Database.Tables("DataTable1").SetDataSource(dtitems1)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()


        ElseIf lblprint.Text = "19" Then

            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New SalesSearchQtyNew
            rpt.Database.Tables(0).SetDataSource(dtSal)
            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()

        ElseIf lblprint.Text = "dis" Then
            Dim qry As String = ""

            Dim whr As String = ""
            ' The text in whr is inserted just before the discount filter, so it must be empty or
            ' begin with AND for the statement to parse. It may refer to @company, which is
            ' declared below.
            whr = discountlist.whr
            ' Only rows with status 0 in both master and detail, inside the date range and with a
            ' positive discount are kept, sorted by bill date and then by customer.
            qry = "SELECT d.invoiceNo, m.custname, d.Discount, d.taxPercent,m.billdate FROM SALESDETAILS AS d INNER JOIN SALESMASTER AS m ON d.invoiceNo = m.invoiceNo  WHERE (m.status = 0) AND (d.status = 0) and m.billdate between @fdate and @todate " & whr & " and d.discount>0 order by m.billdate ,m.custname"
            Dim da As New SqlDataAdapter(qry, con.dupcon)
            ' The date pickers' text is converted to DateTime when the parameter is sent, so text
            ' that cannot be read as a date makes Fill fail.
            da.SelectCommand.Parameters.Add("@fdate", SqlDbType.DateTime).Value = discountlist.dtp1.Text
            da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime).Value = discountlist.dtp2.Text
            da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = discountlist.cbodealer.Text.Trim

            ' Fill opens and closes a closed connection by itself, but it leaves open a connection
            ' opened here, which is why an explicit Close follows.
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            ' Fill appends the fetched rows to any rows dtSal already holds.
            da.Fill(dtSal)
            con.dupcon.Close()

            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New discountreport
            ' Table names DataTable1 and DataTable2 must match those defined in the discountreport
            ' layout.
            rpt.Database.Tables("DataTable1").SetDataSource(dtSal)
            rpt.Database.Tables("DataTable2").SetDataSource(dt)

            CrystalReportViewer1.ReportSource = rpt
            CrystalReportViewer1.RefreshReport()
        End If

    End Sub

    ''' <summary>
    ''' Exports the sales tax layout, bound to dtSal, as an Excel file. The file name has no folder,
    ''' so it is resolved against the process's current directory.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        rpt = New TaxReportSales
        rpt.Database.Tables(0).SetDataSource(dtSal)

        Dim oDfo As New [Shared].DiskFileDestinationOptions

        Dim oEFO As New [Shared].ExcelFormatOptions

        ' With constant column width off, Excel column widths follow the widths of the report's
        ' objects.
        oEFO.ExcelUseConstantColumnWidth = False

        oDfo.DiskFileName = "abc"
        rpt.ExportOptions.ExportDestinationType = [Shared].ExportDestinationType.DiskFile
        rpt.ExportOptions.ExportFormatType = [Shared].ExportFormatType.Excel
        rpt.ExportOptions.DestinationOptions = oDfo
        rpt.ExportOptions.FormatOptions = oEFO
        ' Export writes the file using the destination and format options set on ExportOptions
        ' above.
        rpt.Export()

    End Sub

    ''' <summary>
    ''' Prints the current quotation straight to the default printer without a preview. It repeats
    ''' the queries of branch "9", except that the item column here omits the batch.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim com As New DataTable
        Dim dtqtn As New DataTable
        Dim da, cap As SqlDataAdapter
        da = New SqlDataAdapter("SELECT Company, Address, Phone, Mobile, Email, gsd_no Tin, Cst FROM COMPANYMASTER", con.dupcon)
        da.Fill(com)
        ' Passing the quotation key as @entry_no limits the lines to that one quotation.
        cap = New SqlDataAdapter("SELECT h.entry_no, h.entry_date, h.c_name, h.address, h.phone, h.total as total, h.remarks, d.company, d.item, d.subcategory, d.price, d.qty, d.total AS subtotal, d.itemcode,d.mrp,h.caption FROM Qt_Header AS h INNER JOIN Qt_Details AS d ON d.entry_no = h.entry_no where h.entry_no=@entry_no", con.dupcon)
        cap.SelectCommand.Parameters.Add("@entry_no", SqlDbType.VarChar, 500).Value = EntryNo

        cap.Fill(dtqtn)

        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        If SimpleQtn = "" Then
            rpt = New QuotationPrint
        Else
            rpt = New QtnPrintForRalridor
        End If


        rpt.Database.Tables(0).SetDataSource(com)
        rpt.Database.Tables(1).SetDataSource(dtqtn)
        Try
            ' Registers the named custom form with the default printer. Any exception is
            ' swallowed, so printing still goes ahead, and if the form is missing the lookup below
            ' finds no match.
            AddCustomPaperSizeToDefaultPrinter("ZENROTOR 104mm * Receipt Length", 210, 210)
        Catch ex As Exception

        End Try

        Dim a As Integer
        'get the paper sizes for the printer
        Dim printdoc As New Drawing.Printing.PrintDocument
        ' A new PrintDocument reports the paper sizes of the default printer. The loop stops at
        ' the first size whose name matches exactly.
        For i = 0 To printdoc.PrinterSettings.PaperSizes.Count - 1
            If printdoc.PrinterSettings.PaperSizes(i).PaperName = "ZENROTOR 104mm * Receipt Length" Then
                ' The raw paper number is read from PaperSize's non-public kind field through
                ' reflection. The public Kind property reports driver-defined forms only as
                ' Custom.
                a = CInt(printdoc.PrinterSettings.PaperSizes(i).GetType.GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(printdoc.PrinterSettings.PaperSizes(i)))
                Exit For
            End If
        Next

        ' The integer is used as Crystal's paper size. If no size matched, a keeps its default of
        ' 0.
        rpt.PrintOptions.PaperSize = a
        ' Prints one copy, uncollated. Start and end pages of 0 print every page.
        rpt.PrintToPrinter(1, False, 0, 0)
        rpt.Refresh()
        ' Closing and disposing the report after printing releases it, since it is not kept by any
        ' viewer.
        rpt.Close()
        rpt.Dispose()
    End Sub
End Class
