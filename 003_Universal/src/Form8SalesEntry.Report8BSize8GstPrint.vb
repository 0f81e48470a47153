' Prints the most recent sales bill through a Crystal Reports GST layout on a named paper size
' that is 8 inches wide. The method loads all rows of the highest bill number and the terms table,
' binds them to the report, then reads the company settings, the form's stored margins and its
' item count to pick a paper size from the default printer. Under the company print modes "NO" and
' "COMHALF" the paper length grows in steps of five items; every other mode uses 8x11.1in. Above
' 25 items the printed page range is widened so the later pages also come out.
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    Public Sub report8bprint_withsize8gst()
        Try
            ''''open connection
            Dim c As New connection
            Dim cr As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ''''initialize dataadapter and database
            Dim da As New SqlClient.SqlDataAdapter
            ' The subquery returns the single highest Bill_No, and the outer query returns every
            ' row carrying that number, so a bill stored as several rows is fetched whole.
            Dim sql As String = "select * from All_Bill_Master1 where Bill_No in (select max(Bill_No) from All_Bill_Master1)"
            da = New SqlClient.SqlDataAdapter(sql, c.dupcon)
            ' dt is not declared in this method, so it belongs to the form, and the fetched bill
            ' stays there after the call returns.
            dt = New DataTable
            da.Fill(dt)
            Dim dtcompress As New DataTable
            ' Only the first row of the company settings is read: column 9 is tested here and
            ' column 11 below to choose the paper sizing mode.
            dtcompress = op.selecttype(com.fetch_company)
            Dim displaymrp As Integer
            If dtcompress.Rows(0)(9) = "TEXTILE" Or dtcompress.Rows(0)(9) = "TEXTILE_BARCODE" Then
                displaymrp = 1
            Else
                displaymrp = 0
            End If
            Dim da1 As New SqlClient.SqlDataAdapter
            Dim dt1 As New DataTable
            Dim sql1 As String = "select * from terms"
            da1 = New SqlClient.SqlDataAdapter(sql1, c.dupcon)
            dt1 = New DataTable
            da1.Fill(dt1)
            ' The report is created as this concrete layout, and the bill rows always go to its
            ' first table.
            cr = New report8bsize8MRPgst2
            cr.Database.Tables(0).SetDataSource(dt)
            ' The terms table goes to the report's second table only when terms rows exist and the
            ' report's type name is one of these three layouts; otherwise that table is left
            ' unbound.
            If (dt1.Rows.Count > 0) And (cr.ToString = "Universal.report8bsize8" Or cr.ToString = "Universal.report8bwithspace8" Or cr.ToString = "Universal.Report8bSize8WithTaxAmt") Then
                cr.Database.Tables(1).SetDataSource(dt1)
            End If

            ' The four margins and the item count come from the form's own fetch methods. They are
            ' read once here and shared by every branch below.
            Dim top8b As Double = Me.fetchtopmargin8b
            Dim left8b As Double = Me.fetchleftmargin8b
            Dim bottom8b As Double = Me.fetchbottommargin8b
            Dim right8b As Double = Me.fetchrightmargin8b
            Dim items As Integer = Me.fetchnoofitems
            ' Modes "NO" and "COMHALF" size the paper to the item count. Any other value in column
            ' 11 falls to the Else branch, which always uses 8x11.1in.
            If dtcompress.Rows(0)(11) = "NO" Or dtcompress.Rows(0)(11) = "COMHALF" Then
                If items <= 5 Then
                    Dim pr As New System.Drawing.Printing.PrintDocument
                    Dim ppp As Integer
                    Dim z As Integer = 0
                    ' The loop scans the default printer's paper list for an exact name match. If
                    ' no entry matches, ppp keeps its default of 0 and that value is still
                    ' assigned to the report.
                    For l As Integer = z To pr.PrinterSettings.PaperSizes.Count - 1 Step 1
                        If pr.PrinterSettings.PaperSizes(l).PaperName = "8x6.5in" Then
                            ' The private "kind" field of the matched PaperSize is read through
                            ' reflection. This gives the printer's raw paper number, which can
                            ' then be given to the Crystal PaperSize option as an integer.
                            ppp = pr.PrinterSettings.PaperSizes(l).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pr.PrinterSettings.PaperSizes(l))
                            Exit For
                        End If
                    Next

                    ''''give papersize
                    cr.PrintOptions.PaperSize = ppp

                    ' The margins are Doubles, so CInt rounds each one to the nearest whole number
                    ' before the PageMargins are built in the order left, top, right, bottom.
                    cr.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(left8b), CInt(top8b), CInt(right8b), CInt(bottom8b)))
                    ' The arguments ask for one copy, uncollated, pages 1 through 1, so only the
                    ' first report page is printed.
                    cr.PrintToPrinter(1, False, 1, 1)
                    cr.Refresh()
                ElseIf items > 5 And items <= 10 Then
                    Dim pr As New System.Drawing.Printing.PrintDocument
                    Dim ppp As Integer
                    Dim z As Integer = 0
                    For l As Integer = z To pr.PrinterSettings.PaperSizes.Count - 1 Step 1
                        If pr.PrinterSettings.PaperSizes(l).PaperName = "8x7.5in" Then
                            ppp = pr.PrinterSettings.PaperSizes(l).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pr.PrinterSettings.PaperSizes(l))
                            Exit For
                        End If
                    Next

                    ''''give papersize
                    cr.PrintOptions.PaperSize = ppp

                    cr.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(left8b), CInt(top8b), CInt(right8b), CInt(bottom8b)))
                    cr.PrintToPrinter(1, False, 1, 1)
                    cr.Refresh()
                ElseIf items > 10 And items <= 15 Then
                    Dim pr As New System.Drawing.Printing.PrintDocument
                    Dim ppp As Integer
                    Dim z As Integer = 0
                    For l As Integer = z To pr.PrinterSettings.PaperSizes.Count - 1 Step 1
                        If pr.PrinterSettings.PaperSizes(l).PaperName = "8x8.5in" Then
                            ppp = pr.PrinterSettings.PaperSizes(l).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pr.PrinterSettings.PaperSizes(l))
                            Exit For
                        End If
                    Next

                    ''''give papersize
                    cr.PrintOptions.PaperSize = ppp

                    cr.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(left8b), CInt(top8b), CInt(right8b), CInt(bottom8b)))
                    cr.PrintToPrinter(1, False, 1, 1)
                    cr.Refresh()
                ElseIf items > 15 And items <= 20 Then
                    Dim pr As New System.Drawing.Printing.PrintDocument
                    Dim ppp As Integer
                    Dim z As Integer = 0
                    For l As Integer = z To pr.PrinterSettings.PaperSizes.Count - 1 Step 1
                        If pr.PrinterSettings.PaperSizes(l).PaperName = "8x9.5in" Then
                            ppp = pr.PrinterSettings.PaperSizes(l).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pr.PrinterSettings.PaperSizes(l))
                            Exit For
                        End If
                    Next

                    ''''give papersize
                    cr.PrintOptions.PaperSize = ppp

                    cr.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(left8b), CInt(top8b), CInt(right8b), CInt(bottom8b)))
                    cr.PrintToPrinter(1, False, 1, 1)
                    cr.Refresh()
                ElseIf items > 20 And items <= 25 Then
                    Dim pr As New System.Drawing.Printing.PrintDocument
                    Dim ppp As Integer
                    Dim z As Integer = 0
                    For l As Integer = z To pr.PrinterSettings.PaperSizes.Count - 1 Step 1
                        If pr.PrinterSettings.PaperSizes(l).PaperName = "8x11.1in" Then
                            ppp = pr.PrinterSettings.PaperSizes(l).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pr.PrinterSettings.PaperSizes(l))
                            Exit For
                        End If
                    Next

                    ''''give papersize
                    cr.PrintOptions.PaperSize = ppp

                    cr.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(left8b), CInt(top8b), CInt(right8b), CInt(bottom8b)))
                    cr.PrintToPrinter(1, False, 1, 1)
                    cr.Refresh()
                ElseIf items > 25 Then
                    Dim pr As New System.Drawing.Printing.PrintDocument
                    Dim ppp As Integer
                    Dim z As Integer = 0
                    For l As Integer = z To pr.PrinterSettings.PaperSizes.Count - 1 Step 1
                        If pr.PrinterSettings.PaperSizes(l).PaperName = "8x11.1in" Then
                            ppp = pr.PrinterSettings.PaperSizes(l).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pr.PrinterSettings.PaperSizes(l))
                            Exit For
                        End If
                    Next

                    ''''give papersize
                    cr.PrintOptions.PaperSize = ppp

                    cr.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(left8b), CInt(top8b), CInt(right8b), CInt(bottom8b)))
                    Dim noofcopies As Integer
                    ' The page count comes from the grid's row count divided by 20, not from
                    ' items. For example, 47 rows gives 2.35: the text "2.35" fails the integer
                    ' parse, the part before the culture's decimal separator is "2", and adding 1
                    ' gives 3 pages. Forty rows gives 2.0, whose text "2" parses, so 2 pages are
                    ' printed.
                    Dim rowsval As Double = Val(dgviewitem.RowCount) / 20
                    Dim more As Double = rowsval
                    Dim chklen As String = Convert.ToString(more)
                    If Int32.TryParse(chklen, more) Then
                        noofcopies = chklen
                    Else
                        Dim str As String
                        ' The decimal separator is taken from the current culture because
                        ' Convert.ToString formats the Double with that culture. A comma-decimal
                        ' locale therefore still splits at the right place.
                        Dim indexof As Integer = chklen.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                        str = chklen.Substring(0, indexof)
                        noofcopies = str + 1
                    End If
                    ' Despite its name, noofcopies is passed as the last page number: one copy of
                    ' pages 1 through noofcopies is printed.
                    cr.PrintToPrinter(1, False, 1, noofcopies)
                    cr.Refresh()
                End If
            Else
                ' In every other print mode the paper does not grow with the item count; up to 25
                ' items prints page 1 only on 8x11.1in.
                If items <= 25 Then
                    Dim pr As New System.Drawing.Printing.PrintDocument
                    Dim ppp As Integer
                    Dim z As Integer = 0
                    For l As Integer = z To pr.PrinterSettings.PaperSizes.Count - 1 Step 1
                        If pr.PrinterSettings.PaperSizes(l).PaperName = "8x11.1in" Then
                            ppp = pr.PrinterSettings.PaperSizes(l).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pr.PrinterSettings.PaperSizes(l))
                            Exit For
                        End If
                    Next

                    ''''give papersize
                    cr.PrintOptions.PaperSize = ppp

                    cr.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(left8b), CInt(top8b), CInt(right8b), CInt(bottom8b)))
                    cr.PrintToPrinter(1, False, 1, 1)
                    cr.Refresh()
                ElseIf items > 25 Then
                    Dim pr As New System.Drawing.Printing.PrintDocument
                    Dim ppp As Integer
                    Dim z As Integer = 0
                    For l As Integer = z To pr.PrinterSettings.PaperSizes.Count - 1 Step 1
                        If pr.PrinterSettings.PaperSizes(l).PaperName = "8x11.1in" Then
                            ppp = pr.PrinterSettings.PaperSizes(l).GetType.GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pr.PrinterSettings.PaperSizes(l))
                            Exit For
                        End If
                    Next

                    ''''give papersize
                    cr.PrintOptions.PaperSize = ppp

                    cr.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(left8b), CInt(top8b), CInt(right8b), CInt(bottom8b)))
                    Dim noofcopies As Integer
                    ' For example, 61 rows gives 3.05, which is cut to 3 and raised to 4 pages.
                    Dim rowsval As Double = Val(dgviewitem.RowCount) / 20
                    Dim more As Double = rowsval
                    Dim chklen As String = Convert.ToString(more)
                    If Int32.TryParse(chklen, more) Then
                        noofcopies = chklen
                    Else
                        Dim str As String
                        Dim indexof As Integer = chklen.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                        str = chklen.Substring(0, indexof)
                        noofcopies = str + 1
                    End If
                    ' As above, the computed value is the last page of the range and not a copy
                    ' count.
                    cr.PrintToPrinter(1, False, 1, noofcopies)
                    cr.Refresh()
                End If

            End If
            ' The report is closed and disposed only after whichever branch ran has finished
            ' printing.
            cr.Close()
            cr.Dispose()
        Catch ex As Exception
            ' Any failure here shows the message and stops the printing: a missing company row, a
            ' database error or a printer error.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
