' Reprints the most recent bill saved in duplicatebillmaster through Crystal Reports. Each print
' routine reads the company settings row from op.selecttype to choose a report class, then binds
' the latest bill to it through the form-level dt. It then sizes a receipt-length custom paper
' from the lengths of the bill's subcategory text. That paper is registered on the default printer
' and looked up again by name to get its raw paper code before printing. duplicateprint picks its
' layout by the rbopt radio buttons, while duplicateprint_withsize8 uses its own size8 report
' classes and can export a PDF instead of printing.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Reflection

Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns one less than the dgviewitem row count, so a grid with one row gives 0 and an empty
    ''' grid gives -1; callers here treat both as "no count" and fall back to the report's row
    ''' count.
    ''' </summary>
    Public Function fetchnoofitems() As Integer
        Return dgviewitem.RowCount - 1
    End Function
    ''' <summary>
    ''' Reprints the latest duplicate bill, choosing the report class from the company settings and
    ''' the checked rbopt button, and prints pages 1 to 2 on a paper whose length grows with the
    ''' bill's text.
    ''' </summary>
    Public Sub duplicateprint()
        Dim a5 As Integer
        Dim cone As New connection
        Dim report As ReportDocument = New ReportDocument
        Dim duplicatebilladaptor As New SqlDataAdapter
        Dim checkdt As New DataTable
        ' Only row 0 of the settings table is read; column 9 marks textile companies, column 8 is
        ' tested for "YES"/"NO", and columns 10 to 12 for "A5".
        checkdt = op.selecttype(com.fetch_company)
        Dim txt As Integer
        If checkdt.Rows(0).Item(9) = "TEXTILE" Or checkdt.Rows(0).Item(9) = "TEXTILE_BARCODE" Then
            txt = 1
        Else
            txt = 0
        End If
        ' The bill with the highest billno is taken as the one to reprint; dt is form-level, so it
        ' is replaced on every call.
        Dim sql As String = "select * from duplicatebillmaster where billno=(select max(billno) from duplicatebillmaster)"
        duplicatebilladaptor = New SqlDataAdapter(sql, cone.dupcon)
        dt = New DataTable
        duplicatebilladaptor.Fill(dt)
        ' The three branches are the same except for the column tested for "A5" (12, 11 or 10),
        ' and only the rbopt3 branch yields no report for that case. If no button is checked,
        ' report stays the blank ReportDocument created above.
        If rbopt1.Checked = True Then
            Select Case True
                Case checkdt.Rows(0).Item(8) = "NO" And txt = 0
                    report = New Estimatewithcompanyname
                Case checkdt.Rows(0).Item(8) = "YES" And txt = 0 '@ add company name the print
                    report = New duplicateprintwithmrpcompany
                Case checkdt.Rows(0).Item(8) = "YES" And txt = 1
                    report = New duplicatereportwithmrpTextile
                Case checkdt.Rows(0).Item(8) = "NO" And txt = 1 And checkdt.Rows(0).Item(12) = "A5"
                    report = New A5ESTIMATEFORMDUP8b
                ' Reached when column 8 is "NO" for a textile company without A5, or when column 8
                ' is neither "YES" nor "NO".
                Case Else
                    report = New DuplicatereportTextile
                    ' When tmr is "YES" in any letter case, the text10 label in the first section
                    ' is overwritten with "KG".
                    If tmr.ToUpper = "YES" Then
                        Dim text As CrystalDecisions.CrystalReports.Engine.TextObject
                        text = report.ReportDefinition.Sections(1).ReportObjects.Item("text10")
                        text.Text = "KG"
                    End If
            End Select
        ElseIf rbopt2.Checked = True Then
            Select Case True
                Case checkdt.Rows(0).Item(8) = "NO" And txt = 0
                    report = New Estimatewithcompanyname
                Case checkdt.Rows(0).Item(8) = "YES" And txt = 0 '@ add company name the print
                    report = New duplicateprintwithmrpcompany
                Case checkdt.Rows(0).Item(8) = "YES" And txt = 1
                    report = New duplicatereportwithmrpTextile
                Case checkdt.Rows(0).Item(8) = "NO" And txt = 1 And checkdt.Rows(0).Item(11) = "A5"
                    report = New A5ESTIMATEFORMDUP8b
                Case Else
                    report = New DuplicatereportTextile
                    If tmr.ToUpper = "YES" Then
                        Dim text As CrystalDecisions.CrystalReports.Engine.TextObject
                        text = report.ReportDefinition.Sections(1).ReportObjects.Item("text10")
                        text.Text = "KG"
                    End If
            End Select
        ElseIf rbopt3.Checked = True Then
            Select Case True
                Case checkdt.Rows(0).Item(8) = "NO" And txt = 0
                    report = New Estimatewithcompanyname
                Case checkdt.Rows(0).Item(8) = "YES" And txt = 0 '@ add company name the print
                    report = New duplicateprintwithmrpcompany
                Case checkdt.Rows(0).Item(8) = "YES" And txt = 1
                    report = New duplicatereportwithmrpTextile
                Case checkdt.Rows(0).Item(8) = "NO" And txt = 1 And checkdt.Rows(0).Item(10) = "A5"
                    report = Nothing
                Case Else
                    report = New DuplicatereportTextile
                    If tmr.ToUpper = "YES" Then
                        Dim text As CrystalDecisions.CrystalReports.Engine.TextObject
                        text = report.ReportDefinition.Sections(1).ReportObjects.Item("text10")
                        text.Text = "KG"
                    End If
            End Select
        End If
        ' The rbopt3 A5 case leaves report as Nothing, so nothing is printed for it.
        If report Is Nothing Then Exit Sub
        report.Database.Tables(0).SetDataSource(dt)

        Dim topmargin As Double
        Dim leftmargin As Double
        Dim bottommargin As Double
        Dim rightmargin As Double


        topmargin = fetchtopmarginest()
        leftmargin = fetchleftmarginest()
        bottommargin = fetchbottommarginest()
        rightmargin = fetchrightmarginest()

        Dim noofitems As Integer
        noofitems = fetchnoofitems()
        ' A count of zero or below is replaced by the report's own row count.
        If noofitems < 0 Or noofitems = 0 Or noofitems = "-1" Then
            noofitems = report.Rows.Count
        End If

        Dim customlen As Double = 0

        Dim l As Double, linecount As Integer = 0, zstring As String, chk As Boolean, stt As String, x As Integer
        Dim itemlines As Integer, sublines As Integer

        Dim count As Double, line As Double, cnt As Double, ln As String, st As String, y As Integer
        Dim amt As String
        Dim ascamt As Double
        ' Rounds items/24 up by string handling: 30 items gives "1.25", the digits before the
        ' decimal separator give 1, plus 1 makes itemlines 2; 48 items gives "2", which parses as
        ' a whole number and stays 2.
        count = Val(noofitems) / 24
        l = count
        ln = Convert.ToString(l)
        chk = Integer.TryParse(ln, l)
        If chk = True Then
            itemlines = ln
        Else
            y = ln.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            amt = ln.Substring(0, y)
            itemlines = CDbl(amt) + 1

        End If

        ' Each bill row's subcategory text is counted as ceil(length/30) printed lines, using the
        ' same string trick: 45 characters gives 1.5 and becomes 2 lines, 30 gives exactly 1, and
        ' an empty text gives 0.
        If dt.Rows.Count > 0 Then
            For cc As Integer = 0 To dt.Rows.Count - 1
                zstring = dt.Rows(cc)("subcategory")
                ascamt = zstring.Length
                line = ascamt / 30
                cnt = line
                st = Convert.ToString(cnt)
                chk = Integer.TryParse(st, cnt)
                If chk = True Then
                    sublines = st
                Else
                    x = st.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    stt = st.Substring(0, x)
                    sublines = CDbl(stt) + 1
                End If
                linecount = linecount + sublines

            Next
        End If

        ' Paper length is a 100 base plus 5 per counted line; for example, 4 lines give 120.
        customlen = 100 + linecount * 5
        Try
            ' Any failure to register the custom size is ignored, so the name lookup below may
            ' find nothing and leave sizeofpaper at 0.
            Call ZENROTORCustomPrintForm.ZENROTORCustomPrintForm.AddCustomPaperSizeToDefaultPrinter("ZENROTOR 104mm * Receipt Length", 150, customlen)
        Catch ex As Exception

        End Try

        Dim pd As New PrintDocument
        Dim sizeofpaper As Integer
        ' A fresh PrintDocument reads the default printer's paper list, which is where the size
        ' was just registered.
        For i As Integer = 0 To pd.PrinterSettings.PaperSizes.Count - 1 'to find paper code
            If pd.PrinterSettings.PaperSizes.Item(i).PaperName = "ZENROTOR 104mm * Receipt Length" Then 'check here paper
                ' Reads the non-public kind field by reflection to get the printer's raw paper
                ' code for the matched size, which is then given to the report as its paper size.
                sizeofpaper = pd.PrinterSettings.PaperSizes.Item(i).GetType() _
                     .GetField("kind", BindingFlags.Instance Or BindingFlags.NonPublic) _
                     .GetValue(pd.PrinterSettings.PaperSizes.Item(i))
                Exit For
            End If
        Next
        report.PrintOptions.PaperSize = sizeofpaper

        ' One copy, uncollated, pages 1 to 2.
        report.PrintToPrinter(1, False, 1, 2)
        report.Refresh()
        report.Close()
        report.Dispose()
    End Sub

    ''' <summary>
    ''' Same reprint flow as duplicateprint with the size8 report classes, no radio-button choice, a
    ''' 200 paper width, and an optional PDF route.
    ''' </summary>
    Public Sub duplicateprint_withsize8()
        Dim cone As New connection
        Dim report As ReportDocument = New ReportDocument
        Dim duplicatebilladaptor As New SqlDataAdapter
        Dim sql As String = "select * from duplicatebillmaster where billno=(select max(billno) from duplicatebillmaster)"
        duplicatebilladaptor = New SqlDataAdapter(sql, cone.dupcon)
        dt = New DataTable
        duplicatebilladaptor.Fill(dt)
        Dim checkdt As New DataTable
        checkdt = op.selecttype(com.fetch_company)
        Dim txt As Integer
        If checkdt.Rows(0).Item(9) = "TEXTILE" Or checkdt.Rows(0).Item(9) = "TEXTILE_BARCODE" Then
            txt = 1
        Else
            txt = 0
        End If
        ' Any column 8 value other than "NO", including "YES" for a textile company, falls to the
        ' MRP textile layout.
        Select Case True
            Case checkdt.Rows(0).Item(8) = "NO" And txt = 0
                report = New Estimatewithcompanysize8
            Case checkdt.Rows(0).Item(8) = "YES" And txt = 0 '@ add company name the print
                report = New duplicateprintsize8withmrpcompany
            Case checkdt.Rows(0).Item(8) = "NO" And txt = 1
                report = New Duplicateprintsize8Textile
                ' Here the label relabelled as "KG" is Text11, not text10 as in duplicateprint.
                If tmr.ToUpper = "YES" Then
                    Dim text As CrystalDecisions.CrystalReports.Engine.TextObject
                    text = report.ReportDefinition.Sections(1).ReportObjects.Item("Text11")
                    text.Text = "KG"
                End If
            Case Else
                report = New Duplicateprintsize8withmrpTextile
        End Select
        report.Database.Tables(0).SetDataSource(dt)

        Dim topmargin As Double
        Dim leftmargin As Double
        Dim bottommargin As Double
        Dim rightmargin As Double


        topmargin = fetchtopmarginest()
        leftmargin = fetchleftmarginest()
        bottommargin = fetchbottommarginest()
        rightmargin = fetchrightmarginest()

        Dim noofitems As Integer
        noofitems = fetchnoofitems()
        If noofitems < 0 Or noofitems = 0 Or noofitems = "-1" Then
            noofitems = report.Rows.Count
        End If

        Dim customlen As Double = 0


        Dim l As Double, linecount As Integer = 0, zstring As String, chk As Boolean, stt As String, x As Integer
        Dim itemlines As Integer, sublines As Integer

        Dim count As Double, line As Double, cnt As Double, ln As String, st As String, y As Integer
        Dim amt As String
        Dim ascamt As Double
        count = Val(noofitems) / 24
        l = count
        ln = Convert.ToString(l)
        chk = Integer.TryParse(ln, l)
        If chk = True Then
            itemlines = ln
        Else
            y = ln.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            amt = ln.Substring(0, y)
            itemlines = CDbl(amt) + 1

        End If

        If dt.Rows.Count > 0 Then
            For cc As Integer = 0 To dt.Rows.Count - 1
                zstring = dt.Rows(cc)("subcategory")
                ascamt = zstring.Length
                ' The size8 layouts allow 35 characters per line, so 70 characters count as 2
                ' lines and 71 as 3.
                line = ascamt / 35
                cnt = line
                st = Convert.ToString(cnt)
                chk = Integer.TryParse(st, cnt)
                If chk = True Then
                    sublines = st
                Else
                    x = st.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    stt = st.Substring(0, x)
                    sublines = CDbl(stt) + 1
                End If
                linecount = linecount + sublines

            Next
        End If


        ' Larger base and step than duplicateprint: 4 lines give 130 + 24 = 154.
        customlen = 130 + linecount * 6

        Try
            Call ZENROTORCustomPrintForm.ZENROTORCustomPrintForm.AddCustomPaperSizeToDefaultPrinter("ZENROTOR 104mm * Receipt Length", 200, customlen)
        Catch ex As Exception

        End Try

        Dim pd As New PrintDocument
        Dim sizeofpaper As Integer
        For i As Integer = 0 To pd.PrinterSettings.PaperSizes.Count - 1 'to find paper code
            If pd.PrinterSettings.PaperSizes.Item(i).PaperName = "ZENROTOR 104mm * Receipt Length" Then 'check here paper
                sizeofpaper = pd.PrinterSettings.PaperSizes.Item(i).GetType() _
                     .GetField("kind", BindingFlags.Instance Or BindingFlags.NonPublic) _
                     .GetValue(pd.PrinterSettings.PaperSizes.Item(i))
                Exit For
            End If
        Next
        report.PrintOptions.PaperSize = sizeofpaper
        ' The pdfprint setting decides the route: "NO" prints page 1 only, and any other value
        ' exports a PDF and hands its path to PrintFunction.
        If checkdt.Rows(0).Item("pdfprint") = "NO" Then
            report.PrintToPrinter(1, False, 1, 1)
        Else
            ' Dir returns "" when the folder holds no files; otherwise every file in C:\PrintFiles
            ' is deleted before the new export.
            If Dir("C:\PrintFiles\*.*") <> "" Then Kill("C:\PrintFiles\*.*")
            ' The file name is built from the current invoice number text, not from the billno
            ' read from duplicatebillmaster.
            report.ExportToDisk(ExportFormatType.PortableDocFormat, "C:\PrintFiles\" & "Print" & txtInvoiceNo.Text & ".pdf")
            PrintFunction("C:\PrintFiles\Print" + txtInvoiceNo.Text + ".pdf")
        End If
        report.Close()
        report.Dispose()

    End Sub


End Class
