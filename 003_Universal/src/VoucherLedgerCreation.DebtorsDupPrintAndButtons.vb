' Prints the duplicate sundry debtors report and handles a few buttons and keys on the form.
' Debtors_print_dup loads every row of sundryprinting through co.dupcon() into the form-level dt
' and binds it to the sundarydebitorsprintnew report. It then picks a paper size from the item
' count that fetchnoofitems_creditors returns. The two print buttons reject an empty grid, then
' use cb1 to choose between the duplicate and original print routines. The credit-limit box moves
' focus on Enter and Escape.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class VoucherLedgerCreation
    Inherits System.Windows.Forms.Form

    'DEBTORS PRINT DUPPP------------

    Public Sub Debtors_print_dup()
        Dim co As New connection()
        Dim da As SqlClient.SqlDataAdapter
        Dim no As Integer
        Dim st As String
        Dim cryRpt As ReportDocument
        da = New SqlClient.SqlDataAdapter
        st = "select * from sundryprinting"
        da = New SqlClient.SqlDataAdapter(st, co.dupcon())
        ' dt is a form field, not a local, so the previous contents are replaced and the
        ' sundryprinting rows stay in it after this method returns.
        dt = New DataTable
        da.Fill(dt)
        cryRpt = New sundarydebitorsprintnew
        cryRpt.Database.Tables("sundryprinting").SetDataSource(dt)
        ' The count selects one of nine bands. Counts up to 46 get a fixed small paper size and
        ' page 1 only. Larger counts keep the report's default paper and print a page range.
        no = fetchnoofitems_creditors()

        ' Only the upper bound is tested here, so zero or negative counts also land in this first
        ' band.
        If no <= 5 Then
            ' PaperSizes lists what the default printer's driver offers, and the match is on the
            ' exact PaperName text. The named size must therefore exist on that printer.
            Dim pd As System.Drawing.Printing.PrintDocument = New System.Drawing.Printing.PrintDocument()
            Dim i As Integer
            Dim pkSize As Integer
            For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1 Step 1
                If pd.PrinterSettings.PaperSizes(i).PaperName = "5.83x3.94in" Then
                    ' Reads the raw paper code from PaperSize's private kind field. The public
                    ' Kind property reports driver-defined sizes only as Custom, so it cannot give
                    ' their own number. If no entry matches, pkSize keeps its initial 0.
                    pkSize = pd.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes(i))
                    Exit For
                End If
            Next

            ' The raw driver code goes straight into the report's PaperSize, which lets a size
            ' outside the named enumeration values be chosen.
            cryRpt.PrintOptions.PaperSize = pkSize
            ' Arguments are one copy, uncollated, from page 1 to page 1. Every sized band prints
            ' only the first page.
            cryRpt.PrintToPrinter(1, False, 1, 1)
            ' Refresh runs after the print call, so it does not affect what was just sent to the
            ' printer.
            cryRpt.Refresh()

        ElseIf no > 5 And no <= 10 Then
            Dim pd As System.Drawing.Printing.PrintDocument = New System.Drawing.Printing.PrintDocument()
            Dim i As Integer
            Dim pkSize As Integer
            For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1 Step 1
                If pd.PrinterSettings.PaperSizes(i).PaperName = "7.17x5.04in" Then
                    pkSize = pd.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes(i))
                    Exit For
                End If
            Next
            cryRpt.PrintOptions.PaperSize = pkSize
            cryRpt.PrintToPrinter(1, False, 1, 1)
            cryRpt.Refresh()

        ElseIf no > 10 And no <= 15 Then
            Dim pd As System.Drawing.Printing.PrintDocument = New System.Drawing.Printing.PrintDocument()
            Dim i As Integer
            Dim pkSize As Integer
            For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1 Step 1
                If pd.PrinterSettings.PaperSizes(i).PaperName = "7.87x5.83in" Then
                    pkSize = pd.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes(i))
                    Exit For
                End If
            Next
            cryRpt.PrintOptions.PaperSize = pkSize
            cryRpt.PrintToPrinter(1, False, 1, 1)
            cryRpt.Refresh()
        ElseIf no > 15 And no <= 20 Then
            Dim pd As System.Drawing.Printing.PrintDocument = New System.Drawing.Printing.PrintDocument()
            Dim i As Integer
            Dim pkSize As Integer
            For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1 Step 1
                If pd.PrinterSettings.PaperSizes(i).PaperName = "5.04x7.17in" Then
                    pkSize = pd.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes(i))
                    Exit For
                End If
            Next
            cryRpt.PrintOptions.PaperSize = pkSize
            cryRpt.PrintToPrinter(1, False, 1, 1)
            cryRpt.Refresh()
        ElseIf no > 20 And no <= 25 Then
            Dim pd As System.Drawing.Printing.PrintDocument = New System.Drawing.Printing.PrintDocument()
            Dim i As Integer
            Dim pkSize As Integer
            For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1 Step 1
                If pd.PrinterSettings.PaperSizes(i).PaperName = "5.05x8.50in" Then
                    pkSize = pd.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes(i))
                    Exit For
                End If
            Next
            cryRpt.PrintOptions.PaperSize = pkSize
            cryRpt.PrintToPrinter(1, False, 1, 1)
            cryRpt.Refresh()
        ElseIf no > 25 And no <= 30 Then
            Dim pd As System.Drawing.Printing.PrintDocument = New System.Drawing.Printing.PrintDocument()
            Dim i As Integer
            Dim pkSize As Integer
            For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1 Step 1
                If pd.PrinterSettings.PaperSizes(i).PaperName = "4.72x9.25in" Then
                    pkSize = pd.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes(i))
                    Exit For
                End If
            Next
            cryRpt.PrintOptions.PaperSize = pkSize
            cryRpt.PrintToPrinter(1, False, 1, 1)
            cryRpt.Refresh()
        ElseIf no > 30 And no <= 35 Then
            Dim pd As System.Drawing.Printing.PrintDocument = New System.Drawing.Printing.PrintDocument()
            Dim i As Integer
            Dim pkSize As Integer
            For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1 Step 1
                If pd.PrinterSettings.PaperSizes(i).PaperName = "6.93x9.84in" Then
                    pkSize = pd.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes(i))
                    Exit For
                End If
            Next
            cryRpt.PrintOptions.PaperSize = pkSize
            cryRpt.PrintToPrinter(1, False, 1, 1)
            cryRpt.Refresh()
        ElseIf no > 35 And no <= 40 Then
            Dim pd As System.Drawing.Printing.PrintDocument = New System.Drawing.Printing.PrintDocument()
            Dim i As Integer
            Dim pkSize As Integer
            For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1 Step 1
                If pd.PrinterSettings.PaperSizes(i).PaperName = "5.00x11.5in" Then
                    pkSize = pd.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes(i))
                    Exit For
                End If
            Next
            cryRpt.PrintOptions.PaperSize = pkSize
            cryRpt.PrintToPrinter(1, False, 1, 1)
            cryRpt.Refresh()
        ElseIf no > 40 And no <= 46 Then
            Dim pd As System.Drawing.Printing.PrintDocument = New System.Drawing.Printing.PrintDocument()
            Dim i As Integer
            Dim pkSize As Integer
            For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1 Step 1
                If pd.PrinterSettings.PaperSizes(i).PaperName = "8.50x12.00in" Then
                    pkSize = pd.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes(i))
                    Exit For
                End If
            Next
            cryRpt.PrintOptions.PaperSize = pkSize
            cryRpt.PrintToPrinter(1, False, 1, 1)
            cryRpt.Refresh()
        ElseIf no > 46 Then
            ' No paper size is set here. The end page passed is the count of cryRpt.Rows instead
            ' of 1, so more than the first page can print.
            cryRpt.PrintToPrinter(1, False, 1, cryRpt.Rows.Count)
            cryRpt.Refresh()
        End If
        ' Close and Dispose run after whichever branch was taken, including when no band matched.
        cryRpt.Close()
        cryRpt.Dispose()

    End Sub

