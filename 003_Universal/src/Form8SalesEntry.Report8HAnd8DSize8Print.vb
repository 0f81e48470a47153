' Prints the bill with the highest Bill_No from All_Bill_Master through a Crystal Reports layout,
' in two families: one uses 6-inch paper names and one uses 8-inch names. Each method refills the
' form-level dt field with that bill and reads a company settings row to pick a layout. It then
' binds dt as the report's first table and reads margins and the item count from the fetch
' helpers. The item count picks a named printer form, whose numeric id is pulled out by reflection
' and handed to the report before a one-page print. The report document is closed and disposed at
' the end either way, even when the item-limit warning is shown instead.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class Form8SalesEntry
    Inherits Form
    ''' <summary>
    ''' Builds the 6-inch family. Column 9 of the company row sets the textile flag k, and column 13
    ''' decides between the plain layouts and the with-space layouts.
    ''' </summary>
    Sub report8hprint()
        Dim c As New connection
        Dim rptdoc As New ReportDocument
        Dim da As New SqlDataAdapter
        Dim str, custom As String
        Dim ds As DataTable
        Dim bottommargin8h, leftmargin8h, topmargin8h, rightmargin8h As Double
        Dim noofitems As Integer
        ' The subquery finds the largest Bill_No, so every row of that one bill is loaded. On an
        ' empty table the maximum is NULL, nothing matches, and the report is bound to an empty
        ' table.
        str = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"

        da = New SqlDataAdapter(str, c.dupcon)

        ' dt is not declared in this method, so this replaces a table shared with the rest of the
        ' form. Code that reads dt afterwards sees this bill.
        dt = New DataTable
        da.Fill(dt)
        ds = New DataTable
        ' Only the first row of the returned table is read. An empty result throws on Rows(0)
        ' before any report is chosen.
        ds = op.selecttype(com.fetch_company)

        Dim k As Integer
        Dim p, q, r, s, t, u, v, w, e, a As Integer
        ' k is 1 only for the TEXTILE and TEXTILE_BARCODE types and 0 for every other value.
        If ds.Rows(0)(9) = "TEXTILE" Or ds.Rows(0)(9) = "TEXTILE_BARCODE" Then
            k = 1
        Else
            k = 0
        End If
        ' NO with k=0 gives FormH, NO with k=1 gives formHtextile, and YES with k=1 gives
        ' formhwithspaceTextile. Every other pairing, for example YES with k=0, falls to
        ' formhwithspace.
        If ds.Rows(0)(13) = "NO" And k = 0 Then
            rptdoc = New FormH
        ElseIf ds.Rows(0)(13) = "NO" And k = 1 Then
            rptdoc = New formHtextile
        ElseIf ds.Rows(0)(13) = "YES" And k = 1 Then
            rptdoc = New formhwithspaceTextile
        Else
            rptdoc = New formhwithspace
        End If

        ' The data is bound before paper and margins are set, so the report already holds the bill
        ' when PrintToPrinter runs.
        rptdoc.Database.Tables(0).SetDataSource(dt)
        topmargin8h = fetchtopmargin8h()
        leftmargin8h = fetchleftmargin8h()
        bottommargin8h = fetchbottommargin8h()
        rightmargin8h = fetchrightmargin8h()
        ' The margins arrive as Double and are rounded by CInt below with banker's rounding, so
        ' 720.5 becomes 720 and 721.5 becomes 722.
        noofitems = fetchnoofitems()
        ' Only column 13 equal to NO scales the paper to the item count. Any other value,
        ' including YES, uses the 6x11in form for up to 25 items.
        If ds.Rows(0)(13) = "NO" Then
            ' Bands of five items map to paper heights: up to 5 gives 6x6.5in, 6-10 gives 6x7.5in,
            ' 11-15 gives 6x8.5in, 16-20 gives 6x9.5in and 21-25 gives 6x11in. For example, 12
            ' items fails the first two tests and lands on 6x8.5in. Zero or negative counts also
            ' take this first band.
            If noofitems <= 5 Then
                Dim pdc As New PrintDocument
                For index4 As Integer = 0 To pdc.PrinterSettings.PaperSizes.Count - 1
                    If pdc.PrinterSettings.PaperSizes(index4).PaperName = "6x6.5in" Then
                        ' Searches the default printer's forms by exact name and stops at the
                        ' first match. The public Kind property reports Custom for driver-defined
                        ' forms, so the raw id is read from the non-public kind field and
                        ' converted implicitly to Integer. If no form has this name, p keeps 0.
                        p = pdc.PrinterSettings.PaperSizes(index4).GetType().GetField("kind", System.Reflection.BindingFlags.Instance + System.Reflection.BindingFlags.NonPublic).GetValue(pdc.PrinterSettings.PaperSizes(index4))
                        Exit For
                    End If
                Next
                ' Assigning the Integer casts the driver id into the PaperSize enumeration, so the
                ' report targets that exact form.
                rptdoc.PrintOptions.PaperSize = p
                ' PageMargins takes left, top, right and bottom in that order, measured in twips,
                ' so 1440 means one inch.
                rptdoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8h), CInt(topmargin8h), CInt(rightmargin8h), CInt(bottommargin8h)))

                ' Sends one copy, uncollated, from page 1 to page 1 only. Any further pages of a
                ' long bill are not printed.
                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()
            ElseIf noofitems > 5 And noofitems <= 10 Then
                Dim PDC As New PrintDocument
                For index4 As Integer = 0 To PDC.PrinterSettings.PaperSizes.Count - 1
                    If PDC.PrinterSettings.PaperSizes(index4).PaperName = "6x7.5in" Then
                        q = PDC.PrinterSettings.PaperSizes(index4).GetType().GetField("kind", System.Reflection.BindingFlags.Instance + System.Reflection.BindingFlags.NonPublic).GetValue(PDC.PrinterSettings.PaperSizes(index4))
                        Exit For
                    End If
                Next
                rptdoc.PrintOptions.PaperSize = q
                rptdoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8h), CInt(topmargin8h), CInt(rightmargin8h), CInt(bottommargin8h)))

                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()
            ElseIf noofitems > 10 And noofitems <= 15 Then
                Dim pdc As New PrintDocument
                For index4 As Integer = 0 To pdc.PrinterSettings.PaperSizes.Count - 1
                    If pdc.PrinterSettings.PaperSizes(index4).PaperName = "6x8.5in" Then
                        r = pdc.PrinterSettings.PaperSizes(index4).GetType().GetField("kind", System.Reflection.BindingFlags.Instance + System.Reflection.BindingFlags.NonPublic).GetValue(pdc.PrinterSettings.PaperSizes(index4))
                        Exit For
                    End If
                Next
                rptdoc.PrintOptions.PaperSize = r
                rptdoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8h), CInt(topmargin8h), CInt(rightmargin8h), CInt(bottommargin8h)))

                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()
            ElseIf noofitems > 15 And noofitems <= 20 Then
                Dim pdc As New PrintDocument
                For index4 As Integer = 0 To pdc.PrinterSettings.PaperSizes.Count - 1
                    If pdc.PrinterSettings.PaperSizes(index4).PaperName = "6x9.5in" Then
                        s = pdc.PrinterSettings.PaperSizes(index4).GetType().GetField("kind", System.Reflection.BindingFlags.Instance + System.Reflection.BindingFlags.NonPublic).GetValue(pdc.PrinterSettings.PaperSizes(index4))
                        Exit For
                    End If
                Next
                rptdoc.PrintOptions.PaperSize = s
                rptdoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8h), CInt(topmargin8h), CInt(rightmargin8h), CInt(bottommargin8h)))

                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()
            ElseIf noofitems > 20 And noofitems <= 25 Then
                Dim pdc As New PrintDocument
                For index4 As Integer = 0 To pdc.PrinterSettings.PaperSizes.Count - 1
                    If pdc.PrinterSettings.PaperSizes(index4).PaperName = "6x11in" Then
                        t = pdc.PrinterSettings.PaperSizes(index4).GetType().GetField("kind", System.Reflection.BindingFlags.Instance + System.Reflection.BindingFlags.NonPublic).GetValue(pdc.PrinterSettings.PaperSizes(index4))
                        Exit For
                    End If
                Next
                rptdoc.PrintOptions.PaperSize = t
                rptdoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8h), CInt(topmargin8h), CInt(rightmargin8h), CInt(bottommargin8h)))

                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()


            ElseIf noofitems > 25 Then
                ' Above 25 items only this warning appears. Nothing is printed, and execution
                ' continues to Close and Dispose.
                MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")
            End If
        Else
            ' The with-space layouts use the single 6x11in form for up to 25 items, with u holding
            ' its id.
            If noofitems <= 25 Then
                Dim pdc As New PrintDocument
                For index4 As Integer = 0 To pdc.PrinterSettings.PaperSizes.Count - 1
                    If pdc.PrinterSettings.PaperSizes(index4).PaperName = "6x11in" Then
                        u = pdc.PrinterSettings.PaperSizes(index4).GetType().GetField("kind", System.Reflection.BindingFlags.Instance + System.Reflection.BindingFlags.NonPublic).GetValue(pdc.PrinterSettings.PaperSizes(index4))
                        Exit For
                    End If
                Next
                rptdoc.PrintOptions.PaperSize = u
                rptdoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8h), CInt(topmargin8h), CInt(rightmargin8h), CInt(bottommargin8h)))

                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()

            ElseIf noofitems > 25 Then
                MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")
            End If
        End If
        ' Close and Dispose run on every path, whether or not anything printed.
        rptdoc.Close()
        rptdoc.Dispose()
    End Sub
    ''' <summary>
    ''' Follows the same flow as report8hprint for the 8-inch family. Here the layout flag is column
    ''' 12, and an A5 value is also recognised.
    ''' </summary>
    Sub report8dprint_withsize8()
        Dim c As New connection
        Dim rptdoc As New ReportDocument
        Dim da As New SqlDataAdapter
        Dim str, custom As String
        Dim ds As DataTable
        Dim bottommargin8d, leftmargin8d, topmargin8d, rightmargin8d As Double
        Dim noofitems As Integer
        str = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"

        da = New SqlDataAdapter(str, c.dupcon)

        dt = New DataTable
        da.Fill(dt)
        ds = New DataTable
        ds = op.selecttype(com.fetch_company)
        Dim k As Integer
        Dim p, q, r, s, t, u, v, w, e, a As Integer
        If ds.Rows(0)(9) = "TEXTILE" Or ds.Rows(0)(9) = "TEXTILE_BARCODE" Then
            k = 1
        Else
            k = 0
        End If
        ' NO with k=0 gives form8dsize8, NO with k=1 gives Form8dsize8Textile, YES with k=1 gives
        ' Form8dwithspacesize8textile, and A5 with k=1 gives A5form8dwithSpaceTextile. Any other
        ' pairing, such as A5 or YES with k=0, uses form8dwithspacesize8.
        If ds.Rows(0)(12) = "NO" And k = 0 Then
            rptdoc = New form8dsize8
        ElseIf ds.Rows(0)(12) = "NO" And k = 1 Then
            rptdoc = New Form8dsize8Textile
        ElseIf ds.Rows(0)(12) = "YES" And k = 1 Then
            rptdoc = New Form8dwithspacesize8textile
        ElseIf ds.Rows(0)(12) = "A5" And k = 1 Then
            rptdoc = New A5form8dwithSpaceTextile
        Else
            rptdoc = New form8dwithspacesize8
        End If

        ' Every layout is bound through table 0, so each of the five reports must read its bill
        ' fields from its first table.
        rptdoc.Database.Tables(0).SetDataSource(dt)
        topmargin8d = fetchtopmargin8d()
        leftmargin8d = fetchleftmargin8d()
        bottommargin8d = fetchbottommargin8d()
        rightmargin8d = fetchrightmargin8d()
        noofitems = fetchnoofitems()
        ' Only NO scales by item count. YES and A5 both fall to the else branch, so the A5 layout
        ' is also sent on the 8x11in form.
        If ds.Rows(0)(12) = "NO" Then
            If noofitems <= 5 Then
                Dim pdc As New PrintDocument
                For index4 As Integer = 0 To pdc.PrinterSettings.PaperSizes.Count - 1
                    ' Uses the same five-item bands as the 6-inch method with 8-inch names: limits
                    ' of 5, 10, 15, 20 and 25 items map to 8x6.5in, 8x7.5in, 8x8.5in, 8x9.5in and
                    ' 8x11in.
                    If pdc.PrinterSettings.PaperSizes(index4).PaperName = "8x6.5in" Then
                        p = pdc.PrinterSettings.PaperSizes(index4).GetType().GetField("kind", System.Reflection.BindingFlags.Instance + System.Reflection.BindingFlags.NonPublic).GetValue(pdc.PrinterSettings.PaperSizes(index4))
                        Exit For
                    End If
                Next
                rptdoc.PrintOptions.PaperSize = p
                rptdoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8d), CInt(topmargin8d), CInt(rightmargin8d), CInt(bottommargin8d)))

                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()
            ElseIf noofitems > 5 And noofitems <= 10 Then
                Dim PDC As New PrintDocument
                For index4 As Integer = 0 To PDC.PrinterSettings.PaperSizes.Count - 1
                    If PDC.PrinterSettings.PaperSizes(index4).PaperName = "8x7.5in" Then
                        ' As in the first band, the id comes from the private kind field, and a
                        ' missing form name leaves q at 0.
                        q = PDC.PrinterSettings.PaperSizes(index4).GetType().GetField("kind", System.Reflection.BindingFlags.Instance + System.Reflection.BindingFlags.NonPublic).GetValue(PDC.PrinterSettings.PaperSizes(index4))
                        Exit For
                    End If
                Next
                rptdoc.PrintOptions.PaperSize = q
                rptdoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8d), CInt(topmargin8d), CInt(rightmargin8d), CInt(bottommargin8d)))

                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()
            ElseIf noofitems > 10 And noofitems <= 15 Then
                Dim pdc As New PrintDocument
                For index4 As Integer = 0 To pdc.PrinterSettings.PaperSizes.Count - 1
                    If pdc.PrinterSettings.PaperSizes(index4).PaperName = "8x8.5in" Then
                        r = pdc.PrinterSettings.PaperSizes(index4).GetType().GetField("kind", System.Reflection.BindingFlags.Instance + System.Reflection.BindingFlags.NonPublic).GetValue(pdc.PrinterSettings.PaperSizes(index4))
                        Exit For
                    End If
                Next
                rptdoc.PrintOptions.PaperSize = r
                rptdoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8d), CInt(topmargin8d), CInt(rightmargin8d), CInt(bottommargin8d)))

                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()
            ElseIf noofitems > 15 And noofitems <= 20 Then
                Dim pdc As New PrintDocument
                For index4 As Integer = 0 To pdc.PrinterSettings.PaperSizes.Count - 1
                    If pdc.PrinterSettings.PaperSizes(index4).PaperName = "8x9.5in" Then
                        s = pdc.PrinterSettings.PaperSizes(index4).GetType().GetField("kind", System.Reflection.BindingFlags.Instance + System.Reflection.BindingFlags.NonPublic).GetValue(pdc.PrinterSettings.PaperSizes(index4))
                        Exit For
                    End If
                Next
                rptdoc.PrintOptions.PaperSize = s
                rptdoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8d), CInt(topmargin8d), CInt(rightmargin8d), CInt(bottommargin8d)))

                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()
            ElseIf noofitems > 20 And noofitems <= 25 Then
                Dim pdc As New PrintDocument
                For index4 As Integer = 0 To pdc.PrinterSettings.PaperSizes.Count - 1
                    If pdc.PrinterSettings.PaperSizes(index4).PaperName = "8x11in" Then
                        t = pdc.PrinterSettings.PaperSizes(index4).GetType().GetField("kind", System.Reflection.BindingFlags.Instance + System.Reflection.BindingFlags.NonPublic).GetValue(pdc.PrinterSettings.PaperSizes(index4))
                        Exit For
                    End If
                Next
                ' For 21 to 25 items, the plain layouts get the same 8x11in form that the
                ' with-space layouts always use.
                rptdoc.PrintOptions.PaperSize = t
                rptdoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8d), CInt(topmargin8d), CInt(rightmargin8d), CInt(bottommargin8d)))

                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()

            ElseIf noofitems > 25 Then
                MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")
            End If
        Else
            ' Every non-NO flag prints up to 25 items on 8x11in. Above that only the warning is
            ' shown.
            If noofitems <= 25 Then
                Dim pdc As New PrintDocument
                For index4 As Integer = 0 To pdc.PrinterSettings.PaperSizes.Count - 1
                    If pdc.PrinterSettings.PaperSizes(index4).PaperName = "8x11in" Then
                        u = pdc.PrinterSettings.PaperSizes(index4).GetType().GetField("kind", System.Reflection.BindingFlags.Instance + System.Reflection.BindingFlags.NonPublic).GetValue(pdc.PrinterSettings.PaperSizes(index4))
                        Exit For
                    End If
                Next

                rptdoc.PrintOptions.PaperSize = u
                rptdoc.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmargin8d), CInt(topmargin8d), CInt(rightmargin8d), CInt(bottommargin8d)))

                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()


            ElseIf noofitems > 25 Then
                MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")
            End If
        End If
        ' Releases the report after either a print or the limit warning.
        rptdoc.Close()
        rptdoc.Dispose()
    End Sub
End Class
