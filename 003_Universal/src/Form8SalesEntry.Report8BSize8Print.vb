' Prints the most recent bill on the default printer through one of several Crystal Reports,
' chosen from positional settings and from whether the terms table has rows. The data path runs as
' follows: the bill rows, the first row of op.selecttype(com.fetch_company) and the terms rows are
' loaded; that row and the terms count pick the report class; the data is bound. The 8B margins
' and the item count from fetchnoofitems then fix the paper form and page range before printing.
' Any exception along the way ends the method with a message box.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paper names are matched exactly against the forms the default printer lists, so each of
    ''' 8x6.5in, 8x7.5in, 8x8.5in, 8x9.5in and 8x11.1in must exist on that printer for its item
    ''' range to print on it.
    ''' </summary>
    Sub report8bprint_withsize8()
        Try

            Dim c As New connection
            Dim cr As New ReportDocument
            Dim mySt As String
            Dim s As Integer
            Dim v As Integer
            Dim y As Integer
            Dim ab As Integer
            Dim ae As Integer
            Dim ak As Integer
            Dim aq As Integer
            Dim aw As Integer

            Dim daus As New SqlDataAdapter
            ' The subquery returns the highest Bill_No, so every row sharing that number is
            ' loaded. An empty All_Bill_Master1 gives an empty table, which is still bound and
            ' printed.
            mySt = "select * from All_Bill_Master1 where Bill_No in (select max(Bill_No) from All_Bill_Master1)"
            daus = New SqlDataAdapter(mySt, c.dupcon)
            ' dt is not declared in this method, so each call replaces the table held by the class
            ' instance before binding it to the report.
            dt = New DataTable
            daus.Fill(dt)

            Dim i As Integer
            Dim k As Integer
            Dim j As Integer
            Dim topmar As Double
            Dim leftmar As Double
            Dim bottommar As Double
            Dim rightmar As Double

            Dim da1 As SqlDataAdapter
            Dim dt1 As DataTable
            Dim db As DataTable
            Dim Mystring As String



            db = New DataTable
            ' Only row 0 is read, and its columns are addressed by position (9, 11, 23, 38), so
            ' any reordering of the columns returned here changes which setting each test reads.
            ' An empty result throws at the first index and lands in the Catch.
            db = op.selecttype(com.fetch_company)



            Dim textile As Integer
            If db.Rows(0)(9) = "TEXTILE" Or db.Rows(0)(9) = "TEXTILE_BARCODE" Then
                textile = 1
            Else
                textile = 0
            End If

            da1 = New SqlDataAdapter
            dt1 = New DataTable
            ' The row count of terms picks among the report variants below, and a non-empty table
            ' is also bound as a second report table.
            Mystring = "select * from terms"
            da1 = New SqlDataAdapter(Mystring, c.dupcon)
            dt1 = New DataTable
            da1.Fill(dt1)

            ' Column 11 selects the layout family. For example, "NO" with column 9 not textile and
            ' terms present uses report8bsize8 when column 38 is "NO" and Report8bSize8WithTaxAmt
            ' otherwise; with no terms it uses report8bsize8MRP.
            If db.Rows(0)(11) = "NO" And textile = 0 Then
                If dt1.Rows.Count > 0 Then
                    If db.Rows(0)(38) = "NO" Then
                        cr = New report8bsize8
                    Else
                        cr = New Report8bSize8WithTaxAmt
                    End If
                Else
                    cr = New report8bsize8MRP()
                End If

            ElseIf db.Rows(0)(11) = "NO" And textile = 1 Then
                cr = New report8bsize8Textile()
            ElseIf db.Rows(0)(11) = "YES" And textile = 1 Then
                cr = New report8bwithspace8textile()
            ElseIf db.Rows(0)(11) = "A5" And textile = 1 Then
                cr = New A5form8bwithSpaceTextile()
            ElseIf db.Rows(0)(11) = "COM" Then
                cr = New report8bwithspace8companybcode()
            ElseIf db.Rows(0)(11) = "COMHALF" Then

                cr = New report8bcompanybcode8()
            ElseIf dt1.Rows.Count > 0 Then
                cr = New report8bwithspace8()
            Else
                If db.Rows(0)(23) = "NO" Then
                    cr = New report8bwithspace8MRP()

                Else
                    cr = New report8bwithspace8MRPBatch()
                End If
            End If
            ' The bill rows always go to the report's first table, whichever class was chosen.
            cr.Database.Tables(0).SetDataSource(dt)
            ' The test compares the full type name, including the Universal namespace, so renaming
            ' a report class or the namespace silently stops terms from being bound. Only these
            ' three layouts receive a second table.
            If dt1.Rows.Count > 0 And (cr.ToString = "Universal.report8bsize8" Or cr.ToString = "Universal.report8bwithspace8" Or cr.ToString = "Universal.Report8bSize8WithTaxAmt") Then
                cr.Database.Tables(1).SetDataSource(dt1)
            End If
            ' The margins are Doubles here and are converted with CInt when applied, which rounds
            ' to the nearest whole number with halves going to even.
            topmar = fetchtopmargin8b()
            leftmar = fetchleftmargin8b()
            bottommar = fetchbottommargin8b()
            rightmar = fetchrightmargin8b()

            ' j drives only the choice of paper form, while the multi-page ranges further down
            ' count dgviewitem.RowCount instead.
            j = fetchnoofitems()

            ' For "NO" and "COMHALF", paper grows by one inch per five items: 1–5 gives 8x6.5in,
            ' 6–10 gives 8x7.5in, 11–15 gives 8x8.5in, 16–20 gives 8x9.5in, and anything above 20
            ' gives 8x11.1in. A value of j at 0 or below also takes the first branch.
            If db.Rows(0)(11) = "NO" Or db.Rows(0)(11) = "COMHALF" Then
                If j <= 5 Then
                    Dim oDefaultPrinter As New Drawing.Printing.PrintDocument
                    For k = 0 To oDefaultPrinter.PrinterSettings.PaperSizes.Count - 1
                        If oDefaultPrinter.PrinterSettings.PaperSizes(k).PaperName = "8x6.5in" Then
                            ' The private kind field is read by reflection because the public Kind
                            ' property of PaperSize reports Custom for driver-defined forms,
                            ' whereas Crystal needs the raw form number. If no form has this name,
                            ' s stays 0 and 0 is assigned.
                            s = oDefaultPrinter.PrinterSettings.PaperSizes.Item(k).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(oDefaultPrinter.PrinterSettings.PaperSizes(k))
                            Exit For
                        End If
                    Next k
                    cr.PrintOptions.PaperSize = s
                    cr.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmar), CInt(topmar), CInt(rightmar), CInt(bottommar)))

                    ' Arguments mean one copy, not collated, pages 1 to 1, so only the first page
                    ' prints for up to 25 items.
                    cr.PrintToPrinter(1, False, 1, 1)
                    cr.Refresh()
                ElseIf j > 5 And j <= 10 Then

                    Dim oDefaultPrinter As New Drawing.Printing.PrintDocument
                    For k = 0 To oDefaultPrinter.PrinterSettings.PaperSizes.Count - 1
                        If oDefaultPrinter.PrinterSettings.PaperSizes(k).PaperName = "8x7.5in" Then
                            v = oDefaultPrinter.PrinterSettings.PaperSizes.Item(k).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(oDefaultPrinter.PrinterSettings.PaperSizes(k))
                            Exit For
                        End If
                    Next k
                    cr.PrintOptions.PaperSize = v
                    cr.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmar), CInt(topmar), CInt(rightmar), CInt(bottommar)))

                    cr.PrintToPrinter(1, False, 1, 1)
                    cr.Refresh()
                ElseIf j > 10 And j <= 15 Then
                    Dim oDefaultPrinter As New Drawing.Printing.PrintDocument
                    For k = 0 To oDefaultPrinter.PrinterSettings.PaperSizes.Count - 1
                        If oDefaultPrinter.PrinterSettings.PaperSizes(k).PaperName = "8x8.5in" Then
                            y = oDefaultPrinter.PrinterSettings.PaperSizes.Item(k).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(oDefaultPrinter.PrinterSettings.PaperSizes(k))
                            Exit For
                        End If
                    Next k
                    cr.PrintOptions.PaperSize = y
                    cr.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmar), CInt(topmar), CInt(rightmar), CInt(bottommar)))

                    cr.PrintToPrinter(1, False, 1, 1)
                    cr.Refresh()
                ElseIf j > 15 And j <= 20 Then
                    Dim oDefaultPrinter As New Drawing.Printing.PrintDocument
                    For k = 0 To oDefaultPrinter.PrinterSettings.PaperSizes.Count - 1
                        If oDefaultPrinter.PrinterSettings.PaperSizes(k).PaperName = "8x9.5in" Then
                            ab = oDefaultPrinter.PrinterSettings.PaperSizes.Item(k).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(oDefaultPrinter.PrinterSettings.PaperSizes(k))
                            Exit For
                        End If
                    Next k
                    cr.PrintOptions.PaperSize = ab
                    cr.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmar), CInt(topmar), CInt(rightmar), CInt(bottommar)))

                    cr.PrintToPrinter(1, False, 1, 1)
                    cr.Refresh()
                ElseIf j > 20 And j <= 25 Then
                    Dim oDefaultPrinter As New Drawing.Printing.PrintDocument
                    For k = 0 To oDefaultPrinter.PrinterSettings.PaperSizes.Count - 1
                        If oDefaultPrinter.PrinterSettings.PaperSizes(k).PaperName = "8x11.1in" Then
                            ae = oDefaultPrinter.PrinterSettings.PaperSizes.Item(k).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(oDefaultPrinter.PrinterSettings.PaperSizes(k))
                            Exit For
                        End If
                    Next k
                    cr.PrintOptions.PaperSize = ae
                    cr.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmar), CInt(topmar), CInt(rightmar), CInt(bottommar)))

                    cr.PrintToPrinter(1, False, 1, 1)
                    cr.Refresh()
                ElseIf j > 25 Then
                    Dim oDefaultPrinter As New Drawing.Printing.PrintDocument
                    For k = 0 To oDefaultPrinter.PrinterSettings.PaperSizes.Count - 1
                        If oDefaultPrinter.PrinterSettings.PaperSizes(k).PaperName = "8x11.1in" Then
                            ak = oDefaultPrinter.PrinterSettings.PaperSizes.Item(k).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(oDefaultPrinter.PrinterSettings.PaperSizes(k))
                            Exit For
                        End If
                    Next k
                    cr.PrintOptions.PaperSize = ak
                    cr.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmar), CInt(topmar), CInt(rightmar), CInt(bottommar)))

                    Dim val1 As Double
                    Dim page As Double
                    ' Pages are counted at 20 rows each and rounded up. For example, 47 rows give
                    ' 2.35 and print pages 1 to 3, while 40 rows give exactly 2 and print pages 1
                    ' to 2.
                    val1 = Val(dgviewitem.RowCount) / 20
                    page = val1
                    Dim pg As String
                    pg = Convert.ToString(page)
                    Dim conval2 As String
                    conval2 = pg
                    Dim res As Integer
                    Dim testrun As Boolean
                    ' A whole-number quotient parses, so it is used as the page count directly.
                    ' Otherwise the digits before the decimal separator, plus one, round it up.
                    testrun = Integer.TryParse(conval2, page)
                    If testrun = True Then
                        ' pg holds a whole number here, so the implicit string-to-Integer
                        ' conversion succeeds.
                        i = pg
                    Else
                        ' Convert.ToString formatted the quotient with the current culture, so
                        ' looking up that culture's separator finds it. For 2.35 the index is 1
                        ' and the part before it is "2".
                        res = pg.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                        Dim testpage As String
                        testpage = pg.Substring(0, res)
                        ' In VB, adding 1 to the numeric string "2" performs numeric addition,
                        ' giving 3, not string concatenation.
                        i = testpage + 1
                    End If
                    ' The end page is the rounded-up count, so a bill needing three sheets prints
                    ' pages 1 to 3.
                    cr.PrintToPrinter(1, False, 1, i)
                    cr.Refresh()
                End If

            Else
                ' Every other mode (YES, A5, COM and the fallthrough layouts) uses the 8x11.1in
                ' form, with a single page up to 25 items.
                If j <= 25 Then
                    Dim oDefaultPrinter As New Drawing.Printing.PrintDocument
                    For k = 0 To oDefaultPrinter.PrinterSettings.PaperSizes.Count - 1
                        If oDefaultPrinter.PrinterSettings.PaperSizes(k).PaperName = "8x11.1in" Then
                            aq = oDefaultPrinter.PrinterSettings.PaperSizes.Item(k).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(oDefaultPrinter.PrinterSettings.PaperSizes(k))
                            Exit For
                        End If
                    Next k
                    cr.PrintOptions.PaperSize = aq
                    cr.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmar), CInt(topmar), CInt(rightmar), CInt(bottommar)))

                    cr.PrintToPrinter(1, False, 1, 1)
                    cr.Refresh()
                ElseIf j > 25 Then
                    Dim oDefaultPrinter As New Drawing.Printing.PrintDocument
                    For k = 0 To oDefaultPrinter.PrinterSettings.PaperSizes.Count - 1
                        If oDefaultPrinter.PrinterSettings.PaperSizes(k).PaperName = "8x11.1in" Then
                            aw = oDefaultPrinter.PrinterSettings.PaperSizes.Item(k).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(oDefaultPrinter.PrinterSettings.PaperSizes(k))
                            Exit For
                        End If
                    Next k
                    cr.PrintOptions.PaperSize = aw
                    cr.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmar), CInt(topmar), CInt(rightmar), CInt(bottommar)))

                    Dim val1 As Double
                    Dim page As Double
                    ' This uses the same 20-rows-per-page count as the NO/COMHALF branch. For
                    ' example, 20 rows give 1 page, while 21 rows give 1.05, which rounds up to 2
                    ' pages.
                    val1 = Val(dgviewitem.RowCount) / 20
                    page = val1
                    Dim pg As String
                    pg = Convert.ToString(page)
                    Dim conval2 As String
                    conval2 = pg
                    Dim res As Integer
                    Dim testrun As Boolean
                    testrun = Integer.TryParse(conval2, page)
                    If testrun = True Then
                        i = pg
                    Else
                        res = pg.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                        Dim testpage As String
                        testpage = pg.Substring(0, res)
                        i = testpage + 1
                    End If
                    cr.PrintToPrinter(1, False, 1, i)
                    cr.Refresh()
                End If
            End If
            ' Closing and disposing releases the report document loaded for this call, and every
            ' non-throwing path reaches these lines.
            cr.Close()
            cr.Dispose()
        Catch ex As Exception
            ' Failures such as an empty settings result, a database error or a printing error are
            ' only shown to the user. The method then returns normally, and nothing is rethrown to
            ' the caller.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
