' Prints the latest sales bill as a Crystal Reports form on a paper size chosen by how many items
' the bill has. Each method loads the rows of All_Bill_Master for the highest Bill_No into the
' shared dt field and binds them to a report template. It then applies margins from the matching
' fetch*margin helpers and maps the fetchnoofitems count to a named printer paper such as
' "8x7.5in" or "6x9.5in" before printing. report8eprint_withsize8 always uses Form8eprintSize8,
' while report8dprint chooses among five templates from two columns of the company row. Both
' methods close and dispose the report in Finally, so it does not outlive the call.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class Form8SalesReturnEntry
    Inherits Form

    ''' <summary>
    ''' Prints the latest bill with the Form8eprintSize8 template on 8-inch-wide paper, with the
    ''' height set by the item count in five-item bands up to 25 items.
    ''' </summary>
    Public Sub report8eprint_withsize8()
        Dim Constr As New connection
        ' The placeholder ReportDocument is replaced by the template below, but Finally still
        ' disposes it if an exception is raised before that replacement.
        Dim report As New ReportDocument
        Try

        Dim qur As String
        Dim adpc8e As New SqlDataAdapter
        Dim dtcom8e As New DataTable

        Dim topmargin As Double
        Dim leftmargin As Double
        Dim bottommargin As Double
        Dim rightmargin As Double

        Dim noofitems As Integer

        ' The subquery finds the largest Bill_No, so every row that has that number is loaded, not
        ' just one row, and all of them feed the report.
        qur = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
        adpc8e = New SqlDataAdapter(qur, Constr.dupcon)
        ' dt is a form-level field, not a local, so the loaded bill rows stay available to other
        ' members of the form after printing.
        dt = New DataTable
        adpc8e.Fill(dt)
        dtcom8e = New DataTable
        dtcom8e = op.selecttype(com.fetch_company)
        report = New Form8eprintSize8
        ' Table 0 of the template is bound directly to the filled DataTable, so the template's
        ' first table must match the All_Bill_Master columns.
        report.Database.Tables(0).SetDataSource(dt)


        ' The four margins come from the 8e-specific helpers, so this layout can have different
        ' margins from the 8d form.
        topmargin = fetchtopmargin8e()
        leftmargin = fetchleftmargin8e()
        bottommargin = fetchbottommargin8e()
        rightmargin = fetchrightmargin8e()
        ' CInt rounds each Double to the nearest integer, with halves going to the even number, so
        ' a stored 250.5 becomes 250 and 251.5 becomes 252.
        report.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin), CInt(topmargin), CInt(rightmargin), CInt(bottommargin)))

        ' The item count alone picks the paper height, so it must reflect the bill just loaded.
        noofitems = fetchnoofitems()

        ' Counts of zero or below also fall into this first band and print on the 8x6.5in paper.
        If noofitems <= 5 Then
            ' A new PrintDocument reports the paper sizes defined on the default printer, so the
            ' named custom sizes must exist on that printer.
            Dim MyPrintDoc As New System.Drawing.Printing.PrintDocument
            Dim rawKind As Integer
            For i As Integer = 0 To MyPrintDoc.PrinterSettings.PaperSizes.Count - 1
                If MyPrintDoc.PrinterSettings.PaperSizes(i).PaperName = "8x6.5in" Then
                    ' The matched System.Drawing PaperSize's nonpublic instance field "kind" is
                    ' read by reflection and converted to Integer to get the driver's numeric
                    ' paper id.
                    rawKind = CType(MyPrintDoc.PrinterSettings.PaperSizes(i).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(MyPrintDoc.PrinterSettings.PaperSizes(i)), Integer)
                    Exit For
                End If
            Next
            ' If no paper with the wanted name exists, rawKind keeps its default of 0, and that
            ' value is what gets cast to the Crystal PaperSize enum.
            report.PrintOptions.PaperSize = CType(rawKind, PaperSize)
            report.PrintOptions.PageMargins.topMargin.Equals(topmargin)
            report.PrintOptions.PageMargins.leftMargin.Equals(leftmargin)
            report.PrintOptions.PageMargins.bottomMargin.Equals(bottommargin)
            report.PrintOptions.PageMargins.rightMargin.Equals(rightmargin)

            ' Prints one copy, uncollated, of page 1 through page 1, so only the first page of the
            ' report ever reaches the printer.
            report.PrintToPrinter(1, False, 1, 1)
            ' Refresh runs after printing, so it affects only what happens to the report object
            ' before Finally closes it.
            report.Refresh()
        ElseIf noofitems > 5 And noofitems <= 10 Then
            Dim MyPrintDoc As New System.Drawing.Printing.PrintDocument
            Dim rawKind As Integer
            For i As Integer = 0 To MyPrintDoc.PrinterSettings.PaperSizes.Count - 1
                If MyPrintDoc.PrinterSettings.PaperSizes(i).PaperName = "8x7.5in" Then
                    rawKind = CType(MyPrintDoc.PrinterSettings.PaperSizes(i).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(MyPrintDoc.PrinterSettings.PaperSizes(i)), Integer)
                    Exit For
                End If
            Next
            report.PrintOptions.PaperSize = CType(rawKind, PaperSize)
            report.PrintOptions.PageMargins.topMargin.Equals(topmargin)
            report.PrintOptions.PageMargins.leftMargin.Equals(leftmargin)
            report.PrintOptions.PageMargins.bottomMargin.Equals(bottommargin)
            report.PrintOptions.PageMargins.rightMargin.Equals(rightmargin)
            report.PrintToPrinter(1, False, 1, 1)
            report.Refresh()
        ElseIf noofitems > 10 And noofitems <= 15 Then
            Dim MyPrintDoc As New System.Drawing.Printing.PrintDocument
            Dim rawKind As Integer
            For i As Integer = 0 To MyPrintDoc.PrinterSettings.PaperSizes.Count - 1
                If MyPrintDoc.PrinterSettings.PaperSizes(i).PaperName = "8x8.5in" Then
                    rawKind = CType(MyPrintDoc.PrinterSettings.PaperSizes(i).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(MyPrintDoc.PrinterSettings.PaperSizes(i)), Integer)
                    Exit For
                End If
            Next
            report.PrintOptions.PaperSize = CType(rawKind, PaperSize)
            report.PrintOptions.PageMargins.topMargin.Equals(topmargin)
            report.PrintOptions.PageMargins.leftMargin.Equals(leftmargin)
            report.PrintOptions.PageMargins.bottomMargin.Equals(bottommargin)
            report.PrintOptions.PageMargins.rightMargin.Equals(rightmargin)

            report.PrintToPrinter(1, False, 1, 1)
            report.Refresh()
        ElseIf noofitems > 15 And noofitems <= 20 Then
            Dim MyPrintDoc As New System.Drawing.Printing.PrintDocument
            Dim rawKind As Integer
            For i As Integer = 0 To MyPrintDoc.PrinterSettings.PaperSizes.Count - 1
                If MyPrintDoc.PrinterSettings.PaperSizes(i).PaperName = "8x9.5in" Then
                    rawKind = CType(MyPrintDoc.PrinterSettings.PaperSizes(i).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(MyPrintDoc.PrinterSettings.PaperSizes(i)), Integer)
                    Exit For
                End If
            Next
            report.PrintOptions.PaperSize = CType(rawKind, PaperSize)
            report.PrintOptions.PageMargins.topMargin.Equals(topmargin)
            report.PrintOptions.PageMargins.leftMargin.Equals(leftmargin)
            report.PrintOptions.PageMargins.bottomMargin.Equals(bottommargin)
            report.PrintOptions.PageMargins.rightMargin.Equals(rightmargin)

            report.PrintToPrinter(1, False, 1, 1)
            report.Refresh()
        ElseIf noofitems > 20 And noofitems <= 25 Then
            Dim MyPrintDoc As New System.Drawing.Printing.PrintDocument
            Dim rawKind As Integer
            For i As Integer = 0 To MyPrintDoc.PrinterSettings.PaperSizes.Count - 1
                If MyPrintDoc.PrinterSettings.PaperSizes(i).PaperName = "8x12in" Then
                    rawKind = CType(MyPrintDoc.PrinterSettings.PaperSizes(i).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(MyPrintDoc.PrinterSettings.PaperSizes(i)), Integer)
                    Exit For
                End If
            Next
            ' Margins in this band rely only on the ApplyPageMargins call made before the item
            ' check.
            report.PrintOptions.PaperSize = CType(rawKind, PaperSize)

            report.PrintToPrinter(1, False, 1, 1)
            report.Refresh()
        ElseIf noofitems > 25 Then
            MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")
        End If
        Finally
            report.Close()
            report.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Prints the latest bill on 6-inch-wide paper, choosing the template from the company settings
    ''' and, for the "NO" setting only, the paper height from the item count.
    ''' </summary>
    Public Sub report8dprint()
        Dim Constr As New connection
        Dim report As New ReportDocument
        Try

        Dim qur As String
        Dim adpc8d As New SqlDataAdapter
        Dim dtcom8d As New DataTable

        Dim topmargin As Double
        Dim leftmargin As Double
        Dim bottommargin As Double
        Dim rightmargin As Double

        Dim noofitems As Integer

        dtcom8d = New DataTable
        ' Rows(0) of this table is read for columns 9 and 12, so an empty result raises an
        ' exception before anything is printed.
        dtcom8d = op.selecttype(com.fetch_company)



        Dim textile As Integer
        ' Column 9 counts as textile for exactly two values, "TEXTILE" and "TEXTILE_BARCODE", and
        ' any other value gives textile = 0.
        If dtcom8d.Rows(0).Item(9) = "TEXTILE" Or dtcom8d.Rows(0).Item(9) = "TEXTILE_BARCODE" Then
            textile = 1
        Else
            textile = 0
        End If

        ' This is the same latest-bill query as the 8e method, and it also refills the shared dt
        ' field.
        qur = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
        adpc8d = New SqlDataAdapter(qur, Constr.dupcon)
        dt = New DataTable
        adpc8d.Fill(dt)

        ' Column 12 combined with the textile flag picks the template, and only the four
        ' combinations tested here get their own specific form.
        If dtcom8d.Rows(0).Item(12) = "NO" And textile = 0 Then
            report = New form8d
        ElseIf dtcom8d.Rows(0).Item(12) = "NO" And textile = 1 Then
            report = New Form8dTextile
        ElseIf dtcom8d.Rows(0).Item(12) = "YES" And textile = 0 Then
            report = New form8dwithspace
        ElseIf dtcom8d.Rows(0).Item(12) = "A5" And textile = 1 Then
            report = New A5form8dwithSpaceTextile
        Else
            report = New form8dwithspaceTextile
        End If

        ' Binding happens after the template choice, because each branch above replaces the report
        ' object.
        report.Database.Tables(0).SetDataSource(dt)


        ' The margins come from the 8d helpers and are applied to whichever template was chosen,
        ' textile or not.
        topmargin = fetchtopmargin8d()
        leftmargin = fetchleftmargin8d()
        bottommargin = fetchbottommargin8d()
        rightmargin = fetchrightmargin8d()
        report.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin), CInt(topmargin), CInt(rightmargin), CInt(bottommargin)))

        noofitems = fetchnoofitems()

        ' Only the "NO" setting scales the paper height with item count, while every other column
        ' 12 value uses the fixed layout in the Else part.
        If dtcom8d.Rows(0).Item(12) = "NO" Then
            ' With "NO", 7 items falls in the band above 5 and at most 10, so it selects the
            ' 6x7.5in paper.
            If noofitems <= 5 Then
                Dim MyPrintDoc As New System.Drawing.Printing.PrintDocument
                Dim rawKind As Integer
                For i As Integer = 0 To MyPrintDoc.PrinterSettings.PaperSizes.Count - 1
                    ' The paper names here begin with 6x, not the 8x names used by the 8e method,
                    ' so both sets must be defined on the printer for both forms to print.
                    If MyPrintDoc.PrinterSettings.PaperSizes(i).PaperName = "6x6.5in" Then
                        rawKind = CType(MyPrintDoc.PrinterSettings.PaperSizes(i).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(MyPrintDoc.PrinterSettings.PaperSizes(i)), Integer)
                        Exit For
                    End If
                Next
                report.PrintOptions.PaperSize = CType(rawKind, PaperSize)
                report.PrintOptions.PageMargins.topMargin.Equals(topmargin)
                report.PrintOptions.PageMargins.leftMargin.Equals(leftmargin)
                report.PrintOptions.PageMargins.bottomMargin.Equals(bottommargin)
                report.PrintOptions.PageMargins.rightMargin.Equals(rightmargin)

                report.PrintToPrinter(1, False, 1, 1)
                report.Refresh()
            ElseIf noofitems > 5 And noofitems <= 10 Then
                Dim MyPrintDoc As New System.Drawing.Printing.PrintDocument
                Dim rawKind As Integer
                For i As Integer = 0 To MyPrintDoc.PrinterSettings.PaperSizes.Count - 1
                    If MyPrintDoc.PrinterSettings.PaperSizes(i).PaperName = "6x7.5in" Then
                        rawKind = CType(MyPrintDoc.PrinterSettings.PaperSizes(i).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(MyPrintDoc.PrinterSettings.PaperSizes(i)), Integer)
                        Exit For
                    End If
                Next
                report.PrintOptions.PaperSize = CType(rawKind, PaperSize)
                report.PrintOptions.PageMargins.topMargin.Equals(topmargin)
                report.PrintOptions.PageMargins.leftMargin.Equals(leftmargin)
                report.PrintOptions.PageMargins.bottomMargin.Equals(bottommargin)
                report.PrintOptions.PageMargins.rightMargin.Equals(rightmargin)
                report.PrintToPrinter(1, False, 1, 1)
                report.Refresh()
            ElseIf noofitems > 10 And noofitems <= 15 Then
                Dim MyPrintDoc As New System.Drawing.Printing.PrintDocument
                Dim rawKind As Integer
                For i As Integer = 0 To MyPrintDoc.PrinterSettings.PaperSizes.Count - 1
                    If MyPrintDoc.PrinterSettings.PaperSizes(i).PaperName = "6x8.5in" Then
                        rawKind = CType(MyPrintDoc.PrinterSettings.PaperSizes(i).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(MyPrintDoc.PrinterSettings.PaperSizes(i)), Integer)
                        Exit For
                    End If
                Next
                report.PrintOptions.PaperSize = CType(rawKind, PaperSize)
                report.PrintOptions.PageMargins.topMargin.Equals(topmargin)
                report.PrintOptions.PageMargins.leftMargin.Equals(leftmargin)
                report.PrintOptions.PageMargins.bottomMargin.Equals(bottommargin)
                report.PrintOptions.PageMargins.rightMargin.Equals(rightmargin)

                report.PrintToPrinter(1, False, 1, 1)
                report.Refresh()
            ElseIf noofitems > 15 And noofitems <= 20 Then
                Dim MyPrintDoc As New System.Drawing.Printing.PrintDocument
                Dim rawKind As Integer
                For i As Integer = 0 To MyPrintDoc.PrinterSettings.PaperSizes.Count - 1
                    If MyPrintDoc.PrinterSettings.PaperSizes(i).PaperName = "6x9.5in" Then
                        rawKind = CType(MyPrintDoc.PrinterSettings.PaperSizes(i).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(MyPrintDoc.PrinterSettings.PaperSizes(i)), Integer)
                        Exit For
                    End If
                Next
                report.PrintOptions.PaperSize = CType(rawKind, PaperSize)
                report.PrintOptions.PageMargins.topMargin.Equals(topmargin)
                report.PrintOptions.PageMargins.leftMargin.Equals(leftmargin)
                report.PrintOptions.PageMargins.bottomMargin.Equals(bottommargin)
                report.PrintOptions.PageMargins.rightMargin.Equals(rightmargin)

                report.PrintToPrinter(1, False, 1, 1)
                report.Refresh()
            ElseIf noofitems > 20 And noofitems <= 25 Then
                Dim MyPrintDoc As New System.Drawing.Printing.PrintDocument
                Dim rawKind As Integer
                For i As Integer = 0 To MyPrintDoc.PrinterSettings.PaperSizes.Count - 1
                    ' The top band uses 6x11in, the same paper the Else branch uses for every
                    ' count, so a full 25-item bill prints at the same height in either setting.
                    If MyPrintDoc.PrinterSettings.PaperSizes(i).PaperName = "6x11in" Then
                        rawKind = CType(MyPrintDoc.PrinterSettings.PaperSizes(i).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(MyPrintDoc.PrinterSettings.PaperSizes(i)), Integer)
                        Exit For
                    End If
                Next
                report.PrintOptions.PaperSize = CType(rawKind, PaperSize)
                report.PrintOptions.PageMargins.topMargin.Equals(topmargin)
                report.PrintOptions.PageMargins.leftMargin.Equals(leftmargin)
                report.PrintOptions.PageMargins.bottomMargin.Equals(bottommargin)
                report.PrintOptions.PageMargins.rightMargin.Equals(rightmargin)

                report.PrintToPrinter(1, False, 1, 1)
                report.Refresh()
            ElseIf noofitems > 25 Then
                MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")
            End If
        Else
            ' For templates other than "NO", any count up to 25, including zero, prints on the
            ' single 6x11in paper.
            If noofitems <= 25 Then
                Dim MyPrintDoc As New System.Drawing.Printing.PrintDocument
                Dim rawKind As Integer
                For i As Integer = 0 To MyPrintDoc.PrinterSettings.PaperSizes.Count - 1
                    If MyPrintDoc.PrinterSettings.PaperSizes(i).PaperName = "6x11in" Then
                        rawKind = CType(MyPrintDoc.PrinterSettings.PaperSizes(i).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(MyPrintDoc.PrinterSettings.PaperSizes(i)), Integer)
                        Exit For
                    End If
                Next
                report.PrintOptions.PaperSize = CType(rawKind, PaperSize)
                report.PrintOptions.PageMargins.topMargin.Equals(topmargin)
                report.PrintOptions.PageMargins.leftMargin.Equals(leftmargin)
                report.PrintOptions.PageMargins.bottomMargin.Equals(bottommargin)
                report.PrintOptions.PageMargins.rightMargin.Equals(rightmargin)

                report.PrintToPrinter(1, False, 1, 1)
                report.Refresh()
            ElseIf noofitems > 25 Then
                ' The limit of 25 items is the same as in the "NO" layout and in the 8e method.
                MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")
            End If
        End If
        Finally
            ' Whatever template was assigned is closed and disposed here, even when the over-limit
            ' message was the only result.
            report.Close()
            report.Dispose()
        End Try

    End Sub

End Class
