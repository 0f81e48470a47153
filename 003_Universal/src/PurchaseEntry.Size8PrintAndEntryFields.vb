' Prints the most recent bill through a Crystal Reports document and drives a purchase entry
' form's fields: dealer lookup, order number checks, total and cess recalculation, duty tax and
' decimal format choice. The print path reads four margins from the companymaster row with status
' 0. It looks up a paper size named "large" on the default printer and sets the page count from
' the grid's row count. Most lookups share con.dupcon: each opens it only when closed and closes
' it after reading. Handlers share the form-level FormatStr, decNo and NetVal, so the decimal
' choice governs every later Format call.
Imports System.Data.SqlClient
Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints the bill with the highest Bill_No from All_Bill_Master. It binds the rows to a report
    ''' chosen by form width and the tmr flag, applies the margins and paper size, then prints pages
    ''' 1 through the computed page count.
    ''' </summary>
    Public Sub report8eprint_withsize8()
        Dim y As Integer
        Dim topmargin, leftmargin, bottommargin, rightmargin As Double
        Dim conn As New connection
        Dim sqladp As SqlDataAdapter
        Dim DT As New DataTable
        Dim n As String
        Dim q As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        sqladp = New SqlDataAdapter
        ' The subquery matches every row whose Bill_No equals the maximum, so all rows of that
        ' bill are bound to the report.
        n = "select * from " & ("All_Bill_Master") & " where Bill_No in (select max(Bill_No) from " & ("All_Bill_Master") & ")"

        sqladp = New SqlDataAdapter(n, conn.dupcon)
        DT = New DataTable
        sqladp.Fill(DT)
        Dim no As Integer
        Dim i As Integer

        Dim DTCOMPANY As New DataTable
        DTCOMPANY = op.selecttype(com.fetch_company)

        ' Form8ePrint is used only when the form width is exactly 6. Otherwise tmr compared
        ' case-insensitively to "YES" picks tmr_8eprint, and anything else picks
        ' PurchaseBillNormal.
        If Me.Width = 6 Then
            q = New Form8ePrint
        Else
            If tmr.ToUpper = "YES" Then
                q = New tmr_8eprint
            Else
                q = New PurchaseBillNormal
            End If

        End If
        ' Only the report's first table receives the bill rows.
        q.Database.Tables(0).SetDataSource(DT)
        topmargin = fetchtopmargin8e()
        leftmargin = fetchleftmargin8e()
        bottommargin = fetchbottommargin8e()
        rightmargin = fetchrightmargin8e()
        Dim j As Integer
        ' The page count is j / 24 rounded up, with 24 grid rows per page. For example, 30 rows
        ' give j = 29 and 29 / 24 = 1.208, which becomes 2 pages. 49 rows give j = 48, exactly 2,
        ' which stays 2 pages.
        j = dgv.Rows.Count - 1
        Dim x As Double = Val(j) / 24
        Dim cp As Double
        cp = x
        Dim z As String
        z = Convert.ToString(cp)
        Dim code As String = z 'CALCULATE THE CEILING VALUE OF THE FLOAT VALUE
        Dim result As Integer
        ' A whole-number string such as "2" is used directly. Anything with a fractional part
        ' falls to the else branch.
        If Integer.TryParse(code, cp) Then
            no = CInt(z)

        Else

            Dim k As Integer
            ' Convert.ToString formats with the current culture, so the decimal separator is
            ' looked up from that culture rather than assumed to be a dot.
            k = z.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            Dim n1 As String
            n1 = z.Substring(0, k)


            ' Keeping the integer part and adding 1 gives the ceiling, for example "1.208" becomes
            ' 1 + 1 = 2.
            no = CDbl(n1) + 1
        End If

        ' Scans the default printer's paper sizes for one named exactly "large" and reads its
        ' numeric kind through the private "kind" field. If none matches, y stays 0.
        Dim DD As New System.Drawing.Printing.PrintDocument
        For i = 0 To DD.PrinterSettings.PaperSizes.Count - 1
            If DD.PrinterSettings.PaperSizes.Item(i).PaperName = "large" Then
                y = CInt(DD.PrinterSettings.PaperSizes.Item(i).GetType().GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(DD.PrinterSettings.PaperSizes.Item(i)))
                Exit For
            End If
        Next

        q.PrintOptions.PaperSize = CType(y, CrystalDecisions.Shared.PaperSize)
        ' PageMargins takes left, top, right, bottom in that order. CInt rounds each stored margin
        ' to the nearest integer, with halves going to the even value (2.5 gives 2).
        q.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(leftmargin), CInt(topmargin), CInt(rightmargin), CInt(bottommargin)))
        ' Prints one copy, uncollated, from page 1 to the computed page count.
        q.PrintToPrinter(1, False, 1, no)
        q.Refresh()
        q.Close()
        q.Dispose()
    End Sub


    ''' <summary>
    ''' Returns Print_size8e from the status-0 company row. With several rows the last non-null
    ''' value wins. A null shows a message and returns 0, and no rows also returns 0.
    ''' </summary>
    Function fetchwidth8e() As Double

        Dim com As SqlCommand
        Dim dr As SqlDataReader
        com = New SqlCommand("select Print_size8e from companymaster where status=0", con.dupcon)
        Dim cno As Double
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr = com.ExecuteReader
        While (dr.Read)
            If dr.Item(0) Is System.DBNull.Value Then
                MsgBox("Please set the paper width to print", MsgBoxStyle.Information) : dr.Close() : con.dupcon.Close() : Exit Function
            Else
                cno = CDbl(dr.Item(0))

            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return cno

    End Function

    ''' <summary>
    ''' Null rows are skipped, so an earlier non-null value is kept. If no row has a value the
    ''' margin is 0.
    ''' </summary>
    Function fetchtopmargin8e() As Double

        Dim com As SqlCommand
        Dim dr As SqlDataReader
        com = New SqlCommand("select topmargin8e from companymaster where status=0", con.dupcon)
        Dim cno As Double

        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr = com.ExecuteReader
        While (dr.Read)
            If dr.Item(0) Is System.DBNull.Value Then
            Else
                cno = CDbl(dr.Item(0))

            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return cno

    End Function

    ''' <summary>
    ''' Same read as the top margin, for leftmargin8e: nulls are skipped and 0 is returned when
    ''' nothing is found.
    ''' </summary>
    Function fetchleftmargin8e() As Double

        Dim com As SqlCommand
        Dim dr As SqlDataReader
        com = New SqlCommand("select leftmargin8e from companymaster where status=0", con.dupcon)
        Dim cno As Double

        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr = com.ExecuteReader
        While (dr.Read)
            If dr.Item(0) Is System.DBNull.Value Then
            Else
                cno = CDbl(dr.Item(0))

            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return cno

    End Function


    ''' <summary>
    ''' Same read for bottommargin8e, defaulting to 0.
    ''' </summary>
    Function fetchbottommargin8e() As Double

        Dim com As SqlCommand
        Dim dr As SqlDataReader
        com = New SqlCommand("select bottommargin8e from companymaster where status=0", con.dupcon)
        Dim cno As Double

        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr = com.ExecuteReader
        While (dr.Read)
            If dr.Item(0) Is System.DBNull.Value Then
            Else
                cno = CDbl(dr.Item(0))

            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return cno

    End Function

    ''' <summary>
    ''' Same read for rightmargin8e, defaulting to 0.
    ''' </summary>
    Function fetchrightmargin8e() As Double

        Dim com As SqlCommand
        Dim dr As SqlDataReader
        com = New SqlCommand("select rightmargin8e from companymaster where status=0", con.dupcon)
        Dim cno As Double

        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr = com.ExecuteReader
        While (dr.Read)
            If dr.Item(0) Is System.DBNull.Value Then
            Else
                cno = CDbl(dr.Item(0))

            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return cno

    End Function


    ''' <summary>
    ''' Enter on the expiry date jumps straight to the Add button.
    ''' </summary>
    Private Sub dtexpiry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtexpiry.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.btnAdd.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Fills place, tin, GST, state and state code from the first matching customer record, or
    ''' blanks them all when the dealer is unknown. It then checks any typed order number. That
    ''' check can replace the dealer name with the order's distributor and lock the field.
    ''' </summary>
    Private Sub txtDistributer_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDistributer.Leave
        Dim dt As New DataTable
        dt = LoadPlace()
        If dt.Rows.Count = 0 Then
            txtPlace.Text = ""
            txttin.Text = ""
            txtgst.Text = ""
            cmbstate.Text = ""
            txtst_code.Text = ""

        Else
            ' Address and tin are assigned without a null check; only the last three columns are
            ' guarded against DBNull.
            txtPlace.Text = dt.Rows(0).Item(0)
            txttin.Text = dt.Rows(0).Item(1)
            txtgst.Text = IIf(IsDBNull(dt.Rows(0).Item(2)), "", dt.Rows(0).Item(2))
            cmbstate.Text = IIf(IsDBNull(dt.Rows(0).Item(3)), "", dt.Rows(0).Item(3))
            txtst_code.Text = IIf(IsDBNull(dt.Rows(0).Item(4)), "", dt.Rows(0).Item(4))


        End If

        If txtOrderNo.Text.Trim <> "" Then
            Dim exists As Boolean
            Try
                exists = IsPorderExist()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            End Try
            If exists = False Then
                MsgBox("Purchase Order does not exist for this customer", MsgBoxStyle.Information)
                txtOrderNo.Clear()
                txtOrderNo.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Column order matters: callers read address, tin, cu_gst, cu_state and cu_st_code by index 0
    ''' to 4. The dealer name must match custname exactly after trimming, among records with mode 1
    ''' and status 0.
    ''' </summary>
    Public Function LoadPlace() As DataTable
        Dim DT As New DataTable
        Dim SQLDB As SqlDataAdapter
        Dim Sql As String
        Sql = "SELECT address, tin,cu_gst,cu_state,cu_st_code ,cst,customerid,phone FROM  CUSTOMERRECORDS where custname=@Dealer and mode=1 and status=0"
        SQLDB = New SqlDataAdapter(Sql, con.dupcon)
        SQLDB.SelectCommand.Parameters.Add("Dealer", SqlDbType.VarChar, 300).Value = txtDistributer.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        SQLDB.Fill(DT)
        con.dupcon.Close()
        Return DT
    End Function
    ''' <summary>
    ''' Runs the dealer's distinct tin query and returns the value ExecuteNonQuery reports, not a
    ''' tin read from the rows.
    ''' </summary>
    Function LoadTin() As Integer
        Dim sqlcmd As SqlCommand
        sqlcmd = New SqlCommand("select distinct(tin) from PurchaseMaster where Dealer=@Dealer and status=0", con.dupcon)
        sqlcmd.Parameters.Add("Dealer", SqlDbType.VarChar, 300).Value = txtDistributer.Text.Trim
        Dim cnt As Integer = 0
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        cnt = sqlcmd.ExecuteNonQuery
        con.dupcon.Close()

        Return cnt

    End Function

    ''' <summary>
    ''' Enter moves to the wholesale percent; Escape has no action here.
    ''' </summary>
    Private Sub txtdutytax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtdutytax.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtwsper.Focus()
        End If
        If e.KeyCode = Keys.Escape Then

        End If
    End Sub
    ''' <summary>
    ''' Enter goes to Modify when it is enabled, otherwise to Purchase; Escape steps back to
    ''' freight.
    ''' </summary>
    Private Sub txtroundoff_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtroundoff.KeyDown
        If e.KeyCode = Keys.Enter Then
            If btnmodify.Enabled = True Then
                btnmodify.Focus()
            ElseIf btnPurchase.Enabled = True Then
                btnPurchase.Focus()
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            txtfright.Focus()
        End If

    End Sub

    Private Sub txtroundoff_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtroundoff.TextChanged
        changesforRounding()
    End Sub
    ''' <summary>
    ''' Total = net + tax + freight + round-off + cess + E-cess + H-cess − discount. For example,
    ''' 100 + 5 + 10 − 0.5 − 4 gives 110.50. Balance = old balance + total − paid − txtcamt. Any
    ''' conversion error is swallowed.
    ''' </summary>
    Sub changesforRounding()
        Try
            txtTAmt.Text = FormatStr
            txtTAmt.Text = Format(Val(txtnetvalue.Text) + Val(txttax.Text) + Val(txtfright.Text) + Val(txtroundoff.Text) + Val(txtcess.Text) + Val(txtEcess.Text) + Val(txtHcess.Text) - Val(txtdis.Text), FormatStr)
            txtBAmt.Text = Format(Val(txtoldbalance.Text) + Val(txtTAmt.Text) - Val(txtPAmt.Text) - Val(txtcamt.Text), FormatStr)
            ' A blank paid amount becomes 0 only after the balance is computed. Val("") is already
            ' 0, so the result does not change.
            If txtPAmt.Text.Trim = "" Then txtPAmt.Text = 0

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Enter goes to the wholesale percent when it is visible, otherwise to the selling price;
    ''' Escape goes back to tax value.
    ''' </summary>
    Private Sub txtdutytaxper_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtdutytaxper.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtwsper.Visible = True Then
                txtwsper.Focus()
            Else
                txtsp.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            txttaxvalue.Focus()
        End If
    End Sub
    ''' <summary>
    ''' With duty tax hidden, unit price and tax value come from stored purchase data multiplied by
    ''' the item's equating unit, and MRP is refilled. Gross is computed only after txtup is set,
    ''' for example 12.5 × 4 = 50.
    ''' </summary>
    Private Sub txtQty_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty.Leave
        If txtDutyTaxPer.Visible = False Then
            txtup.Text = CDbl(fetchdUnitPrice() * getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim))

        End If
        If txtDutyTaxPer.Visible = False Then
            txttaxvalue.Text = CDbl(fetchtaxfrompurdetails() * getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim))
        End If
        If txtDutyTaxPer.Visible = False Then
            txtmrp.Text = (fetchmrp1FromPurchaseDetails())

        End If
        ' Runs the barcode leave logic before gross and landing cost, so those use its results.
        txtbcode_Leave(sender, e)
        txtgross.Text = Val(txtup.Text) * Val(txtQty.Text)
        If chkmargin.Checked = False Then
            ' When auto-sell is on and margin mode is off, the type is forced to index 1 and the
            ' rate fields are locked; otherwise they are unlocked.
            If chkautosell.Checked = True Then

                cboType.SelectedIndex = 1
                cboType.Enabled = False
                txtwsper.Enabled = False
                txtRsper.Enabled = False
            Else
                cboType.Enabled = True
                txtwsper.Enabled = True
                txtRsper.Enabled = True

            End If
        End If
        fetchlandingcost()
    End Sub

    ''' <summary>
    ''' Quantity edits recompute duty only while the duty tax percent box is shown.
    ''' </summary>
    Private Sub txtQty_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty.TextChanged
        If txtDutyTaxPer.Visible = True Then
            txtdutytax_TextChanged(sender, e)
        End If
    End Sub
    Private Sub txtdutytax_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtdutytax.MouseClick

    End Sub
    ''' <summary>
    ''' Duty per unit = unit price × percent / 100, and Rate = unit price + duty. NetVal = Rate ×
    ''' tax value / 100. For example, price 200 at 12.5% gives duty 25 and rate 225, and with tax
    ''' value 5 NetVal is 11.25. Writing txtdutytax.Text re-enters this handler once; the second
    ''' pass writes the same text, so it settles.
    ''' </summary>
    Private Sub txtdutytax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdutytax.TextChanged
        If txtDutyTaxPer.Visible = True Then
            txtdutytax.Text = Format(Val(txtup.Text) * Val(txtDutyTaxPer.Text) / 100, FormatStr)
            txtRate.Text = Format(Val(txtup.Text) + Val(txtdutytax.Text), FormatStr)
            NetVal = Format(Val(txtRate.Text) * Val(txttaxvalue.Text) / 100, FormatStr)
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to the retail percent; Escape goes back to tax value.
    ''' </summary>
    Private Sub txtDutyTaxPer_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txtRsper.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            txttaxvalue.Focus()
        End If

    End Sub

    ''' <summary>
    ''' A click fills 12.5, and its TextChanged handler then recomputes duty and rate.
    ''' </summary>
    Private Sub txtDutyTaxPer_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDutyTaxPer.MouseClick
        txtDutyTaxPer.Text = "12.5"
    End Sub

    Private Sub txtDutyTaxPer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDutyTaxPer.TextChanged
        If txtDutyTaxPer.Visible = True Then
            txtdutytax_TextChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' decNo and FormatStr are reassigned in every branch below, so the chosen digit count decides
    ''' both. Any choice other than 1 to 5 falls back to two places. Reading column 22 needs a
    ''' company row with at least 23 columns.
    ''' </summary>
    Private Sub cmbDecimals_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDecimals.Leave

        Dim dtcompany As New DataTable
        dtcompany = op.selecttype(com.fetch_company)

        decNo = IIf(UCase(dtcompany.Rows(0).Item(22)) = "NO", 2, 4)
        FormatStr = IIf(UCase(dtcompany.Rows(0).Item(22)) = "NO", FormatStr, FormatStr)

        If cmbDecimals.Text = "1" Then
            FormatStr = "0.0"
            decNo = 1
        ElseIf cmbDecimals.Text = "2" Then
            FormatStr = "0.00"
            decNo = 2
        ElseIf cmbDecimals.Text = "3" Then
            FormatStr = "0.000"
            decNo = 3
        ElseIf cmbDecimals.Text = "4" Then
            FormatStr = "0.0000"
            decNo = 4
        ElseIf cmbDecimals.Text = "5" Then
            FormatStr = "0.00000"
            decNo = 5

        Else
            FormatStr = "0.00"
            decNo = 2

        End If

        ' Locking the combo fixes the format for the rest of the entry once chosen.
        cmbDecimals.Enabled = False

    End Sub

    ''' <summary>
    ''' On Enter with a valid order, it reuses the dealer KeyDown handler with the same key
    ''' arguments, then moves to the invoice number.
    ''' </summary>
    Private Sub txtOrderNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOrderNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtOrderNo.Text.Trim <> "" Then
                Dim exists As Boolean
                Try
                    exists = IsPorderExist()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Exit Sub
                End Try
                If exists = False Then
                    MsgBox("Order Number does not exist", MsgBoxStyle.Information)
                    txtOrderNo.Clear()
                    txtOrderNo.Focus()
                Else
                    txtDistributer_KeyDown(sender, e)
                    txtInvoiceNo.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub txtOrderNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOrderNo.Leave

        txtInvoiceNo.Focus()
    End Sub

    ''' <summary>
    ''' The old balance is refreshed on every keystroke, using the dealer name trimmed and
    ''' upper-cased.
    ''' </summary>
    Private Sub txtDistributer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDistributer.TextChanged
        txtoldbalance.Text = op.fetcholdbalanceduplicate(txtDistributer.Text.Trim.ToUpper)
    End Sub

    ''' <summary>
    ''' Returns True only when an active order with this upper-cased pno has a non-null distributor;
    ''' it then fills and locks the dealer field. With no such order it clears the dealer and order
    ''' fields and unlocks the dealer. A null distributor returns False and changes nothing. On
    ''' error it resets the dealer and rethrows for the caller's message box.
    ''' </summary>
    Private Function IsPorderExist() As Boolean
        Try
            Dim sqlcmd As SqlDataAdapter
            Dim DT As New DataTable
            sqlcmd = New SqlDataAdapter("select distributor from purch_order_header where status=0 and pno=@pno ", con.dupcon)
            sqlcmd.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = txtOrderNo.Text.Trim.ToUpper

            sqlcmd.Fill(DT)
            If DT.Rows.Count > 0 Then
                If IsDBNull(DT.Rows(0)(0)) = False Then
                    IsPorderExist = True
                    txtDistributer.Text = DT.Rows(0)(0)
                    txtDistributer.Enabled = False
                End If
            Else
                txtDistributer.Text = ""
                txtDistributer.Enabled = True
                txtOrderNo.Clear()
                txtOrderNo.Focus()
            End If
        Catch ex As Exception
            txtDistributer.Text = ""
            txtDistributer.Enabled = True
            Throw
        End Try
    End Function

    Private Sub txtrack_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtrack.TextChanged

    End Sub

    Private Sub txtup_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtup.LostFocus
        If Val(txtup.Text.Trim) = 0 Or txtup.Text.Trim = "" Then
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Escape goes back to the E-cess percent; Enter moves on to freight.
    ''' </summary>
    Private Sub txtHcessPer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHcessPer.KeyDown
        If e.KeyCode = Keys.Escape Then
            txtECessPer.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            txtfright.Focus()
        End If

    End Sub

    ''' <summary>
    ''' H-cess is taken on the E-cess amount, not the total. For example, E-cess 20 at 1% gives
    ''' 0.20.
    ''' </summary>
    Private Sub txtHcessPer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHcessPer.TextChanged
        txtHcess.Text = Format(Val(txtEcess.Text) * Val(txtHcessPer.Text) / 100, FormatStr)
        changes()
    End Sub

    Private Sub txtECessPer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtECessPer.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtHcessPer.Focus()
        End If

    End Sub

    ''' <summary>
    ''' E-cess = total amount × percent / 100, so 1000 at 2% gives 20. txtEcess_TextChanged is
    ''' empty, so H-cess changes only when its own percent is edited.
    ''' </summary>
    Private Sub txtECessPer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtECessPer.TextChanged
        txtEcess.Text = Format(Val(txtTAmt.Text) * Val(txtECessPer.Text) / 100, FormatStr)
        changes()
    End Sub

    ''' <summary>
    ''' A discount percent change reruns the unit price handler.
    ''' </summary>
    Private Sub txtdisper_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdisper.TextChanged
        txtup_TextChanged(sender, e)

    End Sub

    Private Sub txtEcess_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEcess.TextChanged

    End Sub
    ''' <summary>
    ''' For each purchased item row linked to the order, subtracts its quantity from sale_qty of the
    ''' matching order line, on the caller's connection and transaction. If two rows share an item,
    ''' that item is subtracted twice. The item rows themselves are read through con.dupcon, not
    ''' con1.
    ''' </summary>
    Private Sub LessSaleQtyfromOrder(ByVal OrderNo As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction)
        Dim dt As New DataTable
        dt = ModifyItemsFromSalesDetails(OrderNo)
        Dim flag As Integer
        For i = 0 To dt.Rows.Count - 1
            Dim cmd1 As New SqlCommand("update purch_order_details set sale_qty=sale_qty-@saleqty where pno=@pno and company=@compnay and Itemname=@item and subcategory=@subcategory ", con1, trans)
            cmd1.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = OrderNo
            ' Indexes 0 to 3 follow the company, Item, subcategory, Quantity column order selected
            ' in ModifyItemsFromSalesDetails.
            cmd1.Parameters.Add("@compnay", SqlDbType.VarChar, 500).Value = dt.Rows(i)(0)
            cmd1.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dt.Rows(i)(1)
            cmd1.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dt.Rows(i)(2)
            cmd1.Parameters.Add("@saleqty", SqlDbType.Float).Value = dt.Rows(i)(3)
            flag = cmd1.ExecuteNonQuery
        Next

    End Sub
    Private Function ModifyItemsFromSalesDetails(ByVal OrderNo As String) As DataTable

        Dim dt As New DataTable

        Dim cmd1 As New SqlDataAdapter("SELECT d.company, d.Item, d.subcategory, d.Quantity FROM purchaseMASTER AS h INNER JOIN purchaseDETAILS AS d ON h.purchaseNo = d.purchaseNo where d.status=0 and h.orderno=@orderno", con.dupcon)
        ' A Nothing order number is sent as an empty string. Only active detail lines of purchases
        ' with that orderno are returned.
        cmd1.SelectCommand.Parameters.Add("@orderno", SqlDbType.VarChar, 500).Value = If(OrderNo, "")
        cmd1.Fill(dt)
        Return dt
    End Function



    ''' <summary>
    ''' Leaving the customer field always moves focus to the invoice number.
    ''' </summary>
    Private Sub txtcust_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcust.Leave
        txtInvoiceNo.Focus()
    End Sub

    Private Sub txtInvoiceNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInvoiceNo.TextChanged

    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

    End Sub

    Private Sub txtPlace_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPlace.Leave

    End Sub
End Class
