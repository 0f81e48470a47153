' Handlers on the purchase entry form that move focus between fields on Enter and Escape and work
' out wholesale and retail selling prices from percentage boxes. The cost base is the landing cost
' when chkmargin is ticked, otherwise the rate or unit price per equated unit. The 8E print path
' saves the bill header and grid through fillallbillmaster. It then prints straight to the printer
' or opens the print8e form, chosen by a stored type and a stored paper width. For direct
' printing, report8eprint picks a named paper size from the item count and applies stored margins.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Math
Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form

    Private Sub txtcust_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcust.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPlace.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtDistributer.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Both branches reset the two percentage boxes to 0. A later leave handler therefore starts
    ''' from a zero markup whether the boxes are shown or hidden.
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
    ''' Markup is applied to a per-unit base when chkmargin is off. The base is txtRate, or txtup
    ''' when the rate is zero, divided by the item's equating unit. For example, rate 120 with
    ''' equating unit 12 and 20% gives 10 + 2 = "12.00" in txtsp.
    ''' </summary>
    Private Sub txtRsper_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRsper.Leave
        If chkmargin.Checked = False Then
            If Val(txtRate.Text) = 0 Then
                Dim u As Double
                u = Val(txtup.Text.Trim)
                ' Unlike txtwsper_Leave, this handler has no Try, so an exception raised while
                ' computing the price propagates from the event.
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
            ' In margin mode the percentage applies only to the gap between MRP and landing cost.
            ' For example, MRP 100, landing 80 and 50% give 80 + 20 × 50 / 100 = "90.00".
            Dim margin As Double = 0
            margin = Val(txtmrp.Text) - Val(txtlanding.Text)
            txtsp.Text = Format(Val(txtlanding.Text) + ((margin * Val(txtRsper.Text)) / 100), "0.00")
        End If
    End Sub
    Private Sub cboType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboType.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Enter goes to the wholesale percentage only while that box is both enabled and
            ' shown. Otherwise it goes to the selling price box when txtwsp is enabled, and
            ' otherwise to the rack field.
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
    ''' Same formula as txtRsper_Leave, but the result goes to the wholesale price box txtwsp. Any
    ''' exception is swallowed, so on failure txtwsp keeps its previous text.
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
    ''' Passes the form's values into landingcost and writes the result with two decimals into
    ''' txtlanding. The lbldiscount caption being "Dis%" and an unticked chkuom are passed as
    ''' boolean flags. When chkuom is ticked the equating unit is forced to 1 instead of being
    ''' looked up. Errors are swallowed and the function returns no value.
    ''' </summary>
    Public Function fetchlandingcost()
        Try
            txtlanding.Text = Format(landingcost(Val(txtup.Text.Trim), Val(txtRate.Text.Trim), Val(txtQty.Text.Trim), Val(txtdisper.Text), lbldiscount.Text = "Dis%", Val(txttaxvalue.Text.Trim), Val(txtcessnew.Text.Trim), AfterTax, chkuom.Checked = False, If(chkuom.Checked, 1, getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim))), "0.00")
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Shared by both 8E print buttons.
    ''' </summary>
    Private Sub btn8ePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8ePrint.Click, btn8EPrint1.Click
        Dim dtcomp As New DataTable
        Dim dttype As New DataTable
        dtcomp = com.fetchcompanydetails
        dttype = op.selecttype(com.fetch_company)
        ' Rows.Count - 1 leaves the last grid row out of the item count, so a grid holding only
        ' that row counts as empty. In that case the user gets a message and focus returns to the
        ' invoice number.
        If dgv.Rows.Count - 1 = 0 Then
            MsgBox("Try again")
            txtInvoiceNo.Focus()
            Exit Sub
        Else
            ' Runs before any printing. report8eprint reads the All_Bill_Master rows that carry
            ' the highest Bill_No.
            fillallbillmaster(dgv, lblPNo.Text, txtDistributer.Text, txttin.Text, dtppDate.Value, txttax.Text, txtcess.Text, txtnetvalue.Text, txtTAmt.Text, txtdis.Text, txtPlace.Text)
            dtcomp = com.fetchcompanydetails
            dttype = op.selecttype(com.fetch_company)
            Dim papwid As Double
            ' Only widths 6 and 8 lead to printing; any other stored width does nothing after the
            ' bill is filled.
            papwid = fetchwidth8e()
            If papwid = 6 Then

                ' The first cell of the type table decides the path. "Direct" prints without a
                ' preview; any other value shows the print8e form.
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
    ''' Loads the All_Bill_Master rows sharing the current maximum Bill_No into the Form8ePrint
    ''' report. It then sizes the page from the grid's item count and sends one page to the default
    ''' printer.
    ''' </summary>
    Public Sub report8eprint()
        Dim con As New connection
        Dim da As New SqlDataAdapter
        Dim dt As New DataTable
        Dim dttype As New DataTable
        Dim rptdocument As New ReportDocument
        dttype = op.selecttype(com.fetch_company)
        Dim strQuery As String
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
        ' Stored margins are converted with CInt below, so fractional values are rounded to whole
        ' units before they reach PageMargins.
        tmar = fetchtopmargin8e()
        lmar = fetchleftmargin8e()
        bmar = fetchbottommargin8e()
        rmar = fetchrightmargin8e()

        Dim ind As Integer
        ' The item count again excludes the last grid row. Each band of five items selects a
        ' taller 6-inch-wide paper. For example, 7 items select "6x7.5in" and 23 select "6x11in".
        ind = dgv.Rows.Count - 1
        If ind <= 5 Then
            Dim pd As New System.Drawing.Printing.PrintDocument
            Dim fetchid As Integer
            ' Printer paper sizes are searched by exact name. The non-public kind field of the
            ' matching PaperSize is read by reflection and used as the report's paper size id. If
            ' no size has that name, fetchid stays 0.
            For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                If pd.PrinterSettings.PaperSizes(i).PaperName = "6x6.5in" Then
                    fetchid = pd.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).GetValue(pd.PrinterSettings.PaperSizes(i))
                    Exit For
                End If
            Next
            rptdocument.PrintOptions.PaperSize = fetchid
            rptdocument.PrintOptions.ApplyPageMargins(New PageMargins(CInt(lmar), CInt(tmar), CInt(rmar), CInt(bmar)))
            ' Prints one copy, not collated, pages 1 through 1 only.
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
            rptdocument.PrintOptions.ApplyPageMargins(New PageMargins(CInt(lmar), CInt(tmar), CInt(rmar), CInt(bmar)))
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
            rptdocument.PrintOptions.ApplyPageMargins(New PageMargins(CInt(lmar), CInt(tmar), CInt(rmar), CInt(bmar)))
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
            rptdocument.PrintOptions.ApplyPageMargins(New PageMargins(CInt(lmar), CInt(tmar), CInt(rmar), CInt(bmar)))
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
            rptdocument.PrintOptions.ApplyPageMargins(New PageMargins(CInt(lmar), CInt(tmar), CInt(rmar), CInt(bmar)))
            rptdocument.PrintToPrinter(1, False, 1, 1)
            rptdocument.Refresh()
        ElseIf ind > 25 Then
            ' More than 25 items prints nothing and only shows this message. The report is still
            ' closed and disposed below.
            MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")
        End If
        ' Runs on every path, including the over-limit case, releasing the report document created
        ' above.
        rptdocument.Close()
        rptdocument.Dispose()


    End Sub


End Class
