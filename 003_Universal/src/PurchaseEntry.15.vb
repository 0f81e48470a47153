Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Math
Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter moves on to the place box, and Escape goes back to the distributer box.
    ''' </summary>
    Private Sub txtcust_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcust.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPlace.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtDistributer.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Index 0 hides the wholesale and retail percentage fields. Both percentages are reset to 0 on
    ''' every change, so an old value never carries over to the new type.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        If cboType.SelectedIndex = 0 Then
            lblWsper.Visible = False
            lblRsper.Visible = False
            txtwsper.Visible = False
            txtRsper.Visible = False
            txtwsper.Text = 0
            txtRsper.Text = 0
        Else
            lblWsper.Visible = True
            lblRsper.Visible = True
            txtwsper.Visible = True
            txtRsper.Visible = True
            txtwsper.Text = 0
            txtRsper.Text = 0
        End If
    End Sub
    Private Sub txtwsper_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtwsper.TextChanged

    End Sub
    ''' <summary>
    ''' Fills the retail price. Without chkmargin it is the rate per equating unit plus the
    ''' percentage, so a rate of 120, an equating unit of 12 and 20% give 12.00. The unit price is
    ''' used when the rate is zero or blank. Errors are not caught in this handler.
    ''' </summary>
    Private Sub txtRsper_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRsper.Leave
        If chkmargin.Checked = False Then
            If Val(txtRate.Text) = 0 Then
                Dim u As Double
                u = Val(txtup.Text.Trim)
                u = u / Val(getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim))
                Dim s As Double
                s = u
                Dim stax As Double
                stax = s * Val(txtRsper.Text) / 100
                txtsp.Text = Format(s + stax, "0.00")
            Else
                Dim u As Double
                u = Val(txtRate.Text.Trim)
                u = u / Val(getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim))
                Dim s As Double
                s = u
                Dim stax As Double
                stax = s * Val(txtRsper.Text) / 100
                txtsp.Text = Format(s + stax, "0.00")
            End If
        Else
            ' With chkmargin the percentage applies to the gap between MRP and landing cost. MRP
            ' 150, landing 100 and 40% give 120.00.
            Dim margin As Double = 0
            margin = Val(txtmrp.Text) - Val(txtlanding.Text)
            txtsp.Text = Format(Val(txtlanding.Text) + ((margin * Val(txtRsper.Text)) / 100), "0.00")
        End If
    End Sub
    Private Sub cboType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboType.KeyDown

        ' Enter goes to the wholesale percentage only when it is both enabled and visible, so it
        ' is skipped for type 0. Otherwise focus goes to the retail price box when the wholesale
        ' price box is enabled, and to the rack box when it is not.
        If e.KeyCode = Keys.Enter Then
            If txtwsper.Enabled = True And txtwsper.Visible = True Then
                txtwsper.Focus()
            ElseIf txtwsp.Enabled = True Then
                txtsp.Focus()
            Else
                txtrack.Focus()
            End If

        End If
        If e.KeyCode = Keys.Escape Then
            txttaxvalue.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Enter and Escape walk the pricing fields in order: MRP, wholesale percentage, retail
    ''' percentage, then txtcprice.
    ''' </summary>
    Private Sub txtwsper_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtwsper.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtRsper.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtmrp.Focus()
        End If
    End Sub
    Private Sub txtRsper_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRsper.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtcprice.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtwsper.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same calculation as the retail price, written to txtwsp. Errors are swallowed and leave the
    ''' price as it was.
    ''' </summary>
    Private Sub txtwsper_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtwsper.Leave
        Try
            If chkmargin.Checked = False Then
                If Val(txtRate.Text) = 0 Then
                    Dim u As Double
                    u = Val(txtup.Text)
                    u = u / Val(getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim))
                    Dim s As Double
                    s = u
                    Dim ws As Double
                    ws = s * Val(txtwsper.Text) / 100
                    txtwsp.Text = Format(s + ws, "0.00")
                Else
                    Dim u As Double
                    u = Val(txtRate.Text) / Val(getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim))
                    Dim s As Double
                    s = u
                    Dim ws As Double
                    ws = s * Val(txtwsper.Text) / 100
                    txtwsp.Text = Format(s + ws, "0.00")
                End If
            Else
                Dim margin As Double = 0
                margin = Val(txtmrp.Text) - Val(txtlanding.Text)
                txtwsp.Text = Format(Val(txtlanding.Text) + ((margin * Val(txtwsper.Text)) / 100), "0.00")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets txtlanding to the cost per unit after discount, tax and cess. It uses the purchase
    ''' rate, or the unit price when the rate is zero or blank. Any exception is swallowed and the
    ''' box keeps its previous value.
    ''' </summary>
    Public Function fetchlandingcost()
        Try
            Dim dva As Double
            Dim dv As Double
            Dim lcost As Double
            Dim taxablecost As Double
            Dim ctax As Double
            Dim stax As Double
            Dim cess As Double
            Dim taxablecost1 As Double
            Dim ctax1 As Double
            Dim stax1 As Double
            Dim cess1 As Double
            If Val(txtRate.Text) = 0 Then
                ' With "Dis%" the discount box is a percentage of the line value. Otherwise it is
                ' a flat amount for the whole line. Either way dv is the discount per unit: a
                ' price of 100, quantity 4 and 10% give 40 for the line and 10 per unit.
                If lbldiscount.Text = "Dis%" Then
                    dva = (Val(txtup.Text.Trim) * Val(txtQty.Text.Trim) * Val(txtdisper.Text)) / 100
                Else
                    dva = Val(txtdisper.Text)
                End If
                ' A zero or blank quantity does not throw here. Double division yields NaN or
                ' Infinity, which carries into the landing cost.
                dv = (Val(dva)) / Val(txtQty.Text.Trim)
                ' With AfterTax, tax and cess are charged on the discounted price. A price of 100,
                ' discount of 10 and tax of 5% give 4.50, against 5.00 on the full price
                ' otherwise.
                If AfterTax = True Then
                    ctax1 = ((Val(txtup.Text.Trim) - Val(dv)) * Val(txttaxvalue.Text.Trim)) / 100
                    stax1 = ((Val(txtup.Text.Trim) - Val(dv)) * Val(txtcessnew.Text.Trim)) / 100
                Else
                    ctax1 = (Val(txtup.Text.Trim) * Val(txttaxvalue.Text.Trim)) / 100
                    stax1 = (Val(txtup.Text.Trim) * Val(txtcessnew.Text.Trim)) / 100
                End If

                ' Without chkuom the whole cost is brought down to one equating unit. A price of
                ' 100, no discount, 5% tax and an equating unit of 10 give 10.50.
                If chkuom.Checked = False Then
                    lcost = Val(txtup.Text) - Val(dv) + ctax1 + stax1
                    lcost = lcost / Val(getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim))
                    Dim cost As Double
                    cost = lcost
                Else
                    lcost = Val(txtup.Text) + ctax1 + stax1
                    lcost = lcost
                    lcost = lcost - dv
                End If

                Dim frcost As Double
                frcost = lcost
                txtlanding.Text = Format(frcost, "0.00")
            Else
                If lbldiscount.Text = "Dis%" Then
                    dva = (Val(txtRate.Text.Trim) * Val(txtdisper.Text) * Val(txtQty.Text.Trim)) / 100
                Else
                    dva = Val(txtdisper.Text)
                End If
                dv = (Val(dva)) / Val(txtQty.Text.Trim)
                If AfterTax = True Then
                    ctax = ((Val(txtRate.Text.Trim) - Val(dv)) * Val(txttaxvalue.Text.Trim)) / 100
                    stax = ((Val(txtRate.Text.Trim) - Val(dv)) * Val(txtcessnew.Text.Trim)) / 100
                Else
                    ctax = (Val(txtRate.Text.Trim) * Val(txttaxvalue.Text.Trim)) / 100
                    stax = (Val(txtRate.Text.Trim) * Val(txtcessnew.Text.Trim)) / 100
                End If

                ' Only the rate is divided by the equating unit here. The per-unit discount, tax
                ' and cess from above are then applied unchanged.
                If chkuom.Checked = False Then
                    taxablecost = Val(txtRate.Text) / Val(getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim))
                Else
                    taxablecost = Val(txtRate.Text)
                End If

                taxablecost = taxablecost - dv
                Dim cost As Double
                cost = taxablecost + ctax + stax
                txtlanding.Text = Format(cost, "0.00")
            End If
        Catch ex As Exception
        End Try
    End Function
    Private Sub btn8ePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8ePrint.Click, btn8EPrint1.Click
        Dim dtcomp As New DataTable
        Dim dttype As New DataTable
        dtcomp = com.fetchcompanydetails
        dttype = op.selecttype(com.fetch_company)
        ' Count - 1 leaves out the blank entry row, so zero here means no items have been entered.
        If dgv.Rows.Count - 1 = 0 Then
            MsgBox("Try again")
            txtInvoiceNo.Focus()
            Exit Sub
        Else
            fillallbillmaster()
            dtcomp = com.fetchcompanydetails
            dttype = op.selecttype(com.fetch_company)
            Dim papwid As Double
            papwid = fetchwidth8e()
            ' Only widths 6 and 8 print, and any other value leaves the bill unprinted. The
            ' "Direct" type sends the bill straight to the printer. Any other type opens print8e
            ' instead.
            If papwid = 6 Then

                If dttype.Rows(0)(0) = "Direct" Then
                    report8eprint()
                Else
                    print8e.Show()
                End If
            ElseIf papwid = 8 Then

                If dttype.Rows(0)(0) = "Direct" Then
                    report8eprint_withsize8()
                Else
                    print8e.Show()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts the bill on the screen into All_Bill_Master, the table the bill layouts print from.
    ''' </summary>
    Sub fillallbillmaster()
        Dim dtcomp As DataTable = com.fetchcompanydetails
        Dim strquery As String
        ' All_Bill_Master holds only the bill being printed. Emptying it first keeps rows of
        ' an earlier bill out of the report query.
        strquery = "truncate table All_Bill_Master"
        Dim cmda As New SqlCommand(strquery, con.dupcon)
        cmda.ExecuteNonQuery()
        ' Stops at Count - 2 so the blank entry row is not inserted.
        For i As Integer = 0 To dgv.Rows.Count - 2
            Dim cmd As New SqlCommand("INSERT INTO All_Bill_Master(company1,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, " + _
            "Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price," + _
            "total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,address,dis,caption,subcategory) VALUES " + _
            "(@company1,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price," + _
            "@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@address,@dis,@caption,@subcategory)", con.dupcon)
            ' Every "P" is stripped from the purchase number, so "P125" is stored as "125".
            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = lblPNo.Text.Trim.Replace("P", "")
            ' Columns 0 to 7 of the company details feed company1, address1, phone1, mobile,
            ' email, tin, cst and caption, in that order. Changing that column order shifts
            ' every one of these values.
            cmd.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dtcomp.Rows(0)(0)
            cmd.Parameters.Add("@caption", SqlDbType.VarChar, 500).Value = dtcomp.Rows(0)(7)

            cmd.Parameters.Add("@address1", SqlDbType.VarChar, 2000).Value = dtcomp.Rows(0)(1)
            cmd.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dtcomp.Rows(0)(2)
            cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dtcomp.Rows(0)(3)
            cmd.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dtcomp.Rows(0)(4)
            cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = dtcomp.Rows(0)(5)
            cmd.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dtcomp.Rows(0)(6)

            cmd.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgv.Rows(i).Cells(1).Value
            cmd.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = txtDistributer.Text.Trim
            cmd.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = txttin.Text.Trim
            cmd.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = 0
            ' Only the date part is sent, so the time of day is dropped.
            cmd.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = dtppDate.Value.ToShortDateString
            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgv.Rows(i).Cells("colcompany").Value

            cmd.Parameters.Add("@item_name", SqlDbType.VarChar, 1300).Value = dgv.Rows(i).Cells("colitem").Value


            ' Item name with the subcategory in brackets: "Rice" and "Basmati" give
            ' "Rice(Basmati)".
            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgv.Rows(i).Cells("colitem").Value & "(" & dgv.Rows(i).Cells("colSubcategory").Value & ")"

            cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgv.Rows(i).Cells("coltax").Value
            cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgv.Rows(i).Cells("colQuantity").Value
            cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgv.Rows(i).Cells("coltotal").Value

            cmd.Parameters.Add("@total1", SqlDbType.Money, 100).Value = dgv.Rows(i).Cells("coltotal").Value


            ' The bill-level totals are repeated on every item row.
            cmd.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = txttax.Text.Trim
            cmd.Parameters.Add("@cess_amount", SqlDbType.Money, 100).Value = txtcess.Text.Trim
            cmd.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = txtnetvalue.Text.Trim
            cmd.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = txtTAmt.Text.Trim
            cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = txtdis.Text.Trim
            cmd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgv.Rows(i).Cells("colup").Value
            cmd.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Val(txtTAmt.Text.Trim)
            cmd.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dgv.Rows(i).Cells("coltaxamt").Value
            ' Net value less tax: a net value of 1050 and tax of 50 give 1000 taxable.
            cmd.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(txtnetvalue.Text.Trim) - Val(txttax.Text.Trim)
            cmd.Parameters.Add("@address", SqlDbType.VarChar, 2000).Value = txtPlace.Text.Trim
            cmd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = 0
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            cmd.ExecuteNonQuery()
            ' The connection is closed after each insert and reopened on the next pass.
            con.dupcon.Close()
        Next
    End Sub
    Public Sub report8eprint()
        Dim con As New connection
        Dim da As New SqlDataAdapter
        Dim dt As New DataTable
        Dim dttype As New DataTable
        Dim rptdocument As New ReportDocument
        dttype = op.selecttype(com.fetch_company)
        Dim strQuery As String
        ' The table is emptied before each print, so the highest Bill_No selects only the rows
        ' just inserted for this bill.
        strQuery = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
        da = New SqlDataAdapter(strQuery, con.dupcon)
        dt = New DataTable
        da.Fill(dt)
        rptdocument = New Form8ePrint
        rptdocument.Database.Tables(0).SetDataSource(dt)

        Dim lmar As Double
        Dim rmar As Double
        Dim tmar As Double
        Dim bmar As Double
        tmar = fetchtopmargin8e()
        lmar = fetchleftmargin8e()
        bmar = fetchbottommargin8e()
        rmar = fetchrightmargin8e()

        Dim ind As Integer
        ' The grid's last row is the blank entry row, so this is the item count. 1 to 5 items use
        ' 6x6.5in, 6 to 10 use 6x7.5in, 11 to 15 use 6x8.5in, 16 to 20 use 6x9.5in and 21 to 25
        ' use 6x11in. Zero items fall into the first branch.
        ind = dgv.Rows.Count - 1
        If ind <= 5 Then
            Dim pd As New System.Drawing.Printing.PrintDocument
            Dim fetchid As Integer
            For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                If pd.PrinterSettings.PaperSizes(i).PaperName = "6x6.5in" Then
                    ' PaperSize.Kind reports Custom for driver-defined forms, so the private
                    ' "kind" field is read by reflection to get the numeric id the report's
                    ' PaperSize needs. If the default printer has no form named exactly "6x6.5in",
                    ' fetchid stays 0.
                    fetchid = pd.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).GetValue(pd.PrinterSettings.PaperSizes(i))
                    Exit For
                End If
            Next
            rptdocument.PrintOptions.PaperSize = fetchid
            rptdocument.PrintOptions.PageMargins.topMargin.Equals(tmar)
            rptdocument.PrintOptions.PageMargins.leftMargin.Equals(lmar)
            rptdocument.PrintOptions.PageMargins.bottomMargin.Equals(bmar)
            rptdocument.PrintOptions.PageMargins.rightMargin.Equals(rmar)
            ' One copy, not collated, pages 1 to 1, so only the first page of the bill is printed.
            rptdocument.PrintToPrinter(1, False, 1, 1)
            rptdocument.Refresh()
        ElseIf ind > 5 And ind <= 10 Then
            Dim pd As New System.Drawing.Printing.PrintDocument
            Dim fetchid As Integer
            For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                If pd.PrinterSettings.PaperSizes(i).PaperName = "6x7.5in" Then
                    fetchid = pd.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).GetValue(pd.PrinterSettings.PaperSizes(i))
                    Exit For
                End If
            Next
            rptdocument.PrintOptions.PaperSize = fetchid
            rptdocument.PrintOptions.PageMargins.topMargin.Equals(tmar)
            rptdocument.PrintOptions.PageMargins.leftMargin.Equals(lmar)
            rptdocument.PrintOptions.PageMargins.bottomMargin.Equals(bmar)
            rptdocument.PrintOptions.PageMargins.rightMargin.Equals(rmar)
            rptdocument.PrintToPrinter(1, False, 1, 1)
            rptdocument.Refresh()
        ElseIf ind > 10 And ind <= 15 Then
            Dim pd As New System.Drawing.Printing.PrintDocument
            Dim fetchid As Integer
            For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                If pd.PrinterSettings.PaperSizes(i).PaperName = "6x8.5in" Then
                    fetchid = pd.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).GetValue(pd.PrinterSettings.PaperSizes(i))
                    Exit For
                End If
            Next
            rptdocument.PrintOptions.PaperSize = fetchid
            rptdocument.PrintOptions.PageMargins.topMargin.Equals(tmar)
            rptdocument.PrintOptions.PageMargins.leftMargin.Equals(lmar)
            rptdocument.PrintOptions.PageMargins.bottomMargin.Equals(bmar)
            rptdocument.PrintOptions.PageMargins.rightMargin.Equals(rmar)
            rptdocument.PrintToPrinter(1, False, 1, 1)
            rptdocument.Refresh()
        ElseIf ind > 15 And ind <= 20 Then
            Dim pd As New System.Drawing.Printing.PrintDocument
            Dim fetchid As Integer
            For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                If pd.PrinterSettings.PaperSizes(i).PaperName = "6x9.5in" Then
                    fetchid = pd.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).GetValue(pd.PrinterSettings.PaperSizes(i))
                    Exit For
                End If
            Next
            rptdocument.PrintOptions.PaperSize = fetchid
            rptdocument.PrintOptions.PageMargins.topMargin.Equals(tmar)
            rptdocument.PrintOptions.PageMargins.leftMargin.Equals(lmar)
            rptdocument.PrintOptions.PageMargins.bottomMargin.Equals(bmar)
            rptdocument.PrintOptions.PageMargins.rightMargin.Equals(rmar)
            rptdocument.PrintToPrinter(1, False, 1, 1)
            rptdocument.Refresh()
        ElseIf ind > 20 And ind <= 25 Then
            Dim pd As New System.Drawing.Printing.PrintDocument
            Dim fetchid As Integer
            For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                If pd.PrinterSettings.PaperSizes(i).PaperName = "6x11in" Then
                    fetchid = pd.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).GetValue(pd.PrinterSettings.PaperSizes(i))
                    Exit For
                End If
            Next
            rptdocument.PrintOptions.PaperSize = fetchid
            rptdocument.PrintOptions.PageMargins.topMargin.Equals(tmar)
            rptdocument.PrintOptions.PageMargins.leftMargin.Equals(lmar)
            rptdocument.PrintOptions.PageMargins.bottomMargin.Equals(bmar)
            rptdocument.PrintOptions.PageMargins.rightMargin.Equals(rmar)
            rptdocument.PrintToPrinter(1, False, 1, 1)
            rptdocument.Refresh()
        ElseIf ind > 25 Then
            MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")
        End If


    End Sub


End Class
