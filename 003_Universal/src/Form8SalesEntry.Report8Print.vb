' Prints the most recent bill, the row set with the highest Bill_No in All_Bill_Master, through a
' Crystal Reports layout chosen from the company's settings row. Column 9 of that row (business
' type) and column 10 (a format setting) pick one of four report classes, or none for textile with
' "A5", in which case nothing prints. For the "NO" setting the item count from fetchnoofitems
' picks a taller paper size in five-item steps; any other setting uses 6x9.5in for up to 23 items.
' Margins come from the four fetch*margin8 helpers, and the report is closed and disposed at the
' end.
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    Sub report8print()
        Dim cn As New connection
        Dim da As SqlClient.SqlDataAdapter
        Dim rp As New ReportDocument
        da = New SqlClient.SqlDataAdapter
        Dim str As String
        ' The subquery returns the largest Bill_No, so only the latest saved bill is fetched; dt
        ' is not declared in this method, so the filled table lives in a form-level field.
        str = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
        da = New SqlClient.SqlDataAdapter(str, cn.dupcon)
        dt = New DataTable
        da.Fill(dt)
        Dim dt2 As New DataTable
        ' Only the first row of the company settings is read, and only its Item(9) and Item(10).
        dt2 = op.selecttype(com.fetch_company)
        Dim a, b As Integer
        ' a is 1 for textile companies, with or without barcode, and 0 otherwise; it combines with
        ' Item(10) to choose the layout.
        If dt2.Rows(0).Item(9) = "TEXTILE" Or dt2.Rows(0).Item(9) = "TEXTILE_BARCODE" Then
            a = 1
        Else
            a = 0
        End If

        ' Mapping: NO and non-textile gives report8, NO and textile gives report8Textile, YES and
        ' textile gives report8withspaceTextile, A5 and textile gives no report, and every other
        ' combination, such as YES or A5 for a non-textile company, falls to report8withspace.
        If dt2.Rows(0).Item(10) = "NO" And a = 0 Then
            rp = New report8
        ElseIf dt2.Rows(0).Item(10) = "NO" And a = 1 Then
            rp = New report8Textile
        ElseIf dt2.Rows(0).Item(10) = "YES" And a = 1 Then
            rp = New report8withspaceTextile
        ElseIf dt2.Rows(0).Item(10) = "A5" And a = 1 Then
            rp = Nothing
        Else
            rp = New report8withspace
        End If


        ' Leaving here also skips the Close and Dispose calls at the end, since there is no report
        ' to release.
        If rp Is Nothing Then Exit Sub
        rp.Database.Tables(0).SetDataSource(dt)
        Dim tm As Double
        ' Margins are fetched as Double and converted with CInt when applied, which rounds to the
        ' nearest integer, so 0.6 becomes 1 and 2.5 becomes 2.
        tm = fetchtopmargin8()
        Dim lm As Double
        lm = fetchleftmargin8()
        Dim bm As Double
        bm = fetchbottommargin8()
        Dim rm As Double
        rm = fetchrightmargin8()
        Dim nf As Integer
        nf = fetchnoofitems()
        ' Under the NO setting the paper height grows with the item count: up to 5 gives 6x6.5in,
        ' 6 to 10 gives 6x7.5in, 11 to 15 gives 6x8.5in, 16 to 20 gives 6x9.5in, and 21 to 25
        ' gives 6x12in; for example, 12 items selects 6x8.5in.
        If dt2.Rows(0).Item(10) = "NO" Then
            If nf <= 5 Then
                Dim pd As New System.Drawing.Printing.PrintDocument
                Dim ps, i As Integer
                ' The paper sizes of the default printer are searched by name; if the named form
                ' is absent, ps stays 0.
                For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                    If pd.PrinterSettings.PaperSizes.Item(i).PaperName = "6x6.5in" Then
                        ' The private "kind" field of the matched PaperSize is read by reflection
                        ' to get its numeric kind, which is then assigned to the Crystal PaperSize
                        ' option.
                        ps = pd.PrinterSettings.PaperSizes.Item(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes.Item(i))
                        Exit For
                    End If
                Next
                rp.PrintOptions.PaperSize = ps
                rp.PrintOptions.ApplyPageMargins(New PageMargins(CInt(lm), CInt(tm), CInt(rm), CInt(bm)))
                ' Arguments are one copy, not collated, start page 1 and end page 1, so only the
                ' first page is sent to the printer.
                rp.PrintToPrinter(1, False, 1, 1)
                rp.Refresh()
            ElseIf nf > 5 And nf <= 10 Then
                Dim pd As New System.Drawing.Printing.PrintDocument
                Dim ps, i As Integer
                For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                    If pd.PrinterSettings.PaperSizes.Item(i).PaperName = "6x7.5in" Then
                        ps = pd.PrinterSettings.PaperSizes.Item(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes.Item(i))
                        Exit For
                    End If
                Next
                rp.PrintOptions.PaperSize = ps
                rp.PrintOptions.ApplyPageMargins(New PageMargins(CInt(lm), CInt(tm), CInt(rm), CInt(bm)))
                rp.PrintToPrinter(1, False, 1, 1)
                rp.Refresh()
            ElseIf nf > 10 And nf <= 15 Then
                Dim pd As New System.Drawing.Printing.PrintDocument
                Dim ps, i As Integer
                For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                    If pd.PrinterSettings.PaperSizes.Item(i).PaperName = "6x8.5in" Then
                        ps = pd.PrinterSettings.PaperSizes.Item(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes.Item(i))
                        Exit For
                    End If
                Next
                rp.PrintOptions.PaperSize = ps
                rp.PrintOptions.ApplyPageMargins(New PageMargins(CInt(lm), CInt(tm), CInt(rm), CInt(bm)))
                rp.PrintToPrinter(1, False, 1, 1)
                rp.Refresh()
            ElseIf nf > 15 And nf <= 20 Then
                Dim pd As New System.Drawing.Printing.PrintDocument
                Dim ps, i As Integer
                For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                    If pd.PrinterSettings.PaperSizes.Item(i).PaperName = "6x9.5in" Then
                        ps = pd.PrinterSettings.PaperSizes.Item(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes.Item(i))
                        Exit For
                    End If
                Next
                rp.PrintOptions.PaperSize = ps
                rp.PrintOptions.ApplyPageMargins(New PageMargins(CInt(lm), CInt(tm), CInt(rm), CInt(bm)))
                rp.PrintToPrinter(1, False, 1, 1)
                rp.Refresh()
            ElseIf nf > 20 And nf <= 25 Then
                Dim pd As New System.Drawing.Printing.PrintDocument
                Dim ps, i As Integer
                For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                    If pd.PrinterSettings.PaperSizes.Item(i).PaperName = "6x12in" Then
                        ps = pd.PrinterSettings.PaperSizes.Item(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes.Item(i))
                        Exit For
                    End If
                Next
                rp.PrintOptions.PaperSize = ps
                rp.PrintOptions.ApplyPageMargins(New PageMargins(CInt(lm), CInt(tm), CInt(rm), CInt(bm)))
                rp.PrintToPrinter(1, False, 1, 1)
                rp.Refresh()
            ElseIf nf > 25 Then
                ' With more than 25 items only the warning is shown and nothing is printed.
                MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")
            End If
        Else
            ' Settings other than NO use a single size, 6x9.5in, for up to 23 items.
            If nf <= 23 Then
                Dim pd As New System.Drawing.Printing.PrintDocument
                Dim ps, i As Integer
                For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                    If pd.PrinterSettings.PaperSizes.Item(i).PaperName = "6x9.5in" Then
                        ps = pd.PrinterSettings.PaperSizes.Item(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes.Item(i))
                        Exit For
                    End If
                Next
                rp.PrintOptions.PaperSize = ps
                rp.PrintOptions.ApplyPageMargins(New PageMargins(CInt(lm), CInt(tm), CInt(rm), CInt(bm)))
                rp.PrintToPrinter(1, False, 1, 1)
                rp.Refresh()
            ElseIf nf > 23 Then
                MsgBox("Print Limit 23 Items", MsgBoxStyle.Exclamation, "Exceeded")
            End If
        End If
        ' This is reached on every path that created a report, including the over-limit paths that
        ' printed nothing.
        rp.Close()
        rp.Dispose()
    End Sub

End Class
