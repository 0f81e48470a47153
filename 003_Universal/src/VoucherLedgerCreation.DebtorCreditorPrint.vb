' Prints a sundry voucher through Crystal Reports, sized to its item count. Each method reads
' every row of the sundryprinting table into the form's shared dt field and binds that table to a
' typed report. It then asks fetchnoofitems_creditors for a count, matches a named paper size in
' the default printer's list for that count's band of five, and prints. Debtors_print uses
' connect.sqlcon and the sundaryorigindeptornew report. Creditor_print_dup uses connect.dupcon and
' the sundarycreditordupprint report, and it swallows every exception. Both methods overwrite dt,
' so any other reader of that field sees the last printed data.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.IO.Path
Imports Microsoft.Office.Interop
Imports CrystalDecisions.ReportSource
Imports System.Data.OleDb
Partial Public Class VoucherLedgerCreation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Errors from the query or fill propagate to the caller, because they happen before the inner
    ''' Try. Errors from binding or printing also propagate, but only after the Finally has closed
    ''' the report.
    ''' </summary>
    Public Sub Debtors_print()
        Dim connect As New connection
        Dim datpage As Integer
        Dim cryRpt As New ReportDocument
        Dim dataAdapter As SqlClient.SqlDataAdapter
        Dim sqlquery As String
        dataAdapter = New System.Data.SqlClient.SqlDataAdapter
        ' Every row of the table is loaded with no filter, so the table must already hold only the
        ' voucher to print when this runs.
        sqlquery = "select * from sundryprinting"
        dataAdapter = New System.Data.SqlClient.SqlDataAdapter(sqlquery, connect.sqlcon)
        ' dt is a class-level field rather than a local, so this replaces whatever table it held
        ' before.
        dt = New DataTable
        dataAdapter.Fill(dt)
        ' The plain ReportDocument made at declaration is never used, so it is released here
        ' before the variable is pointed at the typed report.
        cryRpt.Dispose()
        cryRpt = New sundaryorigindeptornew
        Try

        ' The logical table name must match the one defined inside sundaryorigindeptornew. The
        ' creditor report uses "sundryprinting" instead, so these names are not interchangeable
        ' between the two methods.
        cryRpt.Database.Tables("sundryprinting1").SetDataSource(dt)
        ' The count chooses the paper in bands of five: 0 to 5, 6 to 10, up to 36 to 40, then 41
        ' to 46, then above 46. For example, a count of 12 fails the first two tests, passes "> 10
        ' And <= 15", and selects "7.87x5.83in". Zero and negative counts fall into the first
        ' band.
        datpage = fetchnoofitems_creditors()
        ' Every branch up to 46 repeats the same steps with a different paper name. It builds a
        ' PrintDocument only to read the default printer's PaperSizes, finds the entry whose
        ' PaperName matches exactly, and prints page 1.
        If datpage <= 5 Then
            Dim pk As Integer
            Dim p As New System.Drawing.Printing.PrintDocument
            ' The match is an exact, case-sensitive string comparison. If the driver names the
            ' paper even slightly differently, the loop ends with pk still 0, and 0 is what gets
            ' assigned as the paper size.
            For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                If p.PrinterSettings.PaperSizes(i).PaperName = "5.83x3.94in" Then
                    ' Reflection reads the PaperSize's non-public instance field named "kind" and
                    ' converts it to Integer. If that field is absent, GetField returns Nothing
                    ' and the GetValue call throws. The Finally still closes the report, and the
                    ' exception then reaches the caller.
                    pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))
                    Exit For
                End If
            Next
            ' The Integer is assigned straight to the Crystal PaperSize property, so the driver's
            ' paper code is passed through as is.
            cryRpt.PrintOptions.PaperSize = pk
            ' The arguments are one copy, uncollated, and start and end page both 1. Only the
            ' first page of the report is printed, whatever its length.
            cryRpt.PrintToPrinter(1, False, 1, 1)
            cryRpt.Refresh()
        ElseIf datpage > 5 And datpage <= 10 Then
            Dim pk As Integer
            Dim p As New System.Drawing.Printing.PrintDocument
            For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                If p.PrinterSettings.PaperSizes(i).PaperName = "7.17x5.04in" Then
                    pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))
                    Exit For
                End If
            Next
            cryRpt.PrintOptions.PaperSize = pk
            cryRpt.PrintToPrinter(1, False, 1, 1)
            cryRpt.Refresh()
        ElseIf datpage > 10 And datpage <= 15 Then
            Dim pk As Integer
            Dim p As New System.Drawing.Printing.PrintDocument
            For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                If p.PrinterSettings.PaperSizes(i).PaperName = "7.87x5.83in" Then
                    pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))
                    Exit For
                End If
            Next
            cryRpt.PrintOptions.PaperSize = pk
            cryRpt.PrintToPrinter(1, False, 1, 1)
            cryRpt.Refresh()
        ElseIf datpage > 15 And datpage <= 20 Then
            Dim pk As Integer
            Dim p As New System.Drawing.Printing.PrintDocument
            For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                If p.PrinterSettings.PaperSizes(i).PaperName = "5.04x7.17in" Then
                    pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))
                    Exit For
                End If
            Next
            cryRpt.PrintOptions.PaperSize = pk
            cryRpt.PrintToPrinter(1, False, 1, 1)
            cryRpt.Refresh()
        ElseIf datpage > 20 And datpage <= 25 Then
            Dim pk As Integer
            Dim p As New System.Drawing.Printing.PrintDocument
            For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                If p.PrinterSettings.PaperSizes(i).PaperName = "5.05x8.50in" Then
                    pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))
                    Exit For
                End If
            Next
            cryRpt.PrintOptions.PaperSize = pk
            cryRpt.PrintToPrinter(1, False, 1, 1)
            cryRpt.Refresh()
        ElseIf datpage > 25 And datpage <= 30 Then
            Dim pk As Integer
            Dim p As New System.Drawing.Printing.PrintDocument
            For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                If p.PrinterSettings.PaperSizes(i).PaperName = "4.72x9.25in" Then
                    pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))
                    Exit For
                End If
            Next
            cryRpt.PrintOptions.PaperSize = pk
            cryRpt.PrintToPrinter(1, False, 1, 1)
            cryRpt.Refresh()
        ElseIf datpage > 30 And datpage <= 35 Then
            Dim pk As Integer
            Dim p As New System.Drawing.Printing.PrintDocument
            For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                If p.PrinterSettings.PaperSizes(i).PaperName = "6.93x9.84in" Then
                    pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))
                    Exit For
                End If
            Next
            cryRpt.PrintOptions.PaperSize = pk
            cryRpt.PrintToPrinter(1, False, 1, 1)
            cryRpt.Refresh()
        ElseIf datpage > 35 And datpage <= 40 Then
            Dim pk As Integer
            Dim p As New System.Drawing.Printing.PrintDocument
            For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                If p.PrinterSettings.PaperSizes(i).PaperName = "5.00x11.5in" Then
                    pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))

                    Exit For
                End If
            Next
            cryRpt.PrintOptions.PaperSize = pk
            cryRpt.PrintToPrinter(1, False, 1, 1)
            cryRpt.Refresh()
        ElseIf datpage > 40 And datpage <= 46 Then
            Dim pk As Integer
            Dim p As New System.Drawing.Printing.PrintDocument
            For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                ' This band is six wide (41 to 46), unlike the five-wide bands before it.
                If p.PrinterSettings.PaperSizes(i).PaperName = "8.50x12.00in" Then
                    pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))

                    Exit For
                End If
            Next
            cryRpt.PrintOptions.PaperSize = pk
            cryRpt.PrintToPrinter(1, False, 1, 1)
            cryRpt.Refresh()
        ElseIf datpage > 46 Then
            ' Above 46 no paper size is set, so the report's own current setting is used. The
            ' print runs from page 1 to an end page taken from cryRpt.Rows.Count, so more than one
            ' page can come out.
            cryRpt.PrintToPrinter(1, False, 1, cryRpt.Rows.Count)
            cryRpt.Refresh()

        End If
        Finally
            ' Close then Dispose runs on success and on failure, so the report releases its
            ' resources even when printing throws.
            cryRpt.Close()
            cryRpt.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' This follows the same band and paper logic as Debtors_print, but reads through
    ''' connect.dupcon and prints sundarycreditordupprint. The outer Try with an empty Catch means
    ''' any failure, including a failed connection or fill, ends silently with nothing printed and
    ''' nothing reported.
    ''' </summary>
    Public Sub Creditor_print_dup()
        Try
            Dim connect As New connection
            Dim datpage As Integer
            Dim cryRpt As New ReportDocument
            Dim dataAdapter As SqlClient.SqlDataAdapter
            Dim sqlquery As String
            dataAdapter = New System.Data.SqlClient.SqlDataAdapter
            sqlquery = "select * from sundryprinting"
            ' dupcon is used here where Debtors_print uses sqlcon, so the two methods may read the
            ' same table name from different sources.
            dataAdapter = New System.Data.SqlClient.SqlDataAdapter(sqlquery, connect.dupcon)
            dt = New DataTable
            dataAdapter.Fill(dt)
            ' As in Debtors_print, the unused initial ReportDocument is disposed before the typed
            ' creditor report replaces it.
            cryRpt.Dispose()
            cryRpt = New sundarycreditordupprint
            Try

            ' Here the logical table name is "sundryprinting" without the suffix, matching what
            ' sundarycreditordupprint expects.
            cryRpt.Database.Tables("sundryprinting").SetDataSource(dt)
            ' The same count and the same bands choose the paper. For example, a count of 25
            ' passes "> 20 And <= 25" and selects "5.05x8.50in".
            datpage = fetchnoofitems_creditors()
            If datpage <= 5 Then
                Dim pk As Integer
                Dim p As New System.Drawing.Printing.PrintDocument
                For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                    ' If no name matches, pk remains 0, exactly as in the debtor method.
                    If p.PrinterSettings.PaperSizes(i).PaperName = "5.83x3.94in" Then
                        pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))
                        Exit For
                    End If
                Next
                cryRpt.PrintOptions.PaperSize = pk
                ' Only page 1 is sent, as one uncollated copy.
                cryRpt.PrintToPrinter(1, False, 1, 1)
                cryRpt.Refresh()
            ElseIf datpage > 5 And datpage <= 10 Then
                Dim pk As Integer
                Dim p As New System.Drawing.Printing.PrintDocument
                For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                    If p.PrinterSettings.PaperSizes(i).PaperName = "7.17x5.04in" Then
                        pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))
                        Exit For
                    End If
                Next
                cryRpt.PrintOptions.PaperSize = pk
                cryRpt.PrintToPrinter(1, False, 1, 1)
                cryRpt.Refresh()
            ElseIf datpage > 10 And datpage <= 15 Then
                Dim pk As Integer
                Dim p As New System.Drawing.Printing.PrintDocument
                For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                    If p.PrinterSettings.PaperSizes(i).PaperName = "7.87x5.83in" Then
                        pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))
                        Exit For
                    End If
                Next
                cryRpt.PrintOptions.PaperSize = pk
                cryRpt.PrintToPrinter(1, False, 1, 1)
                cryRpt.Refresh()
            ElseIf datpage > 15 And datpage <= 20 Then
                Dim pk As Integer
                Dim p As New System.Drawing.Printing.PrintDocument
                For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                    If p.PrinterSettings.PaperSizes(i).PaperName = "5.04x7.17in" Then
                        pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))
                        Exit For
                    End If
                Next
                cryRpt.PrintOptions.PaperSize = pk
                cryRpt.PrintToPrinter(1, False, 1, 1)
                cryRpt.Refresh()
            ElseIf datpage > 20 And datpage <= 25 Then
                Dim pk As Integer
                Dim p As New System.Drawing.Printing.PrintDocument
                For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                    If p.PrinterSettings.PaperSizes(i).PaperName = "5.05x8.50in" Then
                        pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))
                        Exit For
                    End If
                Next
                cryRpt.PrintOptions.PaperSize = pk
                cryRpt.PrintToPrinter(1, False, 1, 1)
                cryRpt.Refresh()
            ElseIf datpage > 25 And datpage <= 30 Then
                Dim pk As Integer
                Dim p As New System.Drawing.Printing.PrintDocument
                For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                    If p.PrinterSettings.PaperSizes(i).PaperName = "4.72x9.25in" Then
                        pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))
                        Exit For
                    End If
                Next
                cryRpt.PrintOptions.PaperSize = pk
                cryRpt.PrintToPrinter(1, False, 1, 1)
                cryRpt.Refresh()
            ElseIf datpage > 30 And datpage <= 35 Then
                Dim pk As Integer
                Dim p As New System.Drawing.Printing.PrintDocument
                For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                    If p.PrinterSettings.PaperSizes(i).PaperName = "6.93x9.84in" Then
                        pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))
                        Exit For
                    End If
                Next
                cryRpt.PrintOptions.PaperSize = pk
                cryRpt.PrintToPrinter(1, False, 1, 1)
                cryRpt.Refresh()
            ElseIf datpage > 35 And datpage <= 40 Then
                Dim pk As Integer
                Dim p As New System.Drawing.Printing.PrintDocument
                For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                    If p.PrinterSettings.PaperSizes(i).PaperName = "5.00x11.5in" Then
                        pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))

                        Exit For
                    End If
                Next
                cryRpt.PrintOptions.PaperSize = pk
                cryRpt.PrintToPrinter(1, False, 1, 1)
                cryRpt.Refresh()
            ElseIf datpage > 40 And datpage <= 46 Then
                Dim pk As Integer
                Dim p As New System.Drawing.Printing.PrintDocument
                For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
                    If p.PrinterSettings.PaperSizes(i).PaperName = "8.50x12.00in" Then
                        pk = CInt(p.PrinterSettings.PaperSizes().Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes.Item(i)))

                        Exit For
                    End If
                Next
                cryRpt.PrintOptions.PaperSize = pk
                cryRpt.PrintToPrinter(1, False, 1, 1)
                cryRpt.Refresh()
            ElseIf datpage > 46 Then
                ' As in Debtors_print, counts above 46 keep the report's own paper size and print
                ' pages 1 through cryRpt.Rows.Count.
                cryRpt.PrintToPrinter(1, False, 1, cryRpt.Rows.Count)
                cryRpt.Refresh()

            End If
            Finally
                ' This cleanup runs before control reaches the outer Catch, so a failed print
                ' still closes and disposes the report before the exception is discarded.
                cryRpt.Close()
                cryRpt.Dispose()
            End Try
        Catch ex As Exception
        End Try
    End Sub
End Class
