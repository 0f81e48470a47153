' Prints the most recent bill from All_Bill_Master through Crystal Reports. There are two
' variants: one on paper 8 inches wide and one on paper 6 inches wide, where the report layout is
' chosen from company settings. Both load the rows of the highest Bill_No into dt and bind them to
' the report's first table. Both then pick a named printer paper size from the item count, apply
' the fetched margins and print page 1. More than 25 items prints nothing and shows a warning.
' Each call closes and disposes its own report, but dt is not local and is overwritten on every
' call.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Partial Public Class Form8SalesEntry
    Inherits Form

    ''' <summary>
    ''' Prints the latest bill on the 8-inch layout, with the paper length stepping up in bands of
    ''' five items. For example, 7 items selects "8x7.5in" and 18 items selects "8x9.5in".
    ''' </summary>
    Public Sub report8eprint_withsize8()
        Dim conn As New connection
        Dim da As SqlClient.SqlDataAdapter
        Dim str8e As String
        Dim report8e As New ReportDocument
        da = New SqlClient.SqlDataAdapter
        Dim dt8c As DataTable
        ' The subquery returns the single highest Bill_No, so every row stored under that bill
        ' number is loaded. This assumes the newest bill has the largest number.
        str8e = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
        da = New SqlClient.SqlDataAdapter(str8e, conn.dupcon)
        ' dt is not declared here, so the table it holds replaces whatever an earlier print left
        ' in it.
        dt = New DataTable
        da.Fill(dt)
        dt8c = New DataTable
        dt8c = op.selecttype(com.fetch_company)
        report8e = New Form8eprintSize8 'Blank Report Name

        ' Only table 0 of the report gets data, so the report layout must read the bill rows from
        ' its first table.
        report8e.Database.Tables(0).SetDataSource(dt)
        Dim topmargin8e As Double = fetchtopmargin8e()
        Dim leftmargin8e As Double = fetchleftmargin8e()
        Dim bottommargin8e As Double = fetchbottommargin8e()
        Dim rightmargin8e As Double = fetchrightmargin8e()
        ' The item count alone decides the paper band. Margins are fetched before the branch, so
        ' they are read even when the limit message is shown.
        Dim noofitemss As Integer = fetchnoofitems()
        'Paper is 8 Size
        If (noofitemss <= 5) Then
            ' This band also catches a count of zero or below, since the test is only an upper
            ' bound.
            Dim pd As New PrintDocument
            Dim papersize As Integer
            ' Printer paper sizes are matched by exact display name and the first match wins. If
            ' the default printer has no form with that name, papersize stays 0 and 0 is what gets
            ' assigned to the report.
            For ti As Integer = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                If pd.PrinterSettings.PaperSizes(ti).PaperName = "8x6.5in" Then
                    ' Reflection reads the PaperSize object's private kind field rather than a
                    ' public property, and the boxed value is converted to Integer by late
                    ' binding. This ties the code to the internal field name of
                    ' System.Drawing.Printing.PaperSize.
                    papersize = pd.PrinterSettings.PaperSizes(ti).GetType().
                    GetField("kind", Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).
                        GetValue(pd.PrinterSettings.PaperSizes(ti))
                    Exit For
                End If
            Next
            report8e.PrintOptions.PaperSize = papersize
            ' CInt rounds each Double margin to the nearest integer, with halves going to the even
            ' number, so 2.5 becomes 2 and 3.5 becomes 4. PageMargins takes its arguments in the
            ' order left, top, right, bottom, which is the order passed here.
            report8e.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(leftmargin8e), CInt(topmargin8e), CInt(rightmargin8e), CInt(bottommargin8e)))
            ' One copy, not collated, pages 1 to 1. Only the first page prints, so the paper band
            ' has to fit the whole bill onto one page.
            report8e.PrintToPrinter(1, False, 1, 1)
            ' The report is refreshed after printing, and the same report object is then closed at
            ' the end of the method.
            report8e.Refresh()
        ElseIf (noofitemss > 5 And noofitemss <= 10) Then
            Dim pd As New PrintDocument
            Dim papersize As Integer
            For ti As Integer = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                If pd.PrinterSettings.PaperSizes(ti).PaperName = "8x7.5in" Then
                    papersize = pd.PrinterSettings.PaperSizes(ti).GetType().
                    GetField("kind", Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).
                        GetValue(pd.PrinterSettings.PaperSizes(ti))
                    Exit For
                End If
            Next
            report8e.PrintOptions.PaperSize = papersize
            report8e.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(leftmargin8e), CInt(topmargin8e), CInt(rightmargin8e), CInt(bottommargin8e)))
            report8e.PrintToPrinter(1, False, 1, 1)
            report8e.Refresh()
        ElseIf (noofitemss > 10 And noofitemss <= 15) Then
            Dim pd As New PrintDocument
            Dim papersize As Integer
            For ti As Integer = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                If pd.PrinterSettings.PaperSizes(ti).PaperName = "8x8.5in" Then
                    papersize = pd.PrinterSettings.PaperSizes(ti).GetType().
                    GetField("kind", Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).
                        GetValue(pd.PrinterSettings.PaperSizes(ti))
                    Exit For
                End If
            Next
            report8e.PrintOptions.PaperSize = papersize
            report8e.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(leftmargin8e), CInt(topmargin8e), CInt(rightmargin8e), CInt(bottommargin8e)))
            report8e.PrintToPrinter(1, False, 1, 1)
            report8e.Refresh()


        ElseIf (noofitemss > 15 And noofitemss <= 20) Then
            Dim pd As New PrintDocument
            Dim papersize As Integer
            For ti As Integer = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                If pd.PrinterSettings.PaperSizes(ti).PaperName = "8x9.5in" Then
                    papersize = pd.PrinterSettings.PaperSizes(ti).GetType().
                    GetField("kind", Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).
                        GetValue(pd.PrinterSettings.PaperSizes(ti))
                    Exit For
                End If
            Next
            report8e.PrintOptions.PaperSize = papersize
            report8e.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(leftmargin8e), CInt(topmargin8e), CInt(rightmargin8e), CInt(bottommargin8e)))
            report8e.PrintToPrinter(1, False, 1, 1)
            report8e.Refresh()
        ElseIf (noofitemss > 20 And noofitemss <= 25) Then
            Dim pd As New PrintDocument
            Dim papersize As Integer
            For ti As Integer = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                If pd.PrinterSettings.PaperSizes(ti).PaperName = "8x12in" Then
                    papersize = pd.PrinterSettings.PaperSizes(ti).GetType().
                    GetField("kind", Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).
                        GetValue(pd.PrinterSettings.PaperSizes(ti))
                    Exit For
                End If
            Next
            ' In this band no margins are applied, so the report keeps the margins stored in its
            ' own layout.
            report8e.PrintOptions.PaperSize = papersize
            report8e.PrintToPrinter(1, False, 1, 1)
            report8e.Refresh()

        ElseIf noofitemss > 25 Then
            ' Any count of 26 or more lands here. Nothing is printed and only the message is
            ' shown.
            MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")
        End If
        ' This runs on every path, including the limit message and counts that match no band, so
        ' the report object is always released.
        report8e.Close()
        report8e.Dispose()
    End Sub
    ''' <summary>
    ''' Prints the latest bill on the 6-inch layout. Company settings in dt8c choose the report
    ''' class and whether the paper length follows the item count.
    ''' </summary>
    Public Sub report8dprint()
        Dim conn As New connection
        Dim da As SqlClient.SqlDataAdapter
        Dim str8d As String
        Dim report8d As New ReportDocument
        da = New SqlClient.SqlDataAdapter
        Dim dt8c As DataTable
        dt8c = New DataTable
        dt8c = op.selecttype(com.fetch_company)

        Dim istextile As Integer
        ' Column 9 of the first company row marks textile mode for either textile value. An empty
        ' company table makes Rows(0) throw before anything prints.
        If dt8c.Rows(0)(9) = "TEXTILE" Or dt8c.Rows(0)(9) = "TEXTILE_BARCODE" Then
            istextile = 1
        Else
            istextile = 0
        End If

        str8d = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
        da = New SqlClient.SqlDataAdapter(str8d, conn.dupcon)
        dt = New DataTable
        da.Fill(dt)
        ' The layout is chosen from column 12 and the textile flag. NO with non-textile gives
        ' form8d, NO with textile gives Form8dTextile, YES with non-textile gives form8dwithspace,
        ' and A5 with textile gives A5form8dwithSpaceTextile.
        If dt8c.Rows(0)(12) = "NO" And istextile = 0 Then
            report8d = New form8d 'Blank Report Name
        ElseIf dt8c.Rows(0)(12) = "NO" And istextile = 1 Then
            report8d = New Form8dTextile
        ElseIf dt8c.Rows(0)(12) = "YES" And istextile = 0 Then
            report8d = New form8dwithspace
        ElseIf dt8c.Rows(0)(12) = "A5" And istextile = 1 Then
            report8d = New A5form8dwithSpaceTextile
        Else
            report8d = New form8dwithspaceTextile
        End If
        ' Data is bound only after the layout is chosen, because each branch replaces report8d
        ' with a new report instance.
        report8d.Database.Tables(0).SetDataSource(dt)
        Dim topmargin8d As Double = fetchtopmargin8d()
        Dim leftmargin8d As Double = fetchleftmargin8d()
        Dim bottommargin8d As Double = fetchbottommargin8d()
        Dim rightmargin8d As Double = fetchrightmargin8d()
        ' Margins use the 8d settings, but the item count comes from the same fetchnoofitems used
        ' by the 8-inch print.
        Dim noofitemss As Integer = fetchnoofitems()

        ' Only the NO setting grows the paper with the item count, running from "6x6.5in" to
        ' "6x11in". Every other setting goes to the fixed-size branch.
        If dt8c.Rows(0)(12) = "NO" Then
            If (noofitemss <= 5) Then
                Dim pd As New PrintDocument
                Dim papersize As Integer
                For ti As Integer = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                    ' In the first band, counts from 5 down, including zero, print on "6x6.5in".
                    If pd.PrinterSettings.PaperSizes(ti).PaperName = "6x6.5in" Then
                        papersize = pd.PrinterSettings.PaperSizes(ti).GetType().
                        GetField("kind", Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).
                            GetValue(pd.PrinterSettings.PaperSizes(ti))
                        Exit For
                    End If
                Next
                report8d.PrintOptions.PaperSize = papersize
                report8d.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(leftmargin8d), CInt(topmargin8d), CInt(rightmargin8d), CInt(bottommargin8d)))
                report8d.PrintToPrinter(1, False, 1, 1)
                report8d.Refresh()
            ElseIf (noofitemss > 5 And noofitemss <= 10) Then
                Dim pd As New PrintDocument
                Dim papersize As Integer
                For ti As Integer = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                    If pd.PrinterSettings.PaperSizes(ti).PaperName = "6x7.5in" Then
                        papersize = pd.PrinterSettings.PaperSizes(ti).GetType().
                        GetField("kind", Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).
                            GetValue(pd.PrinterSettings.PaperSizes(ti))
                        Exit For
                    End If
                Next
                report8d.PrintOptions.PaperSize = papersize
                report8d.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(leftmargin8d), CInt(topmargin8d), CInt(rightmargin8d), CInt(bottommargin8d)))
                report8d.PrintToPrinter(1, False, 1, 1)
                report8d.Refresh()
            ElseIf (noofitemss > 10 And noofitemss <= 15) Then
                Dim pd As New PrintDocument
                Dim papersize As Integer
                For ti As Integer = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                    If pd.PrinterSettings.PaperSizes(ti).PaperName = "6x8.5in" Then
                        papersize = pd.PrinterSettings.PaperSizes(ti).GetType().
                        GetField("kind", Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).
                            GetValue(pd.PrinterSettings.PaperSizes(ti))
                        Exit For
                    End If
                Next
                report8d.PrintOptions.PaperSize = papersize
                report8d.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(leftmargin8d), CInt(topmargin8d), CInt(rightmargin8d), CInt(bottommargin8d)))
                report8d.PrintToPrinter(1, False, 1, 1)
                report8d.Refresh()

            ElseIf (noofitemss > 15 And noofitemss <= 20) Then
                Dim pd As New PrintDocument
                Dim papersize As Integer
                For ti As Integer = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                    If pd.PrinterSettings.PaperSizes(ti).PaperName = "6x9.5in" Then
                        papersize = pd.PrinterSettings.PaperSizes(ti).GetType().
                        GetField("kind", Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).
                            GetValue(pd.PrinterSettings.PaperSizes(ti))
                        Exit For
                    End If
                Next
                report8d.PrintOptions.PaperSize = papersize
                report8d.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(leftmargin8d), CInt(topmargin8d), CInt(rightmargin8d), CInt(bottommargin8d)))
                report8d.PrintToPrinter(1, False, 1, 1)
                report8d.Refresh()

            ElseIf (noofitemss > 20 And noofitemss <= 25) Then
                Dim pd As New PrintDocument
                Dim papersize As Integer
                For ti As Integer = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                    ' The top band for NO uses the same "6x11in" form as the fixed-size branch
                    ' below.
                    If pd.PrinterSettings.PaperSizes(ti).PaperName = "6x11in" Then
                        papersize = pd.PrinterSettings.PaperSizes(ti).GetType().
                        GetField("kind", Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).
                            GetValue(pd.PrinterSettings.PaperSizes(ti))
                        Exit For
                    End If
                Next
                report8d.PrintOptions.PaperSize = papersize
                report8d.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(leftmargin8d), CInt(topmargin8d), CInt(rightmargin8d), CInt(bottommargin8d)))
                report8d.PrintToPrinter(1, False, 1, 1)
                report8d.Refresh()

            ElseIf noofitemss > 25 Then
                ' As in the 8-inch method, 26 or more items shows the message and prints nothing.
                MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")
            End If
        Else
            ' With YES, A5 or any other setting, every bill of up to 25 items uses the longest
            ' form, "6x11in". For example, a 3-item bill still prints on 6x11in paper.
            If (noofitemss <= 25) Then
                Dim pd As New PrintDocument
                Dim papersize As Integer
                For ti As Integer = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                    If pd.PrinterSettings.PaperSizes(ti).PaperName = "6x11in" Then
                        papersize = pd.PrinterSettings.PaperSizes(ti).GetType().
                        GetField("kind", Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).
                            GetValue(pd.PrinterSettings.PaperSizes(ti))
                        Exit For
                    End If
                Next
                report8d.PrintOptions.PaperSize = papersize
                report8d.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(leftmargin8d), CInt(topmargin8d), CInt(rightmargin8d), CInt(bottommargin8d)))
                report8d.PrintToPrinter(1, False, 1, 1)
                report8d.Refresh()
            ElseIf noofitemss > 25 Then
                ' The item limit is the same here as in the growing-paper branch.
                MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")
            End If
        End If
        ' Closing and disposing releases the report instance created by whichever layout branch
        ' ran.
        report8d.Close()
        report8d.Dispose()
    End Sub

End Class
