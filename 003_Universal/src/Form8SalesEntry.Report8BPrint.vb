' Prints the newest sales bill through one of several Crystal Reports layouts, producing a single
' page. The method loads that bill's rows into dt, reads the company settings row to choose a
' layout, and binds dt to that layout. It then applies fetched margins and a named custom paper
' size before printing. When the print setting is NO, the paper name depends on the item count, in
' bands of five. For any other setting it is always 6x11.1in. The report is closed and disposed
' once printing or the over-limit message is done.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing

Partial Public Class Form8SalesEntry
    Inherits Form

    'This is Form8B


    ''' <summary>
    ''' Prints the highest-numbered bill once, choosing a layout from the company's type and print
    ''' setting and a paper size from the bill's item count. Any error, including a missing company
    ''' row, ends the method with its message.
    ''' </summary>
    Sub report8bprint()
        Try
            Dim c As New connection
            Dim cr As New ReportDocument
            Dim da As New SqlClient.SqlDataAdapter
            Dim say As String

            ' The subquery keeps only rows whose Bill_No equals the table's maximum, so every line
            ' of the newest bill comes back as its own row; an empty bill table yields an empty dt
            ' that still flows on to printing.
            say = "select * from All_Bill_Master1 where Bill_No in (select max(Bill_No) from All_Bill_Master1)"
            da = New SqlClient.SqlDataAdapter(say, c.dupcon())
            ' dt is declared outside this method, so this fresh table replaces whatever it held
            ' before and stays reachable after the method returns.
            dt = New DataTable
            da.Fill(dt)
            Dim fl As Double
            Dim ftm As Double
            Dim fbm As Double
            Dim flm As Double
            Dim noofitems As Integer


            Dim type As New DataTable
            type = op.selecttype(com.fetch_company)


            Dim txt As Integer
            ' txt becomes 1 only for the two textile types held in column 9 of the settings row;
            ' every other value gives 0.
            If (type.Rows(0).Item(9) = "TEXTILE" Or type.Rows(0).Item(9) = "TEXTILE_BARCODE") Then
                txt = 1
            Else
                txt = 0
            End If

            ' Column 11 and txt together choose the layout: NO picks the plain or textile layout,
            ' YES and A5 get their own layouts only when txt is 1, and every other combination,
            ' such as YES or A5 with txt 0, falls to report8bwithspace.
            If type.Rows(0).Item(11) = "NO" And txt = 0 Then
                cr = New report8b
            ElseIf type.Rows(0).Item(11) = "NO" And txt = 1 Then
                cr = New report8bTextile
            ElseIf type.Rows(0).Item(11) = "YES" And txt = 1 Then
                cr = New report8bwithspaceTextile
            ElseIf type.Rows(0).Item(11) = "A5" And txt = 1 Then
                cr = New A5form8bwithSpaceTextile
            Else
                cr = New report8bwithspace
            End If




            ' dt is bound to the first table of the chosen layout before any print option is set,
            ' so the printed page shows the rows loaded above.
            cr.Database.Tables(0).SetDataSource(dt)

            ' The four margins are held as Double and rounded by CInt when passed on; PageMargins
            ' takes left, top, right, bottom, which is why the order below is fl, ftm, flm, fbm.
            ftm = fetchtopmargin8b()
            fl = fetchleftmargin8b()
            fbm = fetchbottommargin8b()
            flm = fetchrightmargin8b()
            noofitems = fetchnoofitems()

            ' With setting NO the paper grows with the bill: 1–5 items use 6x6.5in, 6–10 use
            ' 6x7.5in, 11–15 use 6x8.5in, 16–20 use 6x9.5in and 21–25 use 6x11.1in; for example 12
            ' items fail the first two tests, pass the third and print on 6x8.5in.
            If type.Rows(0).Item(11) = "NO" Then
                If noofitems <= 5 Then
                    ' A new PrintDocument exposes the paper sizes of the default printer, and
                    ' these are searched by exact name.
                    Dim Pr8b1 As New PrintDocument
                    'Define Standard Paper Size available at Report Document.
                    Dim cntr_kind As Integer
                    Dim Paper_kindstr As Integer

                    ' Loop through the available paper size and set paper size.

                    For cntr_kind = 0 To Pr8b1.PrinterSettings.PaperSizes.Count - 1
                        If Pr8b1.PrinterSettings.PaperSizes(cntr_kind).PaperName = "6x6.5in" Then
                            ' The private kind field of the matching entry is read by reflection
                            ' to get its numeric paper kind; if no entry carries the name,
                            ' Paper_kindstr stays 0 and that 0 is what gets cast below.
                            Paper_kindstr = CInt(Pr8b1.PrinterSettings.PaperSizes(cntr_kind).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Pr8b1.PrinterSettings.PaperSizes(cntr_kind)))
                            Exit For
                        End If
                    Next

                    ' The integer taken from the printer's list is cast straight into the Crystal
                    ' PaperSize enumeration, so the report asks for the same numeric kind the
                    ' printer reported.
                    cr.PrintOptions.PaperSize = CType(Paper_kindstr, CrystalDecisions.Shared.PaperSize)

                    cr.PrintOptions.ApplyPageMargins(New PageMargins(CInt(fl), CInt(ftm), CInt(flm), CInt(fbm)))

                    ' The arguments request one copy, uncollated, from page 1 to page 1, so a bill
                    ' that runs onto a second page prints only its first.
                    cr.PrintToPrinter(1, False, 1, 1)

                    cr.Refresh()
                ElseIf noofitems > 5 And noofitems <= 10 Then

                    Dim Pr8b1 As New PrintDocument
                    'Define Standard Paper Size available at Report Document.
                    Dim cntr_kind As Integer
                    Dim Paper_kindstr As Integer

                    ' Loop through the available paper size and set paper size.

                    For cntr_kind = 0 To Pr8b1.PrinterSettings.PaperSizes.Count - 1
                        If Pr8b1.PrinterSettings.PaperSizes(cntr_kind).PaperName = "6x7.5in" Then
                            Paper_kindstr = CInt(Pr8b1.PrinterSettings.PaperSizes(cntr_kind).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Pr8b1.PrinterSettings.PaperSizes(cntr_kind)))
                            Exit For
                        End If
                    Next

                    cr.PrintOptions.PaperSize = CType(Paper_kindstr, CrystalDecisions.Shared.PaperSize)

                    cr.PrintOptions.ApplyPageMargins(New PageMargins(CInt(fl), CInt(ftm), CInt(flm), CInt(fbm)))

                    cr.PrintToPrinter(1, False, 1, 1)

                    cr.Refresh()

                ElseIf noofitems > 10 And noofitems <= 15 Then
                    Dim Pr8b1 As New PrintDocument
                    'Define Standard Paper Size available at Report Document.
                    Dim cntr_kind As Integer
                    Dim Paper_kindstr As Integer

                    ' Loop through the available paper size and set paper size.

                    For cntr_kind = 0 To Pr8b1.PrinterSettings.PaperSizes.Count - 1
                        If Pr8b1.PrinterSettings.PaperSizes(cntr_kind).PaperName = "6x8.5in" Then
                            Paper_kindstr = CInt(Pr8b1.PrinterSettings.PaperSizes(cntr_kind).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Pr8b1.PrinterSettings.PaperSizes(cntr_kind)))
                            Exit For
                        End If
                    Next

                    cr.PrintOptions.PaperSize = CType(Paper_kindstr, CrystalDecisions.Shared.PaperSize)

                    cr.PrintOptions.ApplyPageMargins(New PageMargins(CInt(fl), CInt(ftm), CInt(flm), CInt(fbm)))

                    cr.PrintToPrinter(1, False, 1, 1)

                    cr.Refresh()


                ElseIf noofitems > 15 And noofitems <= 20 Then
                    Dim Pr8b1 As New PrintDocument
                    'Define Standard Paper Size available at Report Document.
                    Dim cntr_kind As Integer
                    Dim Paper_kindstr As Integer

                    ' Loop through the available paper size and set paper size.

                    For cntr_kind = 0 To Pr8b1.PrinterSettings.PaperSizes.Count - 1
                        If Pr8b1.PrinterSettings.PaperSizes(cntr_kind).PaperName = "6x9.5in" Then
                            Paper_kindstr = CInt(Pr8b1.PrinterSettings.PaperSizes(cntr_kind).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Pr8b1.PrinterSettings.PaperSizes(cntr_kind)))
                            Exit For
                        End If
                    Next

                    cr.PrintOptions.PaperSize = CType(Paper_kindstr, CrystalDecisions.Shared.PaperSize)

                    cr.PrintOptions.ApplyPageMargins(New PageMargins(CInt(fl), CInt(ftm), CInt(flm), CInt(fbm)))

                    cr.PrintToPrinter(1, False, 1, 1)

                    cr.Refresh()

                ElseIf noofitems > 20 And noofitems <= 25 Then
                    Dim Pr8b1 As New PrintDocument
                    'Define Standard Paper Size available at Report Document.
                    Dim cntr_kind As Integer
                    Dim Paper_kindstr As Integer

                    ' Loop through the available paper size and set paper size.

                    For cntr_kind = 0 To Pr8b1.PrinterSettings.PaperSizes.Count - 1
                        If Pr8b1.PrinterSettings.PaperSizes(cntr_kind).PaperName = "6x11.1in" Then
                            Paper_kindstr = CInt(Pr8b1.PrinterSettings.PaperSizes(cntr_kind).GetType().GetField("kind",
                            Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Pr8b1.PrinterSettings.PaperSizes(cntr_kind)))
                            Exit For
                        End If
                    Next

                    cr.PrintOptions.PaperSize = CType(Paper_kindstr, CrystalDecisions.Shared.PaperSize)

                    cr.PrintOptions.ApplyPageMargins(New PageMargins(CInt(fl), CInt(ftm), CInt(flm), CInt(fbm)))

                    cr.PrintToPrinter(1, False, 1, 1)

                    cr.Refresh()

                ElseIf noofitems > 25 Then
                    ' Above 25 items nothing is printed; only this message appears, and the report
                    ' is still closed and disposed below.
                    MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")

                End If
            Else

                ' Any setting other than NO uses the one 6x11.1in size for up to 25 items,
                ' whichever layout was chosen above.
                If noofitems <= 25 Then
                    Dim Pr8b1 As New PrintDocument
                    'Define Standard Paper Size available at Report Document.
                    Dim cntr_kind As Integer
                    Dim Paper_kindstr As Integer

                    ' Loop through the available paper size and set paper size.

                    For cntr_kind = 0 To Pr8b1.PrinterSettings.PaperSizes.Count - 1
                        If Pr8b1.PrinterSettings.PaperSizes(cntr_kind).PaperName = "6x11.1in" Then
                            Paper_kindstr = CInt(Pr8b1.PrinterSettings.PaperSizes(cntr_kind).GetType().GetField("kind",
                            Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Pr8b1.PrinterSettings.PaperSizes(cntr_kind)))
                            Exit For
                        End If
                    Next

                    cr.PrintOptions.PaperSize = CType(Paper_kindstr, CrystalDecisions.Shared.PaperSize)

                    cr.PrintOptions.ApplyPageMargins(New PageMargins(CInt(fl), CInt(ftm), CInt(flm), CInt(fbm)))

                    cr.PrintToPrinter(1, False, 1, 1)

                    cr.Refresh()


                ElseIf noofitems > 25 Then
                    MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")

                End If
            End If
            ' Close and Dispose are reached after printing or after the limit message; an
            ' exception jumps past them straight to the message box.
            cr.Close()
            cr.Dispose()

        Catch ex As Exception
            ' Only the exception text is shown and nothing is rethrown, so the caller cannot tell
            ' whether a page was printed.
            MsgBox(ex.Message)
        End Try
    End Sub


End Class