#Region "Print_creditors"

    Private Sub btnprintcreditors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprintcreditors.Click
        ' In VB, = treats a Nothing cell value as equal to "", so an unfilled first cell also
        ' counts as no record. Rows(0) must exist for this test to run.
        If dgvcreditor.Rows(0).Cells(0).Value = "" Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
        Else
            ' cb1 checked sends the print to the duplicate routine, and unchecked sends it to the
            ' original.
            If cb1.Checked = True Then
                Dup_sundry_debtorsPrint_creditors()
            Else
                org_sundrydebtorsPrint_creditors()
            End If
        End If
    End Sub
#End Region

#Region "PRINT DEBITORS"
    Private Sub btnprintdebitors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprintdebitors.Click
        ' The same empty-grid test as the creditors button, applied to dgvdebitor's first cell.
        If dgvdebitor.Rows(0).Cells(0).Value = "" Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
        Else
            ' cb1 again decides the path, here between Dup_sundryPrint_creditors and
            ' org_sundryPrint_creditors.
            If cb1.Checked = True Then
                Dup_sundryPrint_creditors()
            Else
                org_sundryPrint_creditors()
            End If

        End If
    End Sub
#End Region

#Region "ENTER KEY"
    Private Sub txtCreditLimit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCreditLimit.KeyDown
        ' Enter moves on to bnEnter and Escape returns to txtname. A key event carries one
        ' KeyCode, so at most one of the two tests fires.
        If e.KeyCode = Keys.Enter Then
            bnEnter.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtname.Focus()
        End If

    End Sub
#End Region

    Private Sub txtBalance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBalance.TextChanged

    End Sub
End Class
