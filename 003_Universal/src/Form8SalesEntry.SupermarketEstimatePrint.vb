' Prints the thermal estimate for the bill held in THERMALPRINT, choosing the layout from the
' company settings and from whether any line carries a discount. Bill lines, the company master
' and the terms table are read first, and the Savings figure is computed from them. A chain of
' branches on the textile type, billing_mode and the discount flag then picks a Crystal report
' class and fills its text objects from form controls. The COMPOUND SHARP mode instead draws a PDF
' with iTextSharp, opens or prints it, closes the form and returns. Every other mode binds the
' three tables to the report, sizes a custom receipt paper from item name lengths, and prints
' either directly or after exporting a PDF copy.
Imports System.IO
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports CrystalDecisions.CrystalReports.Engine
Imports iTextSharp.text
Imports iTextSharp.text.html
Imports iTextSharp.text.pdf
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Takes no arguments and reads the form's own controls (Chksup, lblbonus, txtCashreceived,
    ''' txtChange, txtInvoiceNo, dgviewitem) and SoftType. The first row of the bill lines supplies
    ''' the bill number, customer name and date for the whole print, so all THERMALPRINT rows are
    ''' treated as one bill.
    ''' </summary>
    Public Sub printthermalgst_estimate_supermarket()

        Dim objConnection As New connection()
        Dim printercount As Integer
        Dim papername As String
        Dim companytype As String, billingmode As String, cpmpotype As String
        Dim documents As System.Drawing.Printing.PrintDocument
        Dim dtp As New DataTable
        Dim purori As Integer
        Dim roundoff As Double
        Dim totaldiscount As Double
        Dim count As Integer
        Dim no As Integer
        Dim count1 As Double
        Dim qtyround As Integer
        Dim issuccess As Integer
        Dim calculatestring As String
        Dim MDLTYPE As String
        Dim slice As Double
        Dim stringvalue As String
        Dim indexposition, indexvalue As Integer
        Dim answer As Integer
        Dim kind As Integer
        Dim sysinfo As Microsoft.VisualBasic.Devices.ComputerInfo = New Microsoft.VisualBasic.Devices.ComputerInfo
        Dim print_is As String
        Dim companyname As String
        Dim getcompanyname As DataTable
        Dim itemlength As Integer
        Dim itemstring As String
        Dim slice1, singleitemlen As Double
        Dim slicevalue1, singleitemstring As String
        Dim noof As Integer
        Dim indexposition1, indexvalue1 As Integer
        Dim totalheight As Double
        Dim print_is_comp, print_is_norm, print_is_tex, printtextiletitle As String
        Dim printbysales As Integer
        Dim textilestatus As Integer

        Dim rptdocs As New ReportDocument

        Dim txtTaxType As TextObject
        Dim txtTaxAmt As TextObject
        Dim ds As DataTable
        Dim dt As DataTable
        Dim dp As DataTable
        Dim tot12 As String
        Dim brand As String
        Dim cashreceived As String
        Dim change As String
        Dim cgstAmount12, cgstAmount18, cgstAmount28, sgstAmount12, sgstAmount18, sgstAmount28, igstAmount12, igstAmount18, igstAmount28, totAmount, subTotal As Double
        Dim SqlDA, SqlDA1, SqlDA2 As SqlDataAdapter
        Dim GstPercent1, GstPercent2 As String
        Dim total1, total2, total3 As Double
        Dim cessamount, CESS_NEW As Double
        ds = New DataTable()
        dt = New DataTable()
        SqlDA = New SqlDataAdapter

        SqlDA1 = New SqlDataAdapter
        Dim GstPercent, taxable5, taxable12, taxable18, taxable28, taxable, FinTaxAmount, CuGst, RoundOfValue, FinGrandTotal As Double
        Dim QUERY As String
        Dim disc As Double
        ' The query has no WHERE clause and groups by every non-summed column, so identical lines
        ' merge into one row. For example, two rows of the same item at rate 10 with qty 1 and qty
        ' 2 become one row with qty 3 and their totals added.
        QUERY = "SELECT        item,subcategory, rate, Mrp, SUM(qty) AS qty, SUM(total) AS total, billdate, billno, billtotal,discount,totdiscount,no_of_items," &
            "name,tax,cgstamt,sgstamt,cgsttot, sgsttot,taxamt,CESS_NEW,gstno,gst5,gst12,gst18,gst28,taxable,roundoff,cashreceived,change,CU_GST FROM            THERMALPRINT " &
            "GROUP BY subcategory, rate, Mrp, billdate, billno, billtotal,discount,totdiscount,item,no_of_items,name,tax,cgstamt,sgstamt,cgsttot, sgsttot,taxamt,CESS_NEW,gstno,gst5,gst12,gst18,gst28,taxable,roundoff,cashreceived,change,cu_gst"
        SqlDA = New SqlDataAdapter(QUERY, objConnection.dupcon())

        ds = New DataTable()

        SqlDA.Fill(ds)



        Dim index As Integer = 0

        ' Savings is the sum over rows of Mrp times qty minus the charged total. For example, Mrp
        ' 50, qty 2 and total 90 adds 10. With no rows the loop is skipped and disc stays at its
        ' default of 0.
        For moveto = index To ds.Rows.Count - 1
            disc = disc + (Val(ds.Rows(moveto).Item("Mrp") * ds.Rows(moveto).Item("qty")) - ds.Rows(moveto).Item("total"))
        Next

        ' The value is rounded to two places here, so the later Math.Round calls on Savings give
        ' the same number.
        Dim Savings As Double = Math.Round(disc, 2)
        Dim QUERY2 As String
        ' The first companymaster row supplies the PDF header fields and is bound as the report's
        ' second table.
        QUERY2 = "select * from companymaster"
        SqlDA1 = New SqlDataAdapter(QUERY2, objConnection.dupcon)
        dt = New DataTable()
        SqlDA1.Fill(dt)

        dp = New DataTable()

        ' The first row of the returned table is read as company settings: column 9 for the
        ' textile type, and named columns for billing_mode and pdfprint.
        dp = op.selecttype(com.fetch_company())

        Dim querycommand As String
        ' The terms rows feed the PDF declaration (column form8) and are bound as the report's
        ' third table. An empty result is allowed; the PDF path handles it.
        querycommand = "select * from terms"
        SqlDA2 = New SqlDataAdapter(querycommand, objConnection.dupcon())
        SqlDA2.Fill(dtp)

        ' The column is read by position, so a change in the column order of that table changes
        ' which value is tested here.
        If dp.Rows(0).Item(9) = "TEXTILE" Or dp.Rows(0).Item(9) = "TEXTILE_BARCODE" Then
            textilestatus = 1
        Else
            textilestatus = 0
        End If

        ' The default stays "Without Discount" unless SoftType is not "COMPUTER" and at least one
        ' grouped line has a non-null, non-zero discount. That flag picks both the report class
        ' and the PDF column set.
        print_is = "Without Discount"
        If SoftType <> "COMPUTER" Then
            For idx As Integer = 0 To ds.Rows.Count - 1
                ' A DBNull discount is skipped before comparing, because comparing DBNull with a
                ' number raises an error.
                If Not IsDBNull(ds.Rows(idx)("discount")) Then
                    If ds.Rows(idx)("discount") <> 0 And ds.Rows(idx)("discount") <> Nothing Then
                        print_is = "With Discount"
                    End If
                End If
            Next
        End If
        companytype = dp.Rows(0).Item("Turnover")


        ' billing_mode chooses the layout below; its text must match one of the literal modes
        ' exactly or no branch applies.
        billingmode = dp.Rows(0).Item("billing_mode")
        cpmpotype = dp.Rows(0).Item("cpmpo_type")
        print_is_comp = dp.Rows(0).Item("form_8_short_print")

        getcompanyname = New DataTable()
        getcompanyname = op.selecttype(com.fetch_company())

        ' Column 15 equal to "WITHCOMPANY" puts the company name on the print. It is used only by
        ' the COMPOUND "With Discount" report; in every other case a single space is used.
        If getcompanyname.Rows(0).Item(15) = "WITHCOMPANY" Then
            companyname = com.fetch_company()
        Else
            companyname = " "
        End If

        ' Non-textile companies go through the mode list here. Textile companies go through the
        ' shorter Else branch, which only separates COMPOUND from everything else.
        If textilestatus = 0 Then
            If billingmode = "NORMAL" Then
                If print_is = "Without Discount" Then
                    Dim rptdoc As New ter_nor_withoutdis2()

                    rptdocs = rptdoc

                ElseIf print_is = "With Discount" Then
                    Dim rptdoc As New ter_nor_withdis()

                    rptdocs = rptdoc

                End If
            ElseIf billingmode = "WELTAZO" Then
                Dim rptdoc As New HITECHPRINT()
                ' Text objects are looked up by section index 1 and by object name. A report whose
                ' design lacks "txtbonus" or "Text18" makes DirectCast fail.
                Dim txtbonus As TextObject = DirectCast(rptdoc.ReportDefinition.Sections(1).ReportObjects("txtbonus"), TextObject)
                Dim txtsaved As TextObject = DirectCast(rptdoc.ReportDefinition.Sections(1).ReportObjects("Text18"), TextObject)
                ' The savings line is shown only when Chksup is ticked. The bonus text is always
                ' copied from lblbonus in the WELTAZO modes.
                If Chksup.Checked = True Then
                    txtsaved.Text = "You have saved Rs." & Math.Round(Savings, 2)
                Else
                    txtsaved.Text = ""
                End If
                txtbonus.Text = lblbonus.Text
                rptdocs = rptdoc
            ElseIf billingmode = "WELTAZO WITH ITEM DIS" Then
                ' Same savings and bonus handling as the WELTAZO mode, with a report class that
                ' carries item discounts.
                Dim rptdoc As New WeltazoDisItem()
                Dim txtbonus As TextObject = DirectCast(rptdoc.ReportDefinition.Sections(1).ReportObjects("txtbonus"), TextObject)
                Dim txtsaved As TextObject = DirectCast(rptdoc.ReportDefinition.Sections(1).ReportObjects("Text18"), TextObject)
                If Chksup.Checked = True Then
                    txtsaved.Text = "You have saved Rs." & Math.Round(Savings, 2)
                Else
                    txtsaved.Text = ""
                End If
                txtbonus.Text = lblbonus.Text
                rptdocs = rptdoc
            ElseIf billingmode = "WELTAZO WITHOUT MRP" Then
                ' Same savings and bonus handling as the WELTAZO mode, with a report class that
                ' has no MRP column.
                Dim rptdoc As New hitechprint_withoutmrp()
                Dim txtbonus As TextObject = DirectCast(rptdoc.ReportDefinition.Sections(1).ReportObjects("txtbonus"), TextObject)
                Dim txtsaved As TextObject = DirectCast(rptdoc.ReportDefinition.Sections(1).ReportObjects("Text18"), TextObject)
                If Chksup.Checked = True Then
                    txtsaved.Text = "You have saved Rs." & Math.Round(Savings, 2)
                Else
                    txtsaved.Text = ""
                End If
                txtbonus.Text = lblbonus.Text
                rptdocs = rptdoc
            ElseIf billingmode = "COMPOUND SHARP" Then
                ' This mode does not use Crystal. It lays out a single boxed table cell in a PDF
                ' and leaves the method before the shared report code runs.
                Dim pdfdoc As New Document(New Rectangle(2592, 3456)) ' Choose your page size
                Dim billno As Font = FontFactory.GetFont("Arial Narrow", 12, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
                Dim font8 As Font = FontFactory.GetFont("Calibri", 8.0F, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
                Dim font9Bold As Font = FontFactory.GetFont("Arial", 9, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
                Dim font9 As Font = FontFactory.GetFont("Arial", 9, iTextSharp.text.Font.UNDERLINE, iTextSharp.text.BaseColor.BLACK)
                Dim font10 As Font = FontFactory.GetFont("Arial", 10, iTextSharp.text.Font.BOLDITALIC, BaseColor.BLACK)
                Dim font7Bold As Font = FontFactory.GetFont("Arial Narrow", 7.0F, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
                Dim font7 As Font = FontFactory.GetFont("Arial", 7, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
                Dim font8N As Font = FontFactory.GetFont("Arial", 8, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
                Dim img As iTextSharp.text.Image
                ' The folder is created if it is missing. FileMode.Create overwrites an earlier
                ' PDF with the same bill number.
                Dim folderPath As String = "C:\PDFs\"
                If Not Directory.Exists(folderPath) Then
                    Directory.CreateDirectory(folderPath)
                End If
                Dim fs As FileStream
                ' Opening the file fails with IOException while another program holds it open. In
                ' that case the user is told and the method ends without printing.
                Try
                    fs = New FileStream(folderPath & "InvoiceNo" & ds.Rows(0)("BillNo").ToString() & ".pdf", FileMode.Create) ' Create a new file
                Catch ex As IOException
                    MsgBox("Please close the existing report")
                    Exit Sub
                End Try
                ' The Using block disposes the stream when it ends, including on the early Exit
                ' Sub further down.
                Using fs ' Using block ensures resources are disposed of properly
                    ' The writer must be attached before Open, and Open must come before any Add.
                    PdfWriter.GetInstance(pdfdoc, fs) ' Associate the FileStream with the Document
                    pdfdoc.Open() ' Open the document for writing

                    ' pdftble has one column and one cell, pdfcell, which holds every section
                    ' below. footpdftbel carries the composition notice and is added to that cell
                    ' first, so the notice prints at the top.
                    Dim pdftble As New PdfPTable(1)
                    Dim pdfcell As New PdfPCell
                    Dim footpdftbel As New PdfPTable(1)

                    Dim sampcell As New PdfPCell(New Phrase("COMPOSITION TAXABLE PERSON NOT ELIGILE TO COLLECT TAX ON SUPPLIES", font7Bold))
                    sampcell.Border = PdfPCell.NO_BORDER
                    footpdftbel.AddCell(sampcell)
                    ' Two columns in a 1:3 ratio: the logo on the left and the company text on the
                    ' right.
                    Dim ImgPdfTble As New PdfPTable(New Single() {1.0F, 3.0F})
                    Dim ImgPdfCell, ImgPdfCell1 As PdfPCell
                    ' Only System.Net.WebException is caught here. Any other exception from
                    ' loading logo.jpg leaves this method.
                    Try
                        Dim logoimg As Image = Image.GetInstance(Windows.Forms.Application.StartupPath & "\logo.jpg")
                        Dim logojpeg As New iTextSharp.text.Jpeg(logoimg)

                        ImgPdfCell = New PdfPCell(logojpeg, True)

                    Catch ex As System.Net.WebException
                        ImgPdfCell = New PdfPCell(New Phrase(""))
                    End Try

                    ' Rowspan 2 keeps the logo beside both the company name cell and the address
                    ' cell.
                    ImgPdfCell.Rowspan = 2
                    ImgPdfCell.PaddingLeft = 2
                    ImgPdfCell.PaddingTop = 2
                    ImgPdfCell.Border = PdfPCell.NO_BORDER

                    ImgPdfCell1 = New PdfPCell(New Phrase(dt.Rows(0).Item("company").ToString(), billno))
                    ImgPdfCell1.PaddingLeft = 10
                    ImgPdfCell1.Border = PdfPCell.NO_BORDER
                    Dim image1 As Image

                    image1 = Image.GetInstance(Windows.Forms.Application.StartupPath & "\logo.jpg")
                    Dim jpeg1 As New iTextSharp.text.Jpeg(image1)

                    ' The address block stacks Address, Phone, Mobile, email and the gsd_no GSTIN
                    ' on separate lines using vbNewLine.
                    Dim ImgPdfCell2 As New PdfPCell(New Phrase("" & dt.Rows(0).Item("Address").ToString() & vbNewLine & "Ph:" & dt.Rows(0).Item("Phone").ToString() & vbNewLine & "Mob:" & dt.Rows(0).Item("Mobile").ToString() & vbNewLine & "Email:" & dt.Rows(0).Item("email").ToString() + vbNewLine & "GSTIN:" & dt.Rows(0).Item("gsd_no").ToString(), font7Bold))
                    ImgPdfCell2.PaddingLeft = 10
                    ImgPdfCell2.Indent = 2
                    ImgPdfCell2.Border = PdfPCell.NO_BORDER
                    Dim lineSeparator As New iTextSharp.text.pdf.draw.LineSeparator

                    ImgPdfTble.AddCell(ImgPdfCell)
                    ImgPdfTble.AddCell(ImgPdfCell1)
                    ImgPdfTble.AddCell(ImgPdfCell2)
                    Dim p1 As New PdfPCell(New Phrase(""))
                    p1.Border = PdfPCell.NO_BORDER
                    Dim cellCar As New PdfPCell(New Phrase(""))
                    cellCar.HorizontalAlignment = Element.ALIGN_CENTER
                    cellCar.VerticalAlignment = Element.ALIGN_MIDDLE
                    cellCar.Border = PdfPCell.NO_BORDER
                    cellCar.Padding = 5
                    ' An empty pair of cells fills one row of the table; the next pair puts "Bill
                    ' Of Supply" under the company text.
                    ImgPdfTble.AddCell(p1)
                    ImgPdfTble.AddCell(cellCar)
                    Dim pubkcel1 As New PdfPCell(New Phrase(""))
                    pubkcel1.Border = PdfPCell.NO_BORDER
                    Dim pubkcel As New PdfPCell(New Phrase("Bill Of Supply", font9))
                    pubkcel.Border = PdfPCell.NO_BORDER
                    pubkcel.PaddingLeft = 3
                    ImgPdfTble.AddCell(pubkcel1)
                    ImgPdfTble.AddCell(pubkcel)

                    Dim namePdfTbl As New PdfPTable(1)


                    Dim namecell As New PdfPCell(New Phrase("Name:" & ds.Rows(0)("name").ToString(), font7Bold))
                    namecell.Border = PdfPCell.NO_BORDER

                    namePdfTbl.WidthPercentage = 100
                    namePdfTbl.AddCell(namecell)
                    Dim pdftble1 As New PdfPTable(2)
                    Dim infopdfcell1 As New PdfPCell(New Paragraph("Bill No:" & ds.Rows(0)("billno").ToString(), font7Bold))
                    infopdfcell1.Border = PdfPCell.NO_BORDER

                    infopdfcell1.HorizontalAlignment = Element.ALIGN_LEFT
                    infopdfcell1.Padding = 4
                    ' The time is the current time of day when the PDF is made, not a value stored
                    ' with the bill.
                    Dim infopdfcell2 As New PdfPCell(New Phrase("Date:" & ds.Rows(0)("billdate").ToString() & vbNewLine & "Time:" & DateTime.Now.TimeOfDay.ToString(), font7Bold))
                    infopdfcell2.Border = PdfPCell.NO_BORDER
                    pdftble1.AddCell(infopdfcell1)
                    pdftble1.AddCell(infopdfcell2)
                    Dim pdftble2 As PdfPTable
                    ' Relative widths: with 1,4,2,2,2,2 the product column gets 4/13 of the width.
                    ' pdftble3 adds a seventh, blank column before Total for the discount layout.
                    pdftble2 = New PdfPTable(New Single() {1.0F, 4.0F, 2.0F, 2.0F, 2.0F, 2.0F})
                    Dim pdftble3 As New PdfPTable(New Single() {1.0F, 4.0F, 2.0F, 2.0F, 2.0F, 2.0F, 2.0F})
                    pdftble2.HorizontalAlignment = Element.ALIGN_LEFT
                    pdftble2.WidthPercentage = 100


                    Dim pdfcell4, pdfcell5, pdfcell6, pdfcell7, pdfcell8, pdfcell9, pdfcell10 As PdfPCell
                    pdfcell4 = New PdfPCell(New Phrase("Sl", font10))

                    pdfcell5 = New PdfPCell(New Phrase("PRODUCT", font10))

                    pdfcell7 = New PdfPCell(New Phrase("MRP", font10))
                    pdfcell8 = New PdfPCell(New Phrase("Qty", font10))
                    pdfcell9 = New PdfPCell(New Phrase("Rate", font10))

                    pdfcell6 = New PdfPCell(New Phrase("Total", font10))
                    pdfcell10 = New PdfPCell(New Phrase("", font10))
                    ' Header cells lose their outer left and right borders so the box of the
                    ' enclosing cell frames the table.
                    pdfcell4.BorderWidthLeft = PdfPCell.NO_BORDER
                    pdfcell4.Padding = 4
                    pdfcell5.Padding = 4
                    pdfcell7.Padding = 4
                    pdfcell8.Padding = 4
                    pdfcell9.Padding = 4
                    pdfcell6.BorderWidthRight = PdfPCell.NO_BORDER
                    pdfcell6.Padding = 4


                    ' Headers go only into the table that matches print_is, and only that table is
                    ' placed in the cell later.
                    If print_is = "Without Discount" Then
                        pdftble2.AddCell(pdfcell4)
                        pdftble2.AddCell(pdfcell5)
                        pdftble2.AddCell(pdfcell7)
                        pdftble2.AddCell(pdfcell8)
                        pdftble2.AddCell(pdfcell9)
                        pdftble2.AddCell(pdfcell6)

                    ElseIf print_is = "With Discount" Then
                        pdftble3.AddCell(pdfcell4)
                        pdftble3.AddCell(pdfcell5)
                        pdftble3.AddCell(pdfcell7)
                        pdftble3.AddCell(pdfcell8)
                        pdftble3.AddCell(pdfcell9)
                        pdftble3.AddCell(pdfcell10)
                        pdftble3.AddCell(pdfcell6)

                    End If
                    ' One PDF row per grouped line, with serial numbers starting at 1.
                    For cell As Integer = 0 To ds.Rows.Count - 1
                        pdfcell4 = New PdfPCell(New Phrase((cell + 1).ToString(), font7))
                        pdfcell5 = New PdfPCell(New Phrase(ds.Rows(cell).Item("item").ToString(), font7))
                        pdfcell7 = New PdfPCell(New Phrase(ds.Rows(cell).Item("Mrp").ToString(), font7))
                        pdfcell8 = New PdfPCell(New Phrase(ds.Rows(cell).Item("Qty").ToString(), font7))

                        ' Rate and Total are converted and rounded to two decimals before
                        ' printing. Mrp and Qty print as stored.
                        Dim rate As Double = Math.Round(Convert.ToDouble(ds.Rows(cell).Item("rate")), 2)
                        pdfcell10 = New PdfPCell(New Phrase(""))

                        Dim total As Double = Math.Round(Convert.ToDouble(ds.Rows(cell).Item("Total")), 2)
                        Dim value As Double = Val(total)

                        pdfcell9 = New PdfPCell(New Phrase(rate.ToString(), font7))

                        pdfcell6 = New PdfPCell(New Phrase(value.ToString(), font7))
                        ' Each Border is set twice and the second assignment wins. Every column
                        ' except Total keeps only a right border, which draws vertical rules
                        ' between columns.
                        pdfcell4.Border = PdfPCell.NO_BORDER
                        pdfcell4.Border = PdfPCell.RIGHT_BORDER
                        pdfcell4.Padding = 4
                        pdfcell5.Border = PdfPCell.NO_BORDER
                        pdfcell5.Border = PdfPCell.RIGHT_BORDER
                        pdfcell5.Padding = 4
                        pdfcell7.Border = PdfPCell.NO_BORDER
                        pdfcell7.Border = PdfPCell.RIGHT_BORDER
                        pdfcell7.Padding = 4
                        pdfcell8.Border = PdfPCell.NO_BORDER
                        pdfcell8.Border = PdfPCell.RIGHT_BORDER
                        pdfcell8.Padding = 4
                        pdfcell9.Border = PdfPCell.NO_BORDER
                        pdfcell9.Border = PdfPCell.RIGHT_BORDER
                        pdfcell9.Padding = 4
                        pdfcell10.Border = PdfPCell.NO_BORDER
                        pdfcell10.Border = PdfPCell.RIGHT_BORDER
                        pdfcell10.Padding = 4
                        pdfcell6.Border = PdfPCell.NO_BORDER
                        pdfcell6.Padding = 4

                        If print_is = "Without Discount" Then
                            pdftble2.AddCell(pdfcell4)
                            pdftble2.AddCell(pdfcell5)
                            pdftble2.AddCell(pdfcell7)
                            pdftble2.AddCell(pdfcell8)
                            pdftble2.AddCell(pdfcell9)
                            pdftble2.AddCell(pdfcell6)

                        ElseIf print_is = "With Discount" Then
                            pdftble3.AddCell(pdfcell4)
                            pdftble3.AddCell(pdfcell5)
                            pdftble3.AddCell(pdfcell7)
                            pdftble3.AddCell(pdfcell8)
                            pdftble3.AddCell(pdfcell9)
                            pdftble3.AddCell(pdfcell10)
                            pdftble3.AddCell(pdfcell6)
                        End If

                    Next

                    ' The footer uses a 2.5:1.5 split: the declaration on the left, and a blank
                    ' right cell at least 40 high.
                    Dim pdftble12 As New PdfPTable(New Single() {2.5F, 1.5F})
                    Dim viewcell As New PdfPCell()
                    Dim viewcell1 As New PdfPCell()

                    Dim declstr As String
                    ' An empty terms table raises IndexOutOfRangeException on Rows(0), which
                    ' leaves the declaration blank.
                    Try
                        declstr = dtp.Rows(0)("form8").ToString()
                    Catch ex As IndexOutOfRangeException
                        declstr = ""
                    End Try

                    viewcell = New PdfPCell(New Phrase("Declaration" & vbNewLine & declstr, font7Bold))
                    viewcell.Border = PdfPCell.NO_BORDER
                    viewcell.BorderWidthRight = 1


                    viewcell1 = New PdfPCell(New Phrase("", font8N))
                    pdftble12.HorizontalAlignment = Element.ALIGN_RIGHT

                    viewcell1.Border = PdfPCell.NO_BORDER
                    viewcell1.MinimumHeight = 40

                    pdftble12.WidthPercentage = 100
                    pdftble12.AddCell(viewcell)
                    pdftble12.AddCell(viewcell1)


                    ' A second row of empty cells extends the declaration's right border down the
                    ' footer.
                    viewcell = New PdfPCell(New Phrase(""))
                    viewcell.Border = PdfPCell.NO_BORDER
                    viewcell.BorderWidthRight = 1

                    viewcell1 = New PdfPCell(New Phrase("", font7Bold))
                    viewcell1.Border = PdfPCell.NO_BORDER
                    pdftble12.AddCell(viewcell)
                    pdftble12.AddCell(viewcell1)

                    pdftble3.WidthPercentage = 100
                    pdftble2.WidthPercentage = 100
                    pdftble1.WidthPercentage = 100
                    ImgPdfTble.WidthPercentage = 100
                    footpdftbel.WidthPercentage = 100
                    ' The order of AddElement calls is the top-to-bottom order on the page:
                    ' notice, header, rule, name, bill and date, items, declaration.
                    pdfcell.AddElement(footpdftbel)
                    pdfcell.AddElement(ImgPdfTble)
                    pdfcell.AddElement(lineSeparator)
                    pdfcell.AddElement(namePdfTbl)
                    pdfcell.AddElement(pdftble1)
                    ' This setting still applies although the table was already added, because
                    ' layout happens only when pdftble is added to the document.
                    pdftble1.SpacingAfter = 20

                    If print_is = "Without Discount" Then
                        pdfcell.AddElement(pdftble2)
                    ElseIf print_is = "With Discount" Then
                        pdfcell.AddElement(pdftble3)
                    End If


                    pdfcell.AddElement(pdftble12)
                    pdfcell.Border = PdfPCell.BOX
                    pdfcell.BorderWidth = 1
                    pdftble.AddCell(pdfcell)
                    ImgPdfTble.WidthPercentage = 100
                    ' The outer table is 90 percent of the page width; the inner tables fill 100
                    ' percent of its cell.
                    pdftble.WidthPercentage = 90
                    pdfdoc.Add(pdftble)

                    ' Adding the table to the document


                    pdfdoc.SetMargins(0, 0, 0, 0)

                    ' Close finishes writing the PDF, which must happen before the file is opened
                    ' or sent to print.
                    pdfdoc.Close()

                    Dim getprint As New DataTable
                    getprint = op.selecttype(dt.Rows(0).Item("company"))
                    ' "Preview & print" opens the PDF in the program associated with .pdf files.
                    ' Any other value prints it through the shell "print" verb.
                    If getprint.Rows(0)("printingoption") = "Preview & print" Then
                        Process.Start("C:\PDFs\InvoiceNo" & ds.Rows(0)("BillNo").ToString() & ".pdf")
                    Else
                        Dim printprocess As New Process()
                        Dim startInfo As New ProcessStartInfo()
                        printprocess.StartInfo.CreateNoWindow = True
                        printprocess.StartInfo.Verb = "print"
                        printprocess.StartInfo.FileName = "C:\PDFs\InvoiceNo" & ds.Rows(0)("BillNo").ToString() & ".pdf"
                        printprocess.Start()
                        ' The wait is at most 10 seconds, after which the print process window is
                        ' closed whether or not printing has finished.
                        printprocess.WaitForExit(10000) ' Wait for 10 seconds or until printing completes
                        printprocess.CloseMainWindow()
                        printprocess.Close()
                    End If
                    ' The form is closed and disposed and the method returns, so the Crystal
                    ' binding and printing below never run in this mode.
                    Me.Close()
                    Me.Dispose(True)
                    Exit Sub
                End Using
            ElseIf billingmode = "COMPOUND" Then
                ' Both discount variants use the same report class. Without discount, Chksup
                ' controls both the savings and the bonus text; with discount, savings always
                ' show, along with the company name and the cash received and change from the
                ' textboxes.
                If print_is = "Without Discount" Then
                    Dim rptdoc As New ter_supermarket_compo()
                    Dim txtsaved As TextObject = DirectCast(rptdoc.ReportDefinition.Sections(1).ReportObjects("Text18"), TextObject)
                    Dim txtbonus As TextObject = DirectCast(rptdoc.ReportDefinition.Sections(1).ReportObjects("txtbonus"), TextObject)
                    If Chksup.Checked = True Then
                        txtsaved.Text = "You have saved Rs." & Savings
                        txtbonus.Text = lblbonus.Text
                    Else
                        txtbonus.Text = ""
                        txtsaved.Text = ""
                    End If
                    rptdocs = rptdoc
                ElseIf print_is = "With Discount" Then
                    Dim rptdoc As New ter_supermarket_compo()
                    Dim text11 As TextObject = DirectCast(rptdoc.ReportDefinition.Sections(1).ReportObjects("Text11"), TextObject)
                    text11.Text = companyname
                    Dim txtsaved As TextObject = DirectCast(rptdoc.ReportDefinition.Sections(1).ReportObjects("Text18"), TextObject)
                    txtsaved.Text = "You have saved Rs." & Math.Round(Savings, 2)
                    Dim txtcash As TextObject = DirectCast(rptdoc.ReportDefinition.Sections(1).ReportObjects("txtcash"), TextObject)
                    txtcash.Text = "Cash Received : " & txtCashreceived.Text & "               Change : " & txtChange.Text
                    rptdocs = rptdoc

                End If
            ElseIf billingmode = "WITH MRP" Then
                ' WITH MRP fills savings and bonus as WELTAZO does when there is no discount. With
                ' a discount the report gets no text changes.
                If print_is = "Without Discount" Then
                    Dim rptdoc As New ter_mrp_withoutdis()

                    Dim txtbonus As TextObject = DirectCast(rptdoc.ReportDefinition.Sections(1).ReportObjects("txtbonus"), TextObject)
                    Dim txtsaved As TextObject = DirectCast(rptdoc.ReportDefinition.Sections(1).ReportObjects("Text18"), TextObject)
                    If Chksup.Checked = True Then
                        txtsaved.Text = "You have saved Rs." & Math.Round(Savings, 2)
                    Else
                        txtsaved.Text = ""
                    End If
                    txtbonus.Text = lblbonus.Text
                    rptdocs = rptdoc
                ElseIf print_is = "With Discount" Then
                    Dim rptdoc As New ter_mrp_withdis()
                    rptdocs = rptdoc

                End If
            End If
        Else
            ' Textile COMPOUND uses the compound textile reports. Any other textile billing mode
            ' uses the normal textile report without a discount, or the shared non-textile report
            ' with one.
            If billingmode = "COMPOUND" Then
                If print_is = "Without Discount" Then
                    Dim rptdoc As New ter_com_withoutdis_texti()
                    rptdocs = rptdoc
                ElseIf print_is = "With Discount" Then
                    Dim rptdoc As New ter_com_withdis_texti()
                    rptdocs = rptdoc
                End If
            ElseIf print_is = "Without Discount" Then
                Dim rptdoc As New ter_nor_withoutdis_texti()
                rptdocs = rptdoc
            ElseIf print_is = "With Discount" Then
                Dim rptdoc As New ter_nor_withdis()
                rptdocs = rptdoc
            End If
        End If

        ' The table index order must match the report's database tables: 0 for grouped bill lines,
        ' 1 for the company master, 2 for terms.
        rptdocs.Database.Tables(0).SetDataSource(ds)
        rptdocs.Database.Tables(1).SetDataSource(dt)
        rptdocs.Database.Tables(2).SetDataSource(dtp)

        Dim noOfItem As Integer = fetchnoofitems()
        ' A zero or negative count from fetchnoofitems falls back to the report's row count.
        If noOfItem < 0 Or noOfItem = 0 Or noOfItem = "-1" Then
            noOfItem = rptdocs.Rows.Count
        End If
        Dim subno As Double = 0

        Dim pagecount5 As Integer = 0



        ' This rounds the grid row count divided by 5 up through text. For example, 12 rows gives
        ' 2.4, the text before the culture's decimal separator is "2", and the result is 3. 10
        ' rows gives 2, which parses as a whole number and stays 2.
        Dim noofitemsperbill = Val(dgviewitem.RowCount) / 5
        slice = noofitemsperbill

        stringvalue = Convert.ToString(slice)

        If Integer.TryParse(stringvalue, slice) = True Then
            qtyround = stringvalue
        Else
            'stringvalue.IndexOf() - Gives the exact thecorrect index value
            indexposition = stringvalue.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            'stringvalue.Substring(0,indexposition) - Returns the subString based on lenth given
            calculatestring = stringvalue.Substring(0, indexposition)
            'CInt() - Just type cast the returns string to integer for sum and substractiions
            qtyround = CDbl(calculatestring) + 1
        End If
        Dim platformid As String
        platformid = sysinfo.OSPlatform


        If ds.Rows.Count > 0 Then
            ' Each line's SUBCATEGORY length is divided by 5 and rounded up in the same way, then
            ' summed. For example, a 12-character name adds 3 and a 10-character name adds 2.
            For r As Integer = 0 To ds.Rows.Count - 1
                Dim calulatestring As String
                calulatestring = ds.Rows(r).Item("SUBCATEGORY")
                Dim calculatetot As Double
                calculatetot = calulatestring.Length
                Dim noofpagen As Double = calculatetot / 5
                slice1 = noofpagen
                singleitemstring = Convert.ToString(slice1)
                If Integer.TryParse(singleitemstring, slice1) = True Then
                    singleitemlen = singleitemstring
                Else
                    'stringvalue.IndexOf() - Gives the exact thecorrect index value
                    indexposition1 = singleitemstring.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    'stringvalue.Substring(0,indexposition) - Returns the subString based on lenth given
                    singleitemstring = singleitemstring.Substring(0, indexposition1)
                    'CInt() - Just type cast the returns string to integer for sum and substractiions
                    singleitemlen = CDbl(singleitemstring) + 1
                End If
                pagecount5 = pagecount5 + singleitemlen
            Next

        End If

        ' The receipt length grows with the item names. For example, pagecount5 = 6 gives 150 + 24
        ' = 174, and 174 × 2.5 = 435 is passed as the paper length, with width 82.
        Dim pageround As Double = 150 + pagecount5 * 4
        Try
            ' A failure to register the paper size is ignored and printing continues with whatever
            ' size the lookup below finds.
            Universal.ZENROTORCustomPrintForm.ZENROTORCustomPrintForm.AddCustomPaperSizeToDefaultPrinter("ZENROTOR 104mm * Receipt Length", 82, pageround * 2.5)
        Catch ex As Exception

        End Try


        Dim getpapername As New PrintDocument()
        ' The size is found by its exact name. The public Kind property reports Custom for
        ' driver-defined sizes, so the raw number is read from the private field by reflection. If
        ' no name matches, kind stays 0.
        For sNos As Integer = 0 To getpapername.PrinterSettings.PaperSizes.Count - 1 ' Verify paper names
            If getpapername.PrinterSettings.PaperSizes(sNos).PaperName = "ZENROTOR 104mm * Receipt Length" Then
                kind = CInt(getpapername.PrinterSettings.PaperSizes(sNos).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(getpapername.PrinterSettings.PaperSizes(sNos))) ' Reflection use to get private field data
                Exit For
            End If
        Next
        Try
            ' A COMException when assigning the size is ignored, so the report keeps its own paper
            ' setting.
            rptdocs.PrintOptions.PaperSize = CType(kind, CrystalDecisions.Shared.PaperSize) 'Set user's custom paper size
        Catch ex As COMException

        End Try

        ' dt is reloaded as the company settings row, and its fina_year column is used as the
        ' printer name. A null value gives an empty name.
        dt = op.selecttype(com.fetch_company())
        Dim printcount As Integer
        Dim printername = ""
        ' With pdfprint "NO" the report goes straight to the printer. Otherwise a PDF copy is
        ' exported first and the report is still printed the same way.
        If dp.Rows(0).Item("pdfprint") = "NO" Then
            If IsDBNull(dt.Rows(0).Item("fina_year")) Then
                printername = ""
            Else
                printername = dt.Rows(0).Item("fina_year")
            End If
            rptdocs.PrintOptions.PrinterName = printername

            ' The arguments are 1 copy, uncollated, pages 1 to 1, so only the first page prints.
            rptdocs.PrintToPrinter(1, False, 1, 1)
        Else

            printcount = rptdocs.FormatEngine.GetLastPageNumber(New CrystalDecisions.Shared.ReportPageRequestContext)
            ' The images subfolder and the files in C:\PrintFiles are deleted so that only the
            ' current export is left there.
            If Directory.Exists("C:\PrintFiles\images") Then
                Kill("C:\PrintFiles\images\*.*")
                Directory.Delete("C:\PrintFiles\images")
            End If
            If Directory.Exists("C:\PrintFiles") AndAlso Directory.GetFiles("C:\PrintFiles").Length > 0 Then
                Kill("C:\PrintFiles\*.*")
            End If

            Directory.CreateDirectory("C:\PrintFiles")

            rptdocs.ExportToDisk(ExportFormatType.PortableDocFormat, "C:\PrintFiles\Print" & Me.txtInvoiceNo.Text & ".pdf")

            ' Opening and closing a reader on the exported file raises an error if the export did
            ' not create it, which stops the print.
            Dim my_File As StreamReader
            my_File = New StreamReader("C:\PrintFiles\Print" & txtInvoiceNo.Text & ".pdf")
            my_File.Close()
            If IsDBNull(dt.Rows(0).Item("fina_year")) Then
                printername = ""
            Else
                printername = dt.Rows(0).Item("fina_year")
            End If

            rptdocs.PrintOptions.PrinterName = printername
            rptdocs.PrintToPrinter(1, 0, 1, 1)
        End If
        ' The report is closed and disposed on both printing paths; the COMPOUND SHARP path
        ' returns before this point.
        rptdocs.Close()
        rptdocs.Dispose()

    End Sub

End Class
