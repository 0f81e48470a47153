' Prints the most recent bill to the default printer through Crystal Reports, in either a
' 6-inch-wide or an 8-inch-wide layout. Each routine loads the rows with the highest Bill_No into
' the form-level table dt and reads the company settings row. It then picks a report template from
' two settings columns, binds dt to it and applies four stored margins. Finally it selects a
' printer paper size by name from the bill's item count and prints page one. Both routines rely on
' the form members dt, op and com being ready before they run.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Partial Public Class Form8SalesReturnEntry
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Prints the 6-inch layout. Column 13 of the company row decides between the plain and the
    ''' spaced templates, and column 9 decides whether the textile variant is used. The item count
    ''' then picks the paper length.
    ''' </summary>
    Sub report8hprint()
        Dim hr As New connection
        Dim cmd As SqlDataAdapter
        Dim rptdoc_am As New ReportDocument
        ' There is no Catch, so any failure from the query, the settings lookup or the printer
        ' reaches the caller. The Finally block still closes and disposes whichever report object
        ' rptdoc_am holds at that moment.
        Try
        Dim topMargin_am As Double
        Dim leftMargin_am As Double
        Dim bottomMargin_am As Double
        Dim rightMargin_am As Double
        cmd = New SqlDataAdapter
        Dim hai, sql8dstr As String
        ' The subquery returns the single largest Bill_No, so every row with that number is
        ' loaded. If several rows share it, all of them go to the report.
        sql8dstr = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
        cmd = New SqlDataAdapter(sql8dstr, hr.dupcon)
        ' dt is a member of the form, not a local, so after this call it still holds the last
        ' bill's rows for any other code in the class that reads it.
        dt = New DataTable()
        cmd.Fill(dt)
        Dim dts As New DataTable
        ' Only row 0 of the settings table is read below. An empty result makes Rows(0) throw, and
        ' the Finally block then runs.
        dts = op.selecttype(com.fetch_company)
        Dim a1 As Integer
        ' a1 works as a flag: 1 when column 9 holds either textile value, otherwise 0. Or and And
        ' do not short-circuit here, so both comparisons are always evaluated.
        If dts.Rows(0).Item(9) = "TEXTILE" Or dts.Rows(0).Item(9) = "TEXTILE_BARCODE" Then
            a1 = 1
        Else : a1 = 0
        End If
        ' Templates by case: "NO" with a1=0 gives FormH, "NO" with a1=1 gives formHtextile, "YES"
        ' with a1=1 gives formhwithspaceTextile. Anything else, including "YES" with a1=0, falls
        ' through to formhwithspace.
        If dts.Rows(0).Item(13) = "NO" And a1 = 0 Then
            rptdoc_am = New FormH
        ElseIf dts.Rows(0).Item(13) = "NO" And a1 = 1 Then
            rptdoc_am = New formHtextile
        ElseIf dts.Rows(0).Item(13) = "YES" And a1 = 1 Then
            rptdoc_am = New formhwithspaceTextile
        Else
            rptdoc_am = New formhwithspace
        End If
        ' The data source is bound only after the template is chosen, because assigning a new
        ' template replaces the report object along with its tables.
        rptdoc_am.Database.Tables(0).SetDataSource(dt)
        topMargin_am = fetchtopmargin8h()
        leftMargin_am = fetchleftmargin8h()
        bottomMargin_am = fetchbottommargin8h()
        rightMargin_am = fetchrightmargin8h()
        ' PageMargins takes left, top, right, bottom in that order, matching these arguments. CInt
        ' rounds each Double to the nearest integer, with halves going to the even number, so 2.5
        ' becomes 2 and 3.5 becomes 4.
        rptdoc_am.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftMargin_am), CInt(topMargin_am), CInt(rightMargin_am), CInt(bottomMargin_am)))
        Dim bil_count As Integer
        ' The item count drives the choice of paper length. Each band of five items maps to a
        ' longer named paper size.
        bil_count = fetchnoofitems()
        ' Only the "NO" setting steps through paper lengths. Any other value of column 13 always
        ' prints on the longest size, as long as the count is at most 25.
        If dts.Rows(0).Item(13) = "NO" Then

            ' Bands for the 6-inch layout: up to 5 items uses "6x6.5in", 6–10 uses "6x7.5in",
            ' 11–15 uses "6x8.5in", 16–20 uses "6x9.5in" and 21–25 uses "6x11in". For example, 12
            ' items fails the first two tests, passes "> 10 And <= 15" and prints on "6x8.5in".
            If bil_count <= 5 Then
                Dim ppp_h5 As New Drawing.Printing.PrintDocument
                Dim templen_h5 As Integer
                ' Searches the default printer's paper list for an exact, case-sensitive name
                ' match and stops at the first hit.
                For i = 0 To ppp_h5.PrinterSettings.PaperSizes.Count - 1
                    If ppp_h5.PrinterSettings.PaperSizes(i).PaperName = "6x6.5in" Then
                        ' Reads the non-public instance field "kind" of the matching PaperSize
                        ' through reflection, and the value is converted to Integer. If no paper
                        ' has this name, templen_h5 keeps its default of 0.
                        templen_h5 = ppp_h5.PrinterSettings.PaperSizes(i).GetType().GetField("kind", (Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)).GetValue(ppp_h5.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                ' Casts the integer to the Crystal PaperSize enum. When no name matched, this
                ' assigns the enum value 0.
                rptdoc_am.PrintOptions.PaperSize = CType(templen_h5, PaperSize)
                With rptdoc_am.PrintOptions.PageMargins
                    .topMargin.Equals(topMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .leftMargin.Equals(leftMargin_am)
                End With

                With rptdoc_am.PrintOptions.PageMargins
                    .bottomMargin.Equals(bottomMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .rightMargin.Equals(rightMargin_am)
                End With
                ' The arguments are one copy, not collated, start page 1 and end page 1, so only
                ' the first page of the report is sent to the printer.
                rptdoc_am.PrintToPrinter(1, False, 1, 1)
                ' Refresh runs after the print job has been sent. The report is closed and
                ' disposed in the Finally block right after.
                rptdoc_am.Refresh()
            ElseIf bil_count > 5 And bil_count <= 10 Then
                Dim ppp_h10 As New Drawing.Printing.PrintDocument
                Dim templen_h10 As Integer
                For i = 0 To ppp_h10.PrinterSettings.PaperSizes.Count - 1
                    If ppp_h10.PrinterSettings.PaperSizes(i).PaperName = "6x7.5in" Then
                        templen_h10 = ppp_h10.PrinterSettings.PaperSizes(i).GetType().GetField("kind", (Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)).GetValue(ppp_h10.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc_am.PrintOptions.PaperSize = CType(templen_h10, PaperSize)
                With rptdoc_am.PrintOptions.PageMargins
                    .topMargin.Equals(topMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .leftMargin.Equals(leftMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .bottomMargin.Equals(bottomMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .rightMargin.Equals(rightMargin_am)
                End With
                rptdoc_am.PrintToPrinter(1, False, 1, 1)
                rptdoc_am.Refresh()
            ElseIf bil_count > 10 And bil_count <= 15 Then
                Dim ppp_h15 As New Drawing.Printing.PrintDocument
                Dim templen_h15 As Integer
                For i = 0 To ppp_h15.PrinterSettings.PaperSizes.Count - 1
                    If ppp_h15.PrinterSettings.PaperSizes(i).PaperName = "6x8.5in" Then
                        templen_h15 = ppp_h15.PrinterSettings.PaperSizes(i).GetType().GetField("kind", (Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)).GetValue(ppp_h15.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc_am.PrintOptions.PaperSize = CType(templen_h15, PaperSize)
                With rptdoc_am.PrintOptions.PageMargins
                    .topMargin.Equals(topMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .leftMargin.Equals(leftMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .bottomMargin.Equals(bottomMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .rightMargin.Equals(rightMargin_am)
                End With
                rptdoc_am.PrintToPrinter(1, False, 1, 1)
                rptdoc_am.Refresh()

            ElseIf bil_count > 15 And bil_count <= 20 Then
                Dim ppp_h20 As New Drawing.Printing.PrintDocument
                Dim templen_h20 As Integer
                For i = 0 To ppp_h20.PrinterSettings.PaperSizes.Count - 1
                    If ppp_h20.PrinterSettings.PaperSizes(i).PaperName = "6x9.5in" Then
                        templen_h20 = ppp_h20.PrinterSettings.PaperSizes(i).GetType().GetField("kind", (Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)).GetValue(ppp_h20.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc_am.PrintOptions.PaperSize = CType(templen_h20, PaperSize)
                With rptdoc_am.PrintOptions.PageMargins
                    .topMargin.Equals(topMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .leftMargin.Equals(leftMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .bottomMargin.Equals(bottomMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .rightMargin.Equals(rightMargin_am)
                End With
                rptdoc_am.PrintToPrinter(1, False, 1, 1)
                rptdoc_am.Refresh()

            ElseIf bil_count > 20 And bil_count <= 25 Then
                Dim ppp_h25 As New Drawing.Printing.PrintDocument
                Dim templen_h25 As Integer
                For i = 0 To ppp_h25.PrinterSettings.PaperSizes.Count - 1
                    If ppp_h25.PrinterSettings.PaperSizes(i).PaperName = "6x11in" Then
                        templen_h25 = ppp_h25.PrinterSettings.PaperSizes(i).GetType().GetField("kind", (Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)).GetValue(ppp_h25.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc_am.PrintOptions.PaperSize = CType(templen_h25, PaperSize)
                With rptdoc_am.PrintOptions.PageMargins
                    .topMargin.Equals(topMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .leftMargin.Equals(leftMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .bottomMargin.Equals(bottomMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .rightMargin.Equals(rightMargin_am)
                End With
                rptdoc_am.PrintToPrinter(1, False, 1, 1)
                rptdoc_am.Refresh()
            ElseIf (bil_count > 25) Then
                MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")

            End If

        Else
            ' With any column 13 value other than "NO", every count from the lowest up to 25 uses
            ' "6x11in". For example, 3 items still prints on the longest size.
            If bil_count <= 25 Then
                Dim ppp_h25 As New Drawing.Printing.PrintDocument
                Dim templen_h25 As Integer
                For i = 0 To ppp_h25.PrinterSettings.PaperSizes.Count - 1
                    If ppp_h25.PrinterSettings.PaperSizes(i).PaperName = "6x11in" Then
                        templen_h25 = ppp_h25.PrinterSettings.PaperSizes(i).GetType().GetField("kind", (Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)).GetValue(ppp_h25.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc_am.PrintOptions.PaperSize = CType(templen_h25, PaperSize)
                With rptdoc_am.PrintOptions.PageMargins
                    .topMargin.Equals(topMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .leftMargin.Equals(leftMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .bottomMargin.Equals(bottomMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .rightMargin.Equals(rightMargin_am)
                End With
                rptdoc_am.PrintToPrinter(1, False, 1, 1)
                rptdoc_am.Refresh()

            ElseIf bil_count > 25 Then
                ' Same cut-off as in the "NO" path: above 25 items, a message appears and no print
                ' job is sent.
                MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")
            End If
        End If
        Finally
            ' Closing before disposing releases the report template. This runs on both the normal
            ' path and the exception path.
            rptdoc_am.Close()
            rptdoc_am.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Prints the 8-inch layout. It follows the same steps as report8hprint but reads column 12 for
    ''' the layout choice, adds an "A5" option, uses the 8d margin getters and uses paper names
    ''' starting with "8x".
    ''' </summary>
    Sub report8dprint_withsize8()
        Dim hr As New connection
        Dim cmd As SqlDataAdapter
        Dim rptdoc_am As New ReportDocument
        Try
        Dim topMargin_am As Double
        Dim leftMargin_am As Double
        Dim bottomMargin_am As Double
        Dim rightMargin_am As Double
        cmd = New SqlDataAdapter
        Dim hai, sql8dstr As String
        ' This is the same query as in report8hprint, so both layouts always print whichever bill
        ' currently has the largest Bill_No.
        sql8dstr = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
        cmd = New SqlDataAdapter(sql8dstr, hr.dupcon)
        ' This overwrites the form-level dt, replacing whatever an earlier call left in it.
        dt = New DataTable()
        cmd.Fill(dt)
        Dim dts As New DataTable
        dts = op.selecttype(com.fetch_company)
        Dim a1 As Integer
        If dts.Rows(0).Item(9) = "TEXTILE" Or dts.Rows(0).Item(9) = "TEXTILE_BARCODE" Then
            a1 = 1
        Else : a1 = 0
        End If
        ' Templates by case: "NO" with a1=0 gives form8dsize8, "NO" with a1=1 gives
        ' Form8dsize8Textile, "YES" with a1=1 gives Form8dwithspacesize8textile and "A5" with a1=1
        ' gives A5form8dwithSpaceTextile.
        If dts.Rows(0).Item(12) = "NO" And a1 = 0 Then
            rptdoc_am = New form8dsize8
        ElseIf dts.Rows(0).Item(12) = "NO" And a1 = 1 Then
            rptdoc_am = New Form8dsize8Textile

        ElseIf dts.Rows(0).Item(12) = "YES" And a1 = 1 Then
            rptdoc_am = New Form8dwithspacesize8textile
        ElseIf dts.Rows(0).Item(12) = "A5" And a1 = 1 Then
            rptdoc_am = New A5form8dwithSpaceTextile
        Else
            rptdoc_am = New form8dwithspacesize8
        End If
        ' As in the 6-inch routine, the data is bound after the template is chosen, so it attaches
        ' to the report that will actually print.
        rptdoc_am.Database.Tables(0).SetDataSource(dt)
        topMargin_am = fetchtopmargin8d()
        leftMargin_am = fetchleftmargin8d()
        bottomMargin_am = fetchbottommargin8d()
        rightMargin_am = fetchrightmargin8d()
        ' The margins come from the 8d getters, so the 6-inch and 8-inch layouts keep separate
        ' margin values.
        rptdoc_am.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftMargin_am), CInt(topMargin_am), CInt(rightMargin_am), CInt(bottomMargin_am)))
        Dim bil_count As Integer
        bil_count = fetchnoofitems()
        ' The "A5" and "YES" settings both skip the length bands and go to the single "8x11in"
        ' branch further below.
        If dts.Rows(0).Item(12) = "NO" Then

            ' Bands for the 8-inch layout: up to 5 items uses "8x6.5in", 6–10 uses "8x7.5in",
            ' 11–15 uses "8x8.5in", 16–20 uses "8x9.5in" and 21–25 uses "8x11in". For example, 18
            ' items matches "> 15 And <= 20" and prints on "8x9.5in".
            If bil_count <= 5 Then
                Dim ppp_h5 As New Drawing.Printing.PrintDocument
                Dim templen_h5 As Integer
                For i = 0 To ppp_h5.PrinterSettings.PaperSizes.Count - 1
                    If ppp_h5.PrinterSettings.PaperSizes(i).PaperName = "8x6.5in" Then
                        ' This is the same reflection read of the private "kind" field as in the
                        ' 6-inch routine. Without a matching paper name the value stays 0.
                        templen_h5 = ppp_h5.PrinterSettings.PaperSizes(i).GetType().GetField("kind", (Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)).GetValue(ppp_h5.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc_am.PrintOptions.PaperSize = CType(templen_h5, PaperSize)
                With rptdoc_am.PrintOptions.PageMargins
                    .topMargin.Equals(topMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .leftMargin.Equals(leftMargin_am)
                End With

                With rptdoc_am.PrintOptions.PageMargins
                    .bottomMargin.Equals(bottomMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .rightMargin.Equals(rightMargin_am)
                End With
                ' Only page one is printed, with one copy and no collation.
                rptdoc_am.PrintToPrinter(1, False, 1, 1)
                rptdoc_am.Refresh()
            ElseIf bil_count > 5 And bil_count <= 10 Then
                Dim ppp_h10 As New Drawing.Printing.PrintDocument
                Dim templen_h10 As Integer
                For i = 0 To ppp_h10.PrinterSettings.PaperSizes.Count - 1
                    If ppp_h10.PrinterSettings.PaperSizes(i).PaperName = "8x7.5in" Then
                        templen_h10 = ppp_h10.PrinterSettings.PaperSizes(i).GetType().GetField("kind", (Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)).GetValue(ppp_h10.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc_am.PrintOptions.PaperSize = CType(templen_h10, PaperSize)
                With rptdoc_am.PrintOptions.PageMargins
                    .topMargin.Equals(topMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .leftMargin.Equals(leftMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .bottomMargin.Equals(bottomMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .rightMargin.Equals(rightMargin_am)
                End With
                rptdoc_am.PrintToPrinter(1, False, 1, 1)
                rptdoc_am.Refresh()
            ElseIf bil_count > 10 And bil_count <= 15 Then
                Dim ppp_h15 As New Drawing.Printing.PrintDocument
                Dim templen_h15 As Integer
                For i = 0 To ppp_h15.PrinterSettings.PaperSizes.Count - 1
                    If ppp_h15.PrinterSettings.PaperSizes(i).PaperName = "8x8.5in" Then
                        templen_h15 = ppp_h15.PrinterSettings.PaperSizes(i).GetType().GetField("kind", (Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)).GetValue(ppp_h15.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc_am.PrintOptions.PaperSize = CType(templen_h15, PaperSize)
                With rptdoc_am.PrintOptions.PageMargins
                    .topMargin.Equals(topMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .leftMargin.Equals(leftMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .bottomMargin.Equals(bottomMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .rightMargin.Equals(rightMargin_am)
                End With
                rptdoc_am.PrintToPrinter(1, False, 1, 1)
                rptdoc_am.Refresh()

            ElseIf bil_count > 15 And bil_count <= 20 Then
                Dim ppp_h20 As New Drawing.Printing.PrintDocument
                Dim templen_h20 As Integer
                For i = 0 To ppp_h20.PrinterSettings.PaperSizes.Count - 1
                    If ppp_h20.PrinterSettings.PaperSizes(i).PaperName = "8x9.5in" Then
                        templen_h20 = ppp_h20.PrinterSettings.PaperSizes(i).GetType().GetField("kind", (Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)).GetValue(ppp_h20.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc_am.PrintOptions.PaperSize = CType(templen_h20, PaperSize)
                With rptdoc_am.PrintOptions.PageMargins
                    .topMargin.Equals(topMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .leftMargin.Equals(leftMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .bottomMargin.Equals(bottomMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .rightMargin.Equals(rightMargin_am)
                End With
                rptdoc_am.PrintToPrinter(1, False, 1, 1)
                rptdoc_am.Refresh()

            ElseIf bil_count > 20 And bil_count <= 25 Then
                Dim ppp_h25 As New Drawing.Printing.PrintDocument
                Dim templen_h25 As Integer
                For i = 0 To ppp_h25.PrinterSettings.PaperSizes.Count - 1
                    ' "8x11in" is the longest 8-inch size, and the non-"NO" settings branch uses
                    ' it too.
                    If ppp_h25.PrinterSettings.PaperSizes(i).PaperName = "8x11in" Then
                        templen_h25 = ppp_h25.PrinterSettings.PaperSizes(i).GetType().GetField("kind", (Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)).GetValue(ppp_h25.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc_am.PrintOptions.PaperSize = CType(templen_h25, PaperSize)
                With rptdoc_am.PrintOptions.PageMargins
                    .topMargin.Equals(topMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .leftMargin.Equals(leftMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .bottomMargin.Equals(bottomMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .rightMargin.Equals(rightMargin_am)
                End With
                rptdoc_am.PrintToPrinter(1, False, 1, 1)
                rptdoc_am.Refresh()
            ElseIf (bil_count > 25) Then
                MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")

            End If

        Else
            ' Every count up to 25 uses "8x11in" here, whatever the template, including the A5
            ' textile one.
            If bil_count <= 25 Then
                Dim ppp_h25 As New Drawing.Printing.PrintDocument
                Dim templen_h25 As Integer
                For i = 0 To ppp_h25.PrinterSettings.PaperSizes.Count - 1
                    If ppp_h25.PrinterSettings.PaperSizes(i).PaperName = "8x11in" Then
                        templen_h25 = ppp_h25.PrinterSettings.PaperSizes(i).GetType().GetField("kind", (Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)).GetValue(ppp_h25.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc_am.PrintOptions.PaperSize = CType(templen_h25, PaperSize)
                With rptdoc_am.PrintOptions.PageMargins
                    .topMargin.Equals(topMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .leftMargin.Equals(leftMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .bottomMargin.Equals(bottomMargin_am)
                End With
                With rptdoc_am.PrintOptions.PageMargins
                    .rightMargin.Equals(rightMargin_am)
                End With
                rptdoc_am.PrintToPrinter(1, False, 1, 1)
                rptdoc_am.Refresh()

            ElseIf bil_count > 25 Then
                ' Counts above 25 end here with a message, and no paper is chosen or printed.
                MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")
            End If
        End If
        Finally
            ' The Finally block releases whichever 8-inch template was assigned, even when an
            ' error stopped the routine midway.
            rptdoc_am.Close()
            rptdoc_am.Dispose()
        End Try
    End Sub
End Class
