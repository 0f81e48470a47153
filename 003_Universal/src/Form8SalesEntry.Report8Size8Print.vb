' Prints the most recent bill on 8-inch-wide paper with a Crystal Reports layout chosen from
' company settings. It fills the form's dt with the highest-numbered bill and also loads the terms
' table. It then picks a report class from a settings row and binds the bill, plus the terms for
' three of the layouts. The item count, either stored or taken from the report, picks a printer
' paper by its name and the number of pages to print. The report is closed and disposed after
' whichever branch printed.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Reflection
Imports CrystalDecisions.Shared

Partial Public Class Form8SalesEntry

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns nothing: the result is a print job, and the bill table stays in the form-level dt
    ''' after the call.
    ''' </summary>
    Sub report8print_withsize8()

        Dim c1 As New connection
        Dim cmd As SqlDataAdapter

        ' Every branch of the layout choice below replaces this plain ReportDocument, so it never
        ' reaches printing.
        Dim rpt5 As New ReportDocument
        cmd = New SqlDataAdapter

        Dim sql As String
        ' The subquery restricts the rows to the greatest Bill_No; an empty All_Bill_Master gives
        ' an empty table and an empty report.
        sql = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
        ' Fill opens the connection when it is closed and returns it to its earlier state, so both
        ' queries can share c1.dupcon without explicit Open/Close.
        cmd = New SqlDataAdapter(sql, c1.dupcon)
        dt = New DataTable
        cmd.Fill(dt)
        Dim adpTerms As SqlDataAdapter
        Dim dtTerms As New DataTable
        Dim SQLTrm As String = "select * from terms"
        adpTerms = New SqlClient.SqlDataAdapter(SQLTrm, c1.dupcon)
        adpTerms.Fill(dtTerms)

        Dim dt205 As DataTable
        dt205 = New DataTable
        ' Only the first row of this table is read; columns 4, 9, 10, 23 and 38 steer the layout,
        ' and an empty table makes Rows(0) throw before anything prints.
        dt205 = op.selecttype(com.fetch_company)

        '''''''''''''''''''''''''''''''''screen Finder ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim kind1, kind2, kind3, kind4, kind5 As Integer
        Dim leftmargin8, topmargin8, rightmargin8, bottommargin8 As Double
        Dim NoOfItems8 As Integer
        Dim ScreenFinder As Integer
        ' Column 9 marks textile companies; ScreenFinder is tested only together with the NO and
        ' YES values of column 10.
        If dt205.Rows(0).Item(9) = "TEXTILE" Or dt205.Rows(0).Item(9) = "TEXTILE_BARCODE" Then
            ScreenFinder = 1
        Else
            ScreenFinder = 0
        End If
        ' Example: column 10 "NO", not textile, terms present, column 38 "YES" and column 4 "Bill"
        ' gives the tax-inclusive layout; any other column 38 or column 4 combination falls back
        ' to report8size8, and no terms gives the MRP layout.
        If dt205.Rows(0).Item(10) = "NO" And ScreenFinder = 0 Then
            If dtTerms.Rows.Count > 0 Then
                If dt205.Rows(0).Item(38) = "NO" Then
                    rpt5 = New report8size8
                ElseIf dt205.Rows(0).Item(38) = "YES" And dt205.Rows(0).Item(4) = "Bill" Then
                    rpt5 = New Form8PrintWithSize8UPIncludeTax
                Else
                    rpt5 = New report8size8
                End If
            Else
                rpt5 = New report8size8MRP
            End If

        ElseIf dt205.Rows(0).Item(10) = "NO" And ScreenFinder = 1 Then
            ' Textile companies with "NO" get the compact textile layout and those with "YES" get
            ' the spaced one.
            rpt5 = New report8size8Textile
        ElseIf dt205.Rows(0).Item(10) = "YES" And ScreenFinder = 1 Then
            rpt5 = New report8withspace8Textile
        ElseIf dt205.Rows(0).Item(10) = "COM" Then
            ' "COM" and "COMHALF" are tested without ScreenFinder, so textile companies with these
            ' values also land here.
            rpt5 = New report8size8companybcodewithspace
        ElseIf dt205.Rows(0).Item(10) = "COMHALF" Then
            rpt5 = New report8size8companybcode
        Else
            ' Reached for "YES" on non-textile companies and for any column 10 value not matched
            ' above; column 23 then chooses between plain MRP and MRP with batch.
            If dtTerms.Rows.Count > 0 Then
                rpt5 = New Report8WithSpace8
            Else
                If dt205.Rows(0).Item(23) = "NO" Then
                    rpt5 = New Report8WithSpace8MRP
                Else
                    rpt5 = New Report8WithSpace8MRPBatch
                End If
            End If
        End If

        ' Table 0 of every layout takes the bill rows.
        rpt5.Database.Tables(0).SetDataSource(dt)
        ' Only these three layouts have a second table for terms; the test relies on ToString
        ' giving the full type name under the Universal namespace, so renaming a report class
        ' stops its terms from binding.
        If dtTerms.Rows.Count > 0 And (rpt5.ToString = "Universal.Report8WithSpace8" Or rpt5.ToString = "Universal.report8size8" Or rpt5.ToString = "Universal.Form8PrintWithSize8UPIncludeTax") Then
            rpt5.Database.Tables(1).SetDataSource(dtTerms)
        End If

        ' The margins are Doubles; CInt rounds each to the nearest integer, with halves going to
        ' the even integer, before they reach PageMargins.
        topmargin8 = fetchtopmargin8()
        leftmargin8 = fetchleftmargin8()
        bottommargin8 = fetchbottommargin8()
        rightmargin8 = fetchrightmargin8()

        NoOfItems8 = fetchnoofitems()

        ' A stored count of zero or less falls back to the report's own row count; the "-1"
        ' comparison is converted to a number and is already covered by the "< 0" test.
        If NoOfItems8 < 0 Or NoOfItems8 = 0 Or NoOfItems8 = "-1" Then
            NoOfItems8 = rpt5.Rows.Count
        End If

        ' Here "NO" and "COMHALF" layouts step through six paper heights: up to 5 items 8x6.5in, 6
        ' to 10 8x7.5in, 11 to 15 8x8.5in, 16 to 20 8x9.5in, 21 to 25 8x12in, and more than 25
        ' 8x11in.
        If dt205.Rows(0).Item(10) = "NO" Or dt205.Rows(0).Item(10) = "COMHALF" Then
            If NoOfItems8 <= 5 Then
                Dim PrintDocument5 As New System.Drawing.Printing.PrintDocument
                ' The first printer paper whose name matches is used; if none matches, kind1 keeps
                ' its default of 0 and that value is set as the paper size.
                For i As Integer = 0 To PrintDocument5.PrinterSettings.PaperSizes.Count - 1
                    If (PrintDocument5.PrinterSettings.PaperSizes(i).PaperName = "8x6.5in") Then
                        'kind Field is not accessible outside, Hense took by Reflection method
                        kind1 = PrintDocument5.PrinterSettings.PaperSizes(i).GetType().GetField("kind", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(PrintDocument5.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rpt5.PrintOptions.PaperSize = kind1
                rpt5.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8), CInt(topmargin8), CInt(rightmargin8), CInt(bottommargin8)))
                ' Arguments are one copy, no collation, and pages 1 to 1, so only the first page
                ' prints.
                rpt5.PrintToPrinter(1, False, 1, 1)
                rpt5.Refresh()

            ElseIf NoOfItems8 > 5 And NoOfItems8 <= 10 Then
                Dim PrintDocument5 As New System.Drawing.Printing.PrintDocument
                For i As Integer = 0 To PrintDocument5.PrinterSettings.PaperSizes.Count - 1
                    If (PrintDocument5.PrinterSettings.PaperSizes(i).PaperName = "8x7.5in") Then
                        'kind Field is not accessible outside, Hense took by Reflection method
                        kind2 = PrintDocument5.PrinterSettings.PaperSizes(i).GetType().GetField("kind", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(PrintDocument5.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rpt5.PrintOptions.PaperSize = kind2
                rpt5.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8), CInt(topmargin8), CInt(rightmargin8), CInt(bottommargin8)))
                rpt5.PrintToPrinter(1, False, 1, 1)
                rpt5.Refresh()

            ElseIf NoOfItems8 > 10 And NoOfItems8 <= 15 Then
                Dim PrintDocument5 As New System.Drawing.Printing.PrintDocument
                For i As Integer = 0 To PrintDocument5.PrinterSettings.PaperSizes.Count - 1
                    If (PrintDocument5.PrinterSettings.PaperSizes(i).PaperName = "8x8.5in") Then
                        'kind Field is not accessible outside, Hense took by Reflection method
                        kind3 = PrintDocument5.PrinterSettings.PaperSizes(i).GetType().GetField("kind", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(PrintDocument5.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rpt5.PrintOptions.PaperSize = kind3
                rpt5.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8), CInt(topmargin8), CInt(rightmargin8), CInt(bottommargin8)))
                rpt5.PrintToPrinter(1, False, 1, 1)
                rpt5.Refresh()
            ElseIf NoOfItems8 > 15 And NoOfItems8 <= 20 Then
                Dim PrintDocument5 As New System.Drawing.Printing.PrintDocument
                For i As Integer = 0 To PrintDocument5.PrinterSettings.PaperSizes.Count - 1
                    If (PrintDocument5.PrinterSettings.PaperSizes(i).PaperName = "8x9.5in") Then
                        'kind Field is not accessible outside, Hense took by Reflection method
                        kind4 = PrintDocument5.PrinterSettings.PaperSizes(i).GetType().GetField("kind", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(PrintDocument5.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rpt5.PrintOptions.PaperSize = kind4
                rpt5.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8), CInt(topmargin8), CInt(rightmargin8), CInt(bottommargin8)))
                rpt5.PrintToPrinter(1, False, 1, 1)
                rpt5.Refresh()
            ElseIf NoOfItems8 > 20 And NoOfItems8 <= 25 Then
                Dim PrintDocument5 As New System.Drawing.Printing.PrintDocument
                For i As Integer = 0 To PrintDocument5.PrinterSettings.PaperSizes.Count - 1
                    If (PrintDocument5.PrinterSettings.PaperSizes(i).PaperName = "8x12in") Then
                        'kind Field is not accessible outside, Hense took by Reflection method
                        kind5 = PrintDocument5.PrinterSettings.PaperSizes(i).GetType().GetField("kind", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(PrintDocument5.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rpt5.PrintOptions.PaperSize = kind5

                ' This branch applies no margins, and it prints pages 1 to 2 only when the
                ' report's row count is also 21 to 25; when a stored NoOfItems8 is in range but
                ' the row count is not, no print call is made.
                If rpt5.Rows.Count > 20 And rpt5.Rows.Count <= 25 Then
                    rpt5.PrintToPrinter(1, False, 1, 2)
                    rpt5.Refresh()
                End If
            ElseIf NoOfItems8 > 25 Then
                Dim PrintDocument5 As New System.Drawing.Printing.PrintDocument
                For i As Integer = 0 To PrintDocument5.PrinterSettings.PaperSizes.Count - 1
                    If (PrintDocument5.PrinterSettings.PaperSizes(i).PaperName = "8x11in") Then
                        'kind Field is not accessible outside, Hense took by Reflection method
                        kind5 = PrintDocument5.PrinterSettings.PaperSizes(i).GetType().GetField("kind", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(PrintDocument5.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rpt5.PrintOptions.PaperSize = kind5
                rpt5.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8), CInt(topmargin8), CInt(rightmargin8), CInt(bottommargin8)))
                ' The page count is (items + 5) / 24 rounded up: 30 items gives 35 / 24 =
                ' 1.458..., so copy becomes 2, and 43 items gives exactly 2.
                Dim pages As Double = Val(NoOfItems8 + 5) / 24
                Dim pageqty As Double = pages
                ' Convert.ToString formats with the current culture, so the separator search below
                ' uses that culture's decimal separator to find the whole-number part.
                Dim strValue As String = Convert.ToString(pageqty)
                Dim copy As Integer
                ' A whole result such as "2" is used as it is; otherwise the digits before the
                ' separator are kept and 1 is added, which rounds up. copy is the last page
                ' printed, not a copy count.
                If Integer.TryParse(strValue, pageqty) Then
                    copy = strValue
                Else
                    Dim intIndex As Integer = strValue.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    Dim pagenumber As String = strValue.Substring(0, intIndex)
                    copy = CDbl(pagenumber) + 1
                End If
                rpt5.PrintToPrinter(1, False, 1, copy)
                rpt5.Refresh()
            End If
        Else
            ' Every other layout uses two sizes: under 15 items 8x9.5in on one page, and otherwise
            ' 8x11in.
            If NoOfItems8 < 15 Then
                Dim PrintDocument5 As New System.Drawing.Printing.PrintDocument
                For i As Integer = 0 To PrintDocument5.PrinterSettings.PaperSizes.Count - 1
                    If (PrintDocument5.PrinterSettings.PaperSizes(i).PaperName = "8x9.5in") Then
                        'kind Field is not accessible outside, Hense took by Reflection method
                        kind4 = PrintDocument5.PrinterSettings.PaperSizes(i).GetType().GetField("kind", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(PrintDocument5.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rpt5.PrintOptions.PaperSize = kind4
                rpt5.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8), CInt(topmargin8), CInt(rightmargin8), CInt(bottommargin8)))
                rpt5.PrintToPrinter(1, False, 1, 1)
                rpt5.Refresh()
            Else
                Dim PrintDocument5 As New System.Drawing.Printing.PrintDocument
                For i As Integer = 0 To PrintDocument5.PrinterSettings.PaperSizes.Count - 1
                    If (PrintDocument5.PrinterSettings.PaperSizes(i).PaperName = "8x11in") Then
                        'kind Field is not accessible outside, Hense took by Reflection method
                        kind5 = PrintDocument5.PrinterSettings.PaperSizes(i).GetType().GetField("kind", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(PrintDocument5.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rpt5.PrintOptions.PaperSize = kind5
                rpt5.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8), CInt(topmargin8), CInt(rightmargin8), CInt(bottommargin8)))
                ' Unlike the branch above, no 5 is added: 30 items gives 1.25 and prints pages 1
                ' to 2, while 48 items gives exactly 2.
                Dim pages As Double = Val(NoOfItems8) / 24
                Dim pageqty As Double = pages
                Dim strValue As String = Convert.ToString(pageqty)
                Dim copy As Integer
                If Integer.TryParse(strValue, pageqty) Then
                    copy = strValue
                Else
                    Dim intIndex As Integer = strValue.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    Dim pagenumber As String = strValue.Substring(0, intIndex)
                    copy = CDbl(pagenumber) + 1
                End If
                rpt5.PrintToPrinter(1, False, 1, copy)
                rpt5.Refresh()
            End If
        End If
        ' Reached after any branch that returns normally; an exception earlier skips the Close and
        ' Dispose calls.
        rpt5.Close()
        rpt5.Dispose()
    End Sub

End Class
