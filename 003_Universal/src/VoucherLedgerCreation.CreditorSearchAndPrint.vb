' Searches sundry_details to fill the creditor grid and total its balances, and prints either grid
' by copying its rows into the sundryprinting table and passing that table to a report. Each
' search method appends rows to dgvcreditor without clearing it, then re-totals column 2 into
' txttotaldebtors. Each print method runs in a fixed order: it truncates sundryprinting, inserts
' one row per grid row except the trailing new-row placeholder, and then calls a report method
' that reads the table back. Creditor_print picks a paper size from the dgvdebitor row count
' before printing. Methods with dup or duplicate in the name use con.dupcon, and the others use
' con.sqlcon.
Imports System.Data.SqlClient
Partial Public Class VoucherLedgerCreation
    Inherits System.Windows.Forms.Form


    Public Sub LoadGridbyitemcreditors()
        ' Any error, such as a DBNull balance in the sum, ends the load and its message is shown.
        ' Rows already added stay and txttotaldebtors keeps its previous text.
        Try
            Dim dtbl As New DataTable
            ' A trailing "%" is added to the search text before the lookup, as in the prefix LIKE
            ' query further down. Nothing here clears dgvcreditor, so results are appended after
            ' any rows already in the grid.
            dtbl = sun.loaddgvbyitemfromsalesaccounts(txtsearch.Text + "%")
            For i = 0 To dtbl.Rows.Count - 1
                ' NewRowIndex is read before Add because, while the grid shows its new-row
                ' placeholder, the added row is inserted at that index and the placeholder moves
                ' down one.
                Dim n As Integer = dgvcreditor.NewRowIndex
                dgvcreditor.Rows.Add()
                ' Result columns 0 to 2 go into grid cells 1 to 3, so cell 0 is never filled here.
                dgvcreditor.Rows(n).Cells(1).Value = dtbl.Rows(i).Item(0)
                dgvcreditor.Rows(n).Cells(2).Value = dtbl.Rows(i).Item(1)
                dgvcreditor.Rows(n).Cells(3).Value = dtbl.Rows(i).Item(2)
            Next
            Dim sum As Double = 0.0
            ' The total covers every grid row, including rows left from earlier loads and the
            ' new-row placeholder, so a repeated search counts those balances again.
            For i = 0 To dgvcreditor.Rows.Count - 1
                sum = sum + dgvcreditor.Rows(i).Cells(2).Value


            Next
            ' The Double is converted to text implicitly; for example, balances of 1500.5 and 250
            ' show as 1750.5.
            txttotaldebtors.Text = sum
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    Public Sub LoadGridbyitemcreditorsduplicate()
        Try
            Dim dtbl As New DataTable
            ' The flow matches LoadGridbyitemcreditors, but rows come from the query below on
            ' con.dupcon, and a fourth value fills the colCreditLimit1 cell.
            dtbl = loaddgvbyitemfromsalesaccountsduplicate(txtsearch.Text + "%")
            For i = 0 To dtbl.Rows.Count - 1
                Dim n As Integer = dgvcreditor.NewRowIndex
                dgvcreditor.Rows.Add()
                dgvcreditor.Rows(n).Cells(1).Value = dtbl.Rows(i).Item(0)
                dgvcreditor.Rows(n).Cells(2).Value = dtbl.Rows(i).Item(1)
                dgvcreditor.Rows(n).Cells(3).Value = dtbl.Rows(i).Item(2)
                dgvcreditor.Rows(n).Cells("colCreditLimit1").Value = dtbl.Rows(i).Item(3)
            Next
            Dim sum As Double = 0.0
            For i = 0 To dgvcreditor.Rows.Count - 1
                ' Cell 2 holds bal from the query, so txttotaldebtors shows the sum of bal over
                ' the grid.
                sum = sum + dgvcreditor.Rows(i).Cells(2).Value


            Next
            txttotaldebtors.Text = sum
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    Public Function loaddgvbyitemfromsalesaccountsduplicate(ByVal name As String) As DataTable
        Dim dt As New DataTable
        ' Only rows with status 0 and type Income whose name starts with the search text are
        ' returned; for example, "Ra%" matches names beginning Ra but not ones that merely contain
        ' it. The column order name, bal, slno, creditlimit is what the caller's Item(0) to
        ' Item(3) rely on.
        Dim itemdet As String = "select name,bal,slno,creditlimit from sundry_details where status=0 and name like @name and type=@type order by name asc"
        Dim cmd As New SqlDataAdapter(itemdet, con.dupcon)
        cmd.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        cmd.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Income"
        ' Fill opens con.dupcon if it is closed and returns it to the state it found it in.
        cmd.Fill(dt)
        Return dt
    End Function
    Private Sub bnEnter_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bnEnter.KeyDown

        ' Only Escape is handled, by moving focus to txtBalance; other keys pass through
        ' unchanged.
        If e.KeyCode = Keys.Escape Then
            txtBalance.Focus()

        End If
    End Sub
    Public Function fetchnoofitems_debtors() As Integer
        Dim z As Integer = 0
        ' The body increments z once for each row before the new-row placeholder. With only the
        ' new-row placeholder the loop never runs and 0 is returned.
        For i = 0 To dgvcreditor.Rows.Count - 2
            z = z + 1
        Next
        Return z
    End Function
    Public Function fetchnoofitems_creditors() As Integer
        Dim z As Integer = 0
        ' This counts dgvdebitor, not dgvcreditor, and Creditor_print uses the result. For
        ' example, 13 rows including the placeholder give 12.
        For i = 0 To dgvdebitor.Rows.Count - 2
            z = z + 1
        Next
        Return z
    End Function
    Public Sub org_sundryPrint_creditors()
        ' Truncating first empties the shared sundryprinting table, so the report reads only this
        ' grid's rows. All four print methods write a table of this name, on either con.sqlcon or
        ' con.dupcon.
        Dim cmd11 As New SqlCommand("truncate table sundryprinting", con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        cmd11.ExecuteNonQuery()
        con.sqlcon.Close()
        ' Stopping at Count - 2 skips the trailing new-row placeholder. Cell 1 becomes name and
        ' cell 2 becomes amt.
        For i = 0 To dgvdebitor.Rows.Count - 2
            Dim cmd As New SqlCommand("Insert into sundryprinting(name,amt)values(@name,@amt)", con.sqlcon)
            cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = dgvdebitor.Rows(i).Cells(1).Value
            cmd.Parameters.Add("@amt", SqlDbType.Money, 100).Value = dgvdebitor.Rows(i).Cells(2).Value

            ' The connection is opened and closed around every insert, so it is closed again by
            ' the time Creditor_print runs. There is no Try here, so a failing insert ends the
            ' loop, leaves the earlier rows in the table and skips the print.
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            cmd.ExecuteNonQuery()
            con.sqlcon.Close()
        Next
        Creditor_print()

    End Sub
    Public Sub Dup_sundryPrint_creditors()
        ' The steps match org_sundryPrint_creditors, but they run on con.dupcon and end with
        ' Creditor_print_dup.
        Dim cmd11 As New SqlCommand("truncate table sundryprinting", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        cmd11.ExecuteNonQuery()
        con.dupcon.Close()
        For i = 0 To dgvdebitor.Rows.Count - 2
            Dim cmd As New SqlCommand("Insert into sundryprinting(name,amt)values(@name,@amt)", con.dupcon)
            cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = dgvdebitor.Rows(i).Cells(1).Value
            cmd.Parameters.Add("@amt", SqlDbType.Money, 100).Value = dgvdebitor.Rows(i).Cells(2).Value

            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            cmd.ExecuteNonQuery()
            con.dupcon.Close()
        Next
        Creditor_print_dup()
    End Sub

    Public Sub org_sundrydebtorsPrint_creditors()
        Dim cmd11 As New SqlCommand("truncate table sundryprinting", con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        cmd11.ExecuteNonQuery()
        con.sqlcon.Close()
        ' This pair copies dgvcreditor instead of dgvdebitor and finishes with Debtors_print or
        ' Debtors_print_dup.
        For i = 0 To dgvcreditor.Rows.Count - 2
            Dim cmd As New SqlCommand("Insert into sundryprinting(name,amt)values(@name,@amt)", con.sqlcon)
            cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = dgvcreditor.Rows(i).Cells(1).Value
            cmd.Parameters.Add("@amt", SqlDbType.Money, 100).Value = dgvcreditor.Rows(i).Cells(2).Value

            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            cmd.ExecuteNonQuery()
            con.sqlcon.Close()
        Next
        Debtors_print()
    End Sub
    Public Sub Dup_sundry_debtorsPrint_creditors()
        Dim cmd11 As New SqlCommand("truncate table sundryprinting", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        cmd11.ExecuteNonQuery()
        con.dupcon.Close()
        For i = 0 To dgvcreditor.Rows.Count - 2
            Dim cmd As New SqlCommand("Insert into sundryprinting(name,amt)values(@name,@amt)", con.dupcon)
            cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = dgvcreditor.Rows(i).Cells(1).Value
            cmd.Parameters.Add("@amt", SqlDbType.Money, 100).Value = dgvcreditor.Rows(i).Cells(2).Value

            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            cmd.ExecuteNonQuery()
            con.dupcon.Close()
        Next
        Debtors_print_dup()
    End Sub

    Public Sub Creditor_print()
        Try
            ' This local con hides the form's con for the rest of the method, so the table is read
            ' through the sqlcon of a new connection object.
            Dim con As New connection
            Dim rptdoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim cmd As New SqlDataAdapter
            Dim qry As String
            Dim k As Integer
            qry = "select * from sundryprinting"
            cmd = New SqlDataAdapter(qry, con.sqlcon)
            ' dt is not declared in this method, so the filled table is stored in a member of the
            ' class.
            dt = New DataTable
            cmd.Fill(dt)
            rptdoc = New sundaryprintoriginnew
            ' The report's table named sundryprinting1 is bound to the rows just read, so the
            ' report prints the grid copy.
            rptdoc.Database.Tables("sundryprinting1").SetDataSource(dt)
            ' Bands of five entries pick the paper, and the last band covers 41 to 46. A k of 0
            ' from an empty grid falls into the first band. Above 46 no paper size is set.
            k = fetchnoofitems_creditors()

            If k <= 5 Then
                Dim ps1 As New System.Drawing.Printing.PrintDocument
                Dim papersize1 As Integer
                ' Paper names come from a new PrintDocument's printer settings. The name must
                ' match exactly, and the first match ends the search.
                For i = 0 To ps1.PrinterSettings.PaperSizes.Count - 1
                    If ps1.PrinterSettings.PaperSizes(i).PaperName = "5.83x3.94in" Then
                        ' The raw paper number is read from the non-public kind field of PaperSize
                        ' by reflection. If that field were absent, GetValue would throw and the
                        ' Catch below would show the message.
                        papersize1 = ps1.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(ps1.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                ' If no paper name matched, papersize1 keeps its default of 0, and that value is
                ' assigned.
                rptdoc.PrintOptions.PaperSize = papersize1
                ' This prints one copy, uncollated, from page 1 to page 1, so only the first page
                ' is printed; Refresh then reloads the report.
                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()

            ElseIf k > 5 And k <= 10 Then
                ' A k of 8, for instance, lands here and looks for "7.17x5.04in". Each later band
                ' repeats the same search with its own paper name.
                Dim ps2 As New System.Drawing.Printing.PrintDocument
                Dim papersize2 As Integer
                For i = 0 To ps2.PrinterSettings.PaperSizes.Count - 1
                    If ps2.PrinterSettings.PaperSizes(i).PaperName = "7.17x5.04in" Then
                        papersize2 = ps2.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(ps2.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc.PrintOptions.PaperSize = papersize2
                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()

            ElseIf k > 10 And k <= 15 Then
                Dim ps3 As New System.Drawing.Printing.PrintDocument
                Dim papersize3 As Integer
                For i = 0 To ps3.PrinterSettings.PaperSizes.Count - 1
                    If ps3.PrinterSettings.PaperSizes(i).PaperName = "7.87x5.83in" Then
                        papersize3 = ps3.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(ps3.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc.PrintOptions.PaperSize = papersize3
                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()

            ElseIf k > 15 And k <= 20 Then
                Dim ps5 As New System.Drawing.Printing.PrintDocument
                Dim papersize5 As Integer
                For i = 0 To ps5.PrinterSettings.PaperSizes.Count - 1
                    If ps5.PrinterSettings.PaperSizes(i).PaperName = "5.04x7.17in" Then
                        papersize5 = ps5.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(ps5.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc.PrintOptions.PaperSize = papersize5
                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()

            ElseIf k > 20 And k <= 25 Then
                Dim ps8 As New System.Drawing.Printing.PrintDocument
                Dim papersize8 As Integer
                For i = 0 To ps8.PrinterSettings.PaperSizes.Count - 1
                    If ps8.PrinterSettings.PaperSizes(i).PaperName = "5.05x8.50in" Then
                        papersize8 = ps8.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(ps8.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc.PrintOptions.PaperSize = papersize8
                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()

            ElseIf k > 25 And k <= 30 Then
                Dim ps10 As New System.Drawing.Printing.PrintDocument
                Dim papersize10 As Integer
                For i = 0 To ps10.PrinterSettings.PaperSizes.Count - 1
                    If ps10.PrinterSettings.PaperSizes(i).PaperName = "4.72x9.25in" Then
                        papersize10 = ps10.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(ps10.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc.PrintOptions.PaperSize = papersize10
                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()

            ElseIf k > 30 And k <= 35 Then
                Dim ps12 As New System.Drawing.Printing.PrintDocument
                Dim papersize12 As Integer
                For i = 0 To ps12.PrinterSettings.PaperSizes.Count - 1
                    If ps12.PrinterSettings.PaperSizes(i).PaperName = "6.93x9.84in" Then
                        papersize12 = ps12.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(ps12.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc.PrintOptions.PaperSize = papersize12
                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()

            ElseIf k > 35 And k <= 40 Then
                Dim ps13 As New System.Drawing.Printing.PrintDocument
                Dim papersize13 As Integer
                For i = 0 To ps13.PrinterSettings.PaperSizes.Count - 1
                    If ps13.PrinterSettings.PaperSizes(i).PaperName = "5.00x11.5in" Then
                        papersize13 = ps13.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(ps13.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc.PrintOptions.PaperSize = papersize13
                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()

            ElseIf k > 40 And k <= 46 Then
                ' This last sized band spans six entries, from 41 to 46, where the earlier bands
                ' span five.
                Dim ps15 As New System.Drawing.Printing.PrintDocument
                Dim papersize15 As Integer
                For i = 0 To ps15.PrinterSettings.PaperSizes.Count - 1
                    If ps15.PrinterSettings.PaperSizes(i).PaperName = "8.50x12.00in" Then
                        papersize15 = ps15.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(ps15.PrinterSettings.PaperSizes(i))
                        Exit For
                    End If
                Next
                rptdoc.PrintOptions.PaperSize = papersize15
                rptdoc.PrintToPrinter(1, False, 1, 1)
                rptdoc.Refresh()

            ElseIf k > 46 Then

                ' Past 46 entries the report keeps its own paper setting, and the last page to
                ' print is taken from rptdoc.Rows.Count.
                rptdoc.PrintToPrinter(1, False, 1, rptdoc.Rows.Count)
                rptdoc.Refresh()

            End If
            ' Close and Dispose release the report after any band; an exception skips them and
            ' goes straight to the message box.
            rptdoc.Close()
            rptdoc.Dispose()

        Catch ex As Exception
            ' Errors from the query, the reflection lookup or the printer are shown as a message,
            ' and the method returns.
            MessageBox.Show(ex.Message)
        End Try


    End Sub


End Class
