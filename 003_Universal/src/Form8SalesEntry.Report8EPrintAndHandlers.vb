' Handles keyboard navigation, change and discount arithmetic, and the printing of a sales bill on
' this sales-entry form. On print, the grid lines are written with the company and customer header
' into All_Bill_Master, a working table that is emptied first so it holds only the current bill. A
' settings row then chooses the path. With a width of 6 and the "Direct" mode, report8eprint reads
' the rows back, picks a custom paper height from the number of items and prints one page. The
' discount handlers read the same settings row to decide which discount box is active and how the
' amount is derived.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing

Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter moves forward to the batch-code combo and Escape moves back to the item combo, so the
    ''' entry fields can be walked by keyboard alone.
    ''' </summary>
    Private Sub cbosubcat_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cbosubcat.KeyDown
        If e.KeyCode = Keys.Enter Then
            cbobcode.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            cboitem.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the credit limit for the party named in txtTo, passing the trimmed-free text as
    ''' typed.
    ''' </summary>
    Function creditlimit() As Double
        Return SalesFunctions.creditlimit(txtTo.Text)
    End Function

    ''' <summary>
    ''' Typing the cash received fills the paid amount and the change. Example: grand total 450,
    ''' paid 0, cash 500 gives paid 450 and change 50.
    ''' </summary>
    Private Sub txtCashreceived_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCashreceived.TextChanged
        If IsNumeric(txtCashreceived.Text.Trim) Then
            ' The paid amount is filled from the grand total only when it is still zero and the
            ' cash covers the bill, so a part payment already typed is kept.
            If Val(txtPAmt.Text) = 0 And Val(txtCashreceived.Text) >= Val(txtGrandTotal.Text) Then
                txtPAmt.Text = Val(txtGrandTotal.Text)
            End If
            txtChange.Text = Val(txtCashreceived.Text) - Val(txtPAmt.Text)
        Else
            ' Non-numeric input is replaced by 0. Setting Text raises this handler again, and on
            ' that pass the numeric branch sets the change to 0 minus the paid amount.
            txtCashreceived.Text = 0
        End If
    End Sub

    Private Sub txtCashreceived_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCashreceived.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtChange.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtPAmt.Focus()
        End If
    End Sub

    Private Sub txtChange_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtChange.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSave.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtCashreceived.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same change formula as txtCashreceived_TextChanged, for callers that need the
    ''' change refreshed without editing the cash box.
    ''' </summary>
    Sub calculatechange()
        txtChange.Text = Val(txtCashreceived.Text) - Val(txtPAmt.Text)
    End Sub

    ''' <summary>
    ''' Returns the macid, uid and company columns of dbpath rows for the given company whose status
    ''' is 0. The company is passed as a parameter rather than joined into the SQL.
    ''' </summary>
    Function fetch_mac_uid(ByVal company As String) As DataTable
        Dim dt As New DataTable
        Dim obj As New selectcom_name
        Dim con As New SqlConnection(obj.cnstr)
        Dim cmd As New SqlDataAdapter("SELECT   macid, uid, company FROM    dbpath  WHERE  (company = @company) and status=0", con)
        cmd.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company

        If con.State = ConnectionState.Closed Then
            con.Open()
        End If

        cmd.Fill(dt)
        Return dt
    End Function


    ''' <summary>
    ''' Writes one All_Bill_Master row per grid line, then either prints directly or opens the
    ''' print8e form, depending on the width and mode settings.
    ''' </summary>
    Private Sub btn8ePrint_Click(sender As System.Object, e As System.EventArgs) Handles btn8ePrint.Click
        Dim cmd As SqlCommand
        Dim dtcom As New DataTable
        Dim dt As New DataTable

        dtcom = co.fetchcompanydetails
        dt = op.selecttype(com.fetch_company)

        ' The loop below stops at Count - 2, so the grid's last row is never written. When that
        ' row is the only one, there is nothing to print and the handler returns early.
        If dgviewitem.Rows.Count - 1 = 0 Then
            MsgBox("Try again")
            txtInvoiceNo.Focus()
            Exit Sub
        End If
        ' Emptying the table first means the report query that follows finds only this bill's
        ' lines.
        cmd = New SqlCommand("truncate table All_Bill_Master", con.dupcon)
        cmd.ExecuteNonQuery()

        For i As Integer = 0 To dgviewitem.Rows.Count - 2
            Dim cmd1 As New SqlCommand("INSERT INTO All_Bill_Master(company1,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price,total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,address,dis,mrp,nos,pcs,batchcode,subcategory,caption,roundoff,DecNo) VALUES (@company1,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price,@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@address,@dis,@mrp,@nos,@pcs,@batchcode,@subcategory,@caption,@roundoff,@DecNo)", con.dupcon)
            ' Any letter "A" is removed from the invoice number before storing it, so "A105" is
            ' stored as "105".
            cmd1.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Replace("A", "")
            ' Row 0 of the company details supplies the header. Columns 0 to 7 map to name,
            ' address, phone, mobile, email, tin, cst and caption, and are repeated on every line
            ' row.
            cmd1.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dtcom.Rows(0)(0)
            cmd1.Parameters.Add("@caption", SqlDbType.VarChar, 500).Value = dtcom.Rows(0)(7)
            cmd1.Parameters.Add("@address1", SqlDbType.VarChar, 2000).Value = dtcom.Rows(0)(1)
            cmd1.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dtcom.Rows(0)(2)
            cmd1.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dtcom.Rows(0)(3)
            cmd1.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dtcom.Rows(0)(4)
            cmd1.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = dtcom.Rows(0)(5)
            cmd1.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dtcom.Rows(0)(6)
            ' Cells 1 to 10 are read by position: serial, company, item, quantity, unit price,
            ' tax, total, tax amount and line total. Reordering the grid columns would shift these
            ' values.
            cmd1.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = Me.dgviewitem.Rows(i).Cells(1).Value
            cmd1.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim
            cmd1.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txtTin.Text.Trim
            cmd1.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = txtCST.Text.Trim
            cmd1.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtpdate.Value.ToShortDateString
            cmd1.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells(2).Value
            cmd1.Parameters.Add("@item_name", SqlDbType.VarChar, 1300).Value = dgviewitem.Rows(i).Cells(3).Value
            ' The subcategory field combines item name and subcategory, for example "Pen" and
            ' "Blue" give "Pen(Blue)".
            cmd1.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"
            cmd1.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(7).Value
            cmd1.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells(4).Value

            ' When the colQty cell holds DBNull, nos falls back to the quantity in cell 4.
            If IsDBNull(Me.dgviewitem.Rows(i).Cells("colQty").Value) = True Then
                cmd1.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
            Else
                cmd1.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
            End If
            cmd1.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = dgviewitem.Rows(i).Cells("colPcs").Value
            cmd1.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(8).Value
            cmd1.Parameters.Add("@total1", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(10).Value
            ' The bill-level totals below are copied unchanged into every line row.
            cmd1.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txtTotaltax.Text.Trim
            cmd1.Parameters.Add("@cess_amount", SqlDbType.Money, 100).Value = txtCess.Text.Trim
            cmd1.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = txtSubTotal.Text.Trim
            cmd1.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = txtGrandTotal.Text.Trim
            cmd1.Parameters.Add("@discount", SqlDbType.Money, 100).Value = txtdis.Text.Trim
            cmd1.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(6).Value
            cmd1.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
            cmd1.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dgviewitem.Rows(i).Cells(9).Value
            ' Taxable is subtotal minus total tax, for example 1180 - 180 gives 1000.
            cmd1.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) - Val(txtTotaltax.Text.Trim)
            cmd1.Parameters.Add("@address", SqlDbType.VarChar, 2000).Value = txtaddress.Text.Trim

            cmd1.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells("colbcode").Value
            cmd1.Parameters.Add("@dis", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("coldis").Value)
            cmd1.Parameters.Add("@mrp", SqlDbType.Money, 8).Value = Val(dgviewitem.Rows(i).Cells("colmrp").Value)
            cmd1.Parameters.Add("@roundoff", SqlDbType.Money, 20).Value = Val(txtroundoff.Text)
            cmd1.Parameters.Add("@DecNo", SqlDbType.Money, 20).Value = DecNo
            ' The shared connection is opened here if needed and closed after each insert, so
            ' every iteration reopens it.
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            cmd1.ExecuteNonQuery()
            con.dupcon.Close()
        Next


        dtcom = co.fetchcompanydetails
        dt = op.selecttype(com.fetch_company)
        ' Only widths 6 and 8 lead anywhere. In either case a "Direct" mode in column 0 of the
        ' settings row prints at once, and any other mode opens print8e. Any other width leaves
        ' the saved rows without printing.
        Dim width As Double = fetchwidth8e()
        If width = 6 Then
            If dt.Rows(0)(0) = "Direct" Then
                report8eprint()
            Else
                print8e.Show()
            End If
        ElseIf width = 8 Then
            If dt.Rows(0)(0) = "Direct" Then
                report8eprint_withsize8()
            Else
                print8e.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prints the most recent bill in All_Bill_Master through the Form8ePrint Crystal report. It
    ''' uses the stored margins and a custom paper size chosen by item count.
    ''' </summary>
    Sub report8eprint()
        ' This local connection hides the form-level con within this method, so con.dupcon here
        ' refers to the new object's connection.
        Dim con As New connection
        Dim adp As New SqlDataAdapter
        Dim dtset As New DataTable
        dtset = op.selecttype(com.fetch_company)
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument

        Dim leftmargin As Double
        Dim bottommargin As Double
        Dim rightmargin As Double
        Dim noofitems As Integer
        Dim query As String
        Dim Selectedsize As String


        ' Because the print handler empties the table before inserting, the rows with the highest
        ' Bill_No are the bill just saved.
        query = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
        adp = New SqlDataAdapter(query, con.dupcon)
        ' dt is not declared in this method, so the form-level dt is replaced with the report
        ' data.
        dt = New DataTable
        adp.Fill(dt)

        rpt = New Form8ePrint
        rpt.Database.Tables(0).SetDataSource(dt)

        Dim topmargin As Double = fetchtopmargin8e()
        leftmargin = fetchleftmargin8e()
        bottommargin = fetchbottommargin8e()
        rightmargin = fetchrightmargin8e()
        noofitems = fetchnoofitems()

        ' The paper height grows with the item count: up to 5 items use 6x6.5in, 6 to 10 use
        ' 6x7.5in, 11 to 15 use 6x8.5in, 16 to 20 use 6x9.5in, and 21 to 25 use 6x11in. Above 25,
        ' only a warning is shown.
        Dim papercnt As Integer
        If noofitems <= 5 Then

            Dim papr As New PrintDocument
            For i As Integer = 0 To papr.PrinterSettings.PaperSizes.Count - 1
                If papr.PrinterSettings.PaperSizes.Item(i).PaperName = "6x6.5in" Then
                    ' Custom paper sizes have no PaperKind member of their own, so the private
                    ' "kind" field of the matching PaperSize is read by reflection to get the
                    ' driver's numeric id. If no installed size has that name, papercnt keeps its
                    ' default of 0.
                    papercnt = papr.PrinterSettings.PaperSizes.Item(i).GetType.GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(papr.PrinterSettings.PaperSizes.Item(i))
                    Exit For
                End If

            Next
            rpt.PrintOptions.PaperSize = papercnt
            Dim pagemargin As CrystalDecisions.Shared.PageMargins
            ' The margins are read from the report, changed and then written back with
            ' ApplyPageMargins, because setting the copy alone is not what the report prints with.
            pagemargin = rpt.PrintOptions.PageMargins
            pagemargin.topMargin = topmargin
            pagemargin.leftMargin = leftmargin
            pagemargin.bottomMargin = bottommargin
            pagemargin.rightMargin = rightmargin
            rpt.PrintOptions.ApplyPageMargins(pagemargin)
            ' Prints one copy, uncollated, from page 1 to page 1, so a bill that spills past one
            ' page prints only its first page.
            rpt.PrintToPrinter(1, False, 1, 1)
            rpt.Refresh()
        ElseIf noofitems > 5 And noofitems <= 10 Then

            Dim papr As New PrintDocument
            For i As Integer = 0 To papr.PrinterSettings.PaperSizes.Count - 1
                If papr.PrinterSettings.PaperSizes.Item(i).PaperName = "6x7.5in" Then
                    papercnt = papr.PrinterSettings.PaperSizes.Item(i).GetType.GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(papr.PrinterSettings.PaperSizes.Item(i))
                    Exit For
                End If


            Next
            rpt.PrintOptions.PaperSize = papercnt
            Dim pagemargin As CrystalDecisions.Shared.PageMargins
            pagemargin = rpt.PrintOptions.PageMargins
            pagemargin.topMargin = topmargin
            pagemargin.leftMargin = leftmargin
            pagemargin.bottomMargin = bottommargin
            pagemargin.rightMargin = rightmargin
            rpt.PrintOptions.ApplyPageMargins(pagemargin)
            rpt.PrintToPrinter(1, False, 1, 1)
            rpt.Refresh()
        ElseIf noofitems > 10 And noofitems <= 15 Then

            Dim papr As New PrintDocument
            For i As Integer = 0 To papr.PrinterSettings.PaperSizes.Count - 1
                If papr.PrinterSettings.PaperSizes.Item(i).PaperName = "6x8.5in" Then
                    papercnt = papr.PrinterSettings.PaperSizes.Item(i).GetType.GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(papr.PrinterSettings.PaperSizes.Item(i))
                    Exit For
                End If

            Next
            rpt.PrintOptions.PaperSize = papercnt
            Dim pagemargin As CrystalDecisions.Shared.PageMargins
            pagemargin = rpt.PrintOptions.PageMargins
            pagemargin.topMargin = topmargin
            pagemargin.leftMargin = leftmargin
            pagemargin.bottomMargin = bottommargin
            pagemargin.rightMargin = rightmargin
            rpt.PrintOptions.ApplyPageMargins(pagemargin)
            rpt.PrintToPrinter(1, False, 1, 1)
            rpt.Refresh()
        ElseIf noofitems > 15 And noofitems <= 20 Then

            Dim papr As New PrintDocument
            For i As Integer = 0 To papr.PrinterSettings.PaperSizes.Count - 1
                If papr.PrinterSettings.PaperSizes.Item(i).PaperName = "6x9.5in" Then
                    papercnt = papr.PrinterSettings.PaperSizes.Item(i).GetType.GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(papr.PrinterSettings.PaperSizes.Item(i))
                    Exit For
                End If

            Next
            rpt.PrintOptions.PaperSize = papercnt
            Dim pagemargin As CrystalDecisions.Shared.PageMargins
            pagemargin = rpt.PrintOptions.PageMargins
            pagemargin.topMargin = topmargin
            pagemargin.leftMargin = leftmargin
            pagemargin.bottomMargin = bottommargin
            pagemargin.rightMargin = rightmargin
            rpt.PrintOptions.ApplyPageMargins(pagemargin)
            rpt.PrintToPrinter(1, False, 1, 1)
            rpt.Refresh()
        ElseIf noofitems > 20 And noofitems <= 25 Then

            Dim papr As New PrintDocument
            For i As Integer = 0 To papr.PrinterSettings.PaperSizes.Count - 1
                If papr.PrinterSettings.PaperSizes.Item(i).PaperName = "6x11in" Then
                    papercnt = papr.PrinterSettings.PaperSizes.Item(i).GetType.GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(papr.PrinterSettings.PaperSizes.Item(i))
                    Exit For
                End If

            Next
            rpt.PrintOptions.PaperSize = papercnt
            Dim pagemargin As CrystalDecisions.Shared.PageMargins
            pagemargin = rpt.PrintOptions.PageMargins
            pagemargin.topMargin = topmargin
            pagemargin.leftMargin = leftmargin
            pagemargin.bottomMargin = bottommargin
            pagemargin.rightMargin = rightmargin
            rpt.PrintOptions.ApplyPageMargins(pagemargin)
            rpt.PrintToPrinter(1, False, 1, 1)
            rpt.Refresh()
        ElseIf noofitems > 25 Then
            MsgBox("Print Limit 25 Items", MsgBoxStyle.Exclamation, "Exceded")
        End If
        ' The report is closed and disposed on every path, including the over-limit one.
        rpt.Close()
        rpt.Dispose()

    End Sub


    ''' <summary>
    ''' Index 0 allows an item discount. Any other choice zeroes and locks it, so an item marked
    ''' free carries no discount.
    ''' </summary>
    Private Sub cboFreeQty_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboFreeQty.SelectedIndexChanged
        If cboFreeQty.SelectedIndex = 0 Then
            txtItemdis.Enabled = True
        Else
            txtItemdis.Text = 0
            txtItemdis.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Enter or Tab jumps to txtcode when it is shown and to cboinex otherwise, while Escape goes
    ''' back to the CST box.
    ''' </summary>
    Private Sub txtphone_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            If txtcode.Visible = True Then
                txtcode.Focus()
            Else
                cboinex.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            txtCST.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the bill discount from the percentage only while item discounts are off and the
    ''' bill can still be saved. Example: subtotal 1000, tax 180, freight 20, excise 0 and 5% give
    ''' 60.00.
    ''' </summary>
    Private Sub txtDisPer_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtDisPer.TextChanged
        If (txtItemdis.Enabled = False Or txtItemdis.ReadOnly = True) And btnSave.Enabled = True Then
            ' With chkdis unchecked, txtdis must be editable before it is overwritten. With it
            ' checked, txtdis must be read-only, so each state updates only in its own mode.
            If chkdis.Checked = False Then
                If txtdis.ReadOnly = False And btnSave.Enabled = True Then
                    ' The format keeps 2 decimals when DecNo is 2 and 4 otherwise.
                    ' total_changeRoundoff then refreshes the totals from the new discount.
                    txtdis.Text = Format(((Val(txtSubTotal.Text) + Val(txtTotaltax.Text) + Val(txtfright.Text) + Val(txtTotExDuty.Text)) * Val(txtDisPer.Text)) / 100, IIf(DecNo = 2, "0.00", "0.0000"))
                    total_changeRoundoff()
                End If

            Else
                If txtdis.ReadOnly = True And btnSave.Enabled = True Then
                    txtdis.Text = Format(((Val(txtSubTotal.Text) + Val(txtTotaltax.Text) + Val(txtfright.Text) + Val(txtTotExDuty.Text)) * Val(txtDisPer.Text)) / 100, IIf(DecNo = 2, "0.00", "0.0000"))
                    total_changeRoundoff()
                End If

            End If
            If txtDisPer.Enabled = True Then
                If dtPer.Rows.Count > 0 Then
                    ' When after_tax_sales is YES, the discount is recomputed without the tax,
                    ' overwriting the value above. For the same figures this gives (1000 + 20) x 5
                    ' / 100 = 51.00.
                    If dtPer.Rows(0)("after_tax_sales").ToString.ToUpper = "YES" Then
                        txtdis.Text = Format(((Val(txtSubTotal.Text) + Val(txtfright.Text) + Val(txtTotExDuty.Text)) * Val(txtDisPer.Text)) / 100, IIf(DecNo = 2, "0.00", "0.0000"))
                    End If
                End If
            End If


        End If
    End Sub


    ''' <summary>
    ''' Choosing this option resets the form for a new bill, loads the next invoice number and its
    ''' display number, and sets the discount controls from the company settings.
    ''' </summary>
    Private Sub rbopt3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbopt3.CheckedChanged
        If rbopt3.Checked = True Then
            clear()
            txtQty.Enabled = True
            btnAdd.Enabled = True
            txtInvoiceNo.Text = op.fetchinvoice8
            lblno.Text = op.fetchinno8
            txtTo.Focus()

            Dim dt As New DataTable
            dt = op.selecttype(com.fetch_company)
            ' Column 4 of the settings row chooses between item-wise and bill-level discounts. In
            ' item-wise mode only the item box is active, and chkdis changes only the label.
            If dt.Rows(0)(4) = "Itemwise" Then
                txtItemdis.Enabled = True
                txtdis.Enabled = False
                txtDisPer.Enabled = False
                If chkdis.Checked = False Then
                    lblDisc.Text = "Dis%"
                Else
                    lblDisc.Text = "Dis"
                End If

            Else
                ' For a bill-level discount, chkdis chooses between entering a percentage and
                ' entering an amount.
                If chkdis.Checked = False Then
                    txtDisPer.Enabled = True
                    txtdis.Enabled = False
                    txtItemdis.Enabled = False
                    lblDisc.Text = "Dis%"
                Else
                    txtDisPer.Enabled = False
                    txtdis.Enabled = True
                    txtItemdis.Enabled = False
                    lblDisc.Text = "Dis"
                End If


                txtItemdis.Text = 0
                txtItemdis.Enabled = False
            End If


            ' For the "PETTY SALES" customer, focus skips ahead to the company combo.
            If UCase(txtTo.Text.Trim) = "PETTY SALES" Then
                cbocompany.Focus()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Reapplies the discount mode when the option loses focus. Here the percentage-or-amount
    ''' choice comes from column 16 of the settings row rather than from chkdis, so these two
    ''' handlers can leave different boxes enabled.
    ''' </summary>
    Private Sub rbopt3_LostFocus(sender As Object, e As System.EventArgs) Handles rbopt3.LostFocus
        Dim dt As New DataTable
        dt = op.selecttype(com.fetch_company)
        If dt.Rows(0)(4) = "Itemwise" Then
            txtItemdis.Enabled = True
            txtdis.Enabled = False
            txtDisPer.Enabled = False
        Else
            If dt.Rows(0)(16) = "Percentage" Then
                txtDisPer.Enabled = True
                txtdis.Enabled = False
            Else
                txtDisPer.Enabled = False
                txtdis.Enabled = True
            End If


            txtItemdis.Text = 0
            txtItemdis.Enabled = False
        End If
    End Sub
End Class
