' Prints the most recent sales bill on 8-inch-wide paper through Crystal Reports, and drives the
' keyboard, mouse, focus and autocomplete behaviour of the sales entry inputs. The print routine
' loads the highest-numbered bill, picks a report layout from the company settings row, picks a
' paper height from the item count, applies the stored margins and sends the report to the
' printer. The input handlers move focus with Enter (forward) and Escape (back), keep the discount
' percentage and totals in step, and fill unit price and tax from item lookups. The cb1 checkbox
' switches the form between its normal and duplicate modes, swapping the autocomplete sources that
' the lookups use. A SqlException in the duplicate-mode lookups disables the main menu, closes the
' form and returns the user to a cleared login screen.
Imports System.Data.SqlClient
Imports System.Reflection
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Math
Imports System.Convert

Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

#Region "PrintreportH8Paper"
    ''' <summary>
    ''' Picks a layout, paper size and page range from the company settings and the bill's item
    ''' count, then prints one copy and releases the report.
    ''' </summary>
    Public Sub reportHprint_withsize8()
        Dim obj As New connection
        Dim rptH As ReportDocument
        Dim da As New SqlDataAdapter
        Dim t3 As String
        ' Selects only the bill whose Bill_No equals the table's maximum, which is the latest bill
        ' saved. The rows go into dt, a variable not declared in this method, so they are still
        ' there after it returns.
        t3 = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
        da = New SqlDataAdapter(t3, obj.dupcon)
        dt = New DataTable
        da.Fill(dt)

        Dim dtcom As New DataTable
        dtcom = op.selecttype(com.fetch_company())

        Dim txtcount As Integer
        ' Column 9 of the company row marks textile businesses. Either textile value sets txtcount
        ' to 1, and txtcount then chooses between the textile and plain layouts below.
        If dtcom.Rows(0)(9) = "TEXTILE" Or dtcom.Rows(0)(9) = "TEXTILE_BARCODE" Then
            txtcount = 1
        Else
            txtcount = 0
        End If
   
        ' Branches are tested in order. Column 13 "NO" picks the plain or textile layout. "YES"
        ' only matters for textile, and "COM" and "COMHALF" pick the combined-code layouts. A
        ' non-textile "YES" or any other value falls through to column 23, where "YES" picks the
        ' batch layout and anything else picks the default spaced layout.
        If dtcom.Rows(0)(13) = "NO" And txtcount = 0 Then
            rptH = New formHsize8
        ElseIf dtcom.Rows(0)(13) = "NO" And txtcount = 1 Then
            rptH = New formhsize8textile
        ElseIf dtcom.Rows(0)(13) = "YES" And txtcount = 1 Then
            rptH = New FormHwithspacesize8textile
        ElseIf dtcom.Rows(0)(13) = "COM" Then
            rptH = New formHsize8withspacecombcode
        ElseIf dtcom.Rows(0)(13) = "COMHALF" Then
            rptH = New formHsize8combcode
        ElseIf dtcom.Rows(0)(23) = "YES" Then
            rptH = New formhwithspacesize8Batch
        Else
            rptH = New formhwithspacesize8
        End If
        ' The report's first table is bound to the bill rows before any print option is set.
        rptH.Database.Tables(0).SetDataSource(dt)

        Dim topmarginV As Double
        Dim leftmarginV As Double
        Dim bottommarginV As Double
        Dim rightmarginV As Double

        ' The four margins are read as Double and rounded by CInt when the PageMargins are built.
        ' For example, 12.5 becomes 12 and 13.5 becomes 14 under banker's rounding.
        topmarginV = fetchtopmargin8d()
        leftmarginV = fetchleftmargin8d()
        bottommarginV = fetchbottommargin8d()
        rightmarginV = fetchrightmargin8d()

        Dim numberofitems As Integer
        numberofitems = fetchnoofitems()

        ' For the "NO" and "COMHALF" settings the paper height grows with the item count: up to 5
        ' uses 8x6.5in, 6–10 uses 8x7.5in, 11–15 uses 8x8.5in, 16–20 uses 8x9.5in, and more than
        ' 20 uses 8x11in. A count of zero or below takes the first band.
        If dtcom.Rows(0)(13) = "NO" Or dtcom.Rows(0)(13) = "COMHALF" Then
            If numberofitems <= 5 Then
                Dim prt As New System.Drawing.Printing.PrintDocument
                Dim ps As Integer
                Dim rawKindh5 As Integer
                ' Scans the default printer's paper list for the form with this exact name. If no
                ' form has that name, rawKindh5 stays 0 and 0 is cast as the paper size.
                For ps = 0 To prt.PrinterSettings.PaperSizes.Count - 1
                    If prt.PrinterSettings.PaperSizes(ps).PaperName = "8x6.5in" Then
                        ' Reads the paper's raw kind number from PaperSize's non-public field
                        ' instead of its public Kind property, then casts that number to the
                        ' Crystal PaperSize enum.
                        rawKindh5 = CInt(prt.PrinterSettings.PaperSizes(ps).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(prt.PrinterSettings.PaperSizes(ps)))
                        Exit For
                    End If
                Next
                rptH.PrintOptions.PaperSize = CType(rawKindh5, CrystalDecisions.Shared.PaperSize)
                rptH.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmarginV), CInt(topmarginV), CInt(rightmarginV), CInt(bottommarginV)))
                ' Prints one copy, uncollated, from page 1 to page 1. Refresh runs after printing.
                rptH.PrintToPrinter(1, False, 1, 1)
                rptH.Refresh()
            ElseIf numberofitems > 5 And numberofitems <= 10 Then
                Dim prt As New System.Drawing.Printing.PrintDocument
                Dim ps As Integer
                Dim rawKindh5 As Integer
                For ps = 0 To prt.PrinterSettings.PaperSizes.Count - 1
                    If prt.PrinterSettings.PaperSizes(ps).PaperName = "8x7.5in" Then
                        rawKindh5 = CInt(prt.PrinterSettings.PaperSizes(ps).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(prt.PrinterSettings.PaperSizes(ps)))
                        Exit For
                    End If
                Next
                rptH.PrintOptions.PaperSize = CType(rawKindh5, CrystalDecisions.Shared.PaperSize)
                rptH.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmarginV), CInt(topmarginV), CInt(rightmarginV), CInt(bottommarginV)))
                rptH.PrintToPrinter(1, False, 1, 1)
                rptH.Refresh()
            ElseIf numberofitems > 10 And numberofitems <= 15 Then
                Dim prt As New System.Drawing.Printing.PrintDocument
                Dim ps As Integer
                Dim rawKindh5 As Integer
                For ps = 0 To prt.PrinterSettings.PaperSizes.Count - 1
                    If prt.PrinterSettings.PaperSizes(ps).PaperName = "8x8.5in" Then
                        rawKindh5 = CInt(prt.PrinterSettings.PaperSizes(ps).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(prt.PrinterSettings.PaperSizes(ps)))
                        Exit For
                    End If
                Next
                rptH.PrintOptions.PaperSize = CType(rawKindh5, CrystalDecisions.Shared.PaperSize)
                rptH.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmarginV), CInt(topmarginV), CInt(rightmarginV), CInt(bottommarginV)))
                rptH.PrintToPrinter(1, False, 1, 1)
                rptH.Refresh()
            ElseIf numberofitems > 15 And numberofitems <= 20 Then
                Dim prt As New System.Drawing.Printing.PrintDocument
                Dim ps As Integer
                Dim rawKindh5 As Integer
                For ps = 0 To prt.PrinterSettings.PaperSizes.Count - 1
                    If prt.PrinterSettings.PaperSizes(ps).PaperName = "8x9.5in" Then
                        rawKindh5 = CInt(prt.PrinterSettings.PaperSizes(ps).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(prt.PrinterSettings.PaperSizes(ps)))
                        Exit For
                    End If
                Next
                rptH.PrintOptions.PaperSize = CType(rawKindh5, CrystalDecisions.Shared.PaperSize)
                rptH.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmarginV), CInt(topmarginV), CInt(rightmarginV), CInt(bottommarginV)))
                rptH.PrintToPrinter(1, False, 1, 1)
                rptH.Refresh()
            ElseIf numberofitems > 20 And numberofitems <= 25 Then
                Dim prt As New System.Drawing.Printing.PrintDocument
                Dim ps As Integer
                Dim rawKindh5 As Integer
                For ps = 0 To prt.PrinterSettings.PaperSizes.Count - 1
                    If prt.PrinterSettings.PaperSizes(ps).PaperName = "8x11in" Then
                        rawKindh5 = CInt(prt.PrinterSettings.PaperSizes(ps).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(prt.PrinterSettings.PaperSizes(ps)))
                        Exit For
                    End If
                Next
                rptH.PrintOptions.PaperSize = CType(rawKindh5, CrystalDecisions.Shared.PaperSize)
                rptH.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmarginV), CInt(topmarginV), CInt(rightmarginV), CInt(bottommarginV)))
                rptH.PrintToPrinter(1, False, 1, 1)
                rptH.Refresh()
            ElseIf numberofitems > 25 Then
                Dim prt As New System.Drawing.Printing.PrintDocument
                Dim ps As Integer
                Dim rawKindh5 As Integer
                For ps = 0 To prt.PrinterSettings.PaperSizes.Count - 1
                    If prt.PrinterSettings.PaperSizes(ps).PaperName = "8x11in" Then
                        rawKindh5 = CInt(prt.PrinterSettings.PaperSizes(ps).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(prt.PrinterSettings.PaperSizes(ps)))
                        Exit For
                    End If
                Next
                rptH.PrintOptions.PaperSize = CType(rawKindh5, CrystalDecisions.Shared.PaperSize)
                rptH.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmarginV), CInt(topmarginV), CInt(rightmarginV), CInt(bottommarginV)))
                Dim [rem] As Double
                Dim ans, rem1 As Double
                Dim num As Integer
                ' Example: 30 items gives 30 / 24 = 1.25, and 48 items gives exactly 2.
                [rem] = Val(numberofitems) / 24

                rem1 = [rem]
                Dim str As String
                str = Convert.ToString(rem1)

                ' A whole quotient such as "2" parses as an integer and is used as is. Otherwise
                ' the digits before the decimal point are taken and 1 is added.
                If Int32.TryParse(str, rem1) Then
                    num = CInt(str)

                Else
                    Dim ineterPosition As Integer = str.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    Dim numeric As String = str.Substring(0, ineterPosition)
                    ' For 1.25 the text before the culture's decimal separator is "1", so num
                    ' becomes 2. A whole result such as 2 takes the branch above instead and stays
                    ' 2.
                    num = CDbl(numeric) + 1

                End If
                ' Prints pages 1 through num, so 30 items prints pages 1 to 2.
                rptH.PrintToPrinter(1, False, 1, num)
                rptH.Refresh()
            End If
        Else
            ' For these layouts, up to 25 items go on a single 8x11 sheet. More than 25 items are
            ' refused with a message and nothing is printed.
            If numberofitems <= 25 Then
                Dim prt As New System.Drawing.Printing.PrintDocument
                Dim ps As Integer
                Dim rawKindh5 As Integer
                For ps = 0 To prt.PrinterSettings.PaperSizes.Count - 1
                    If prt.PrinterSettings.PaperSizes(ps).PaperName = "8x11in" Then
                        rawKindh5 = CInt(prt.PrinterSettings.PaperSizes(ps).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(prt.PrinterSettings.PaperSizes(ps)))
                        Exit For
                    End If
                Next
                rptH.PrintOptions.PaperSize = CType(rawKindh5, CrystalDecisions.Shared.PaperSize)
                rptH.PrintOptions.ApplyPageMargins(New PageMargins(CInt(leftmarginV), CInt(topmarginV), CInt(rightmarginV), CInt(bottommarginV)))
                rptH.PrintToPrinter(1, False, 1, 1)
                rptH.Refresh()
            ElseIf numberofitems > 25 Then
                MsgBox("Print Limit 26 Items", MsgBoxStyle.Exclamation, "Exceded")
            End If
        End If
        ' rptH is assigned in every layout branch, so it can be closed and disposed here on every
        ' path, including the refused over-limit case.
        rptH.Close()
        rptH.Dispose()
    End Sub

#End Region

    ''' <summary>
    ''' Recomputes the discount percentage from the typed discount amount. Nothing here reads tax
    ''' further on.
    ''' </summary>
    Private Sub txtdis_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdis.TextChanged
        Dim tax As Double = 0

        If dgviewitem.Rows.Count > 0 Then
            tax = dgviewitem.Rows(0).Cells("coltaxp").Value
        Else
            tax = 0
        End If
        ' Runs only while the percentage box is disabled and Save is enabled, that is, when the
        ' amount field drives the percentage.
        If txtDisPer.Enabled = False And btnSave.Enabled = True Then
            ' Percent = discount / (subtotal + tax + freight + excise) × 100. For example, 50 /
            ' (900 + 80 + 20 + 0) × 100 = 5.00. DecNo = 2 gives two decimals, anything else gives
            ' four. If all four fields sum to zero, the percentage is shown as zero.
            Dim disBase As Double = Val(txtSubTotal.Text) + Val(txtTotaltax.Text) + Val(txtfright.Text) + Val(txtTotExDuty.Text)
            txtDisPer.Text = Format(IIf(disBase = 0, 0, Val(txtdis.Text) / disBase * 100), IIf(DecNo = 2, "0.00", "0.0000"))
            ' Totals and round-off are recalculated only after the percentage has been updated.
            total_changeRoundoff()
        End If
    End Sub

    ''' <summary>
    ''' For a "Petty Sales" customer (compared trimmed and case-insensitive), the paid amount is
    ''' forced to the grand total and locked. When txtcode is visible, focus also jumps straight to
    ''' cash received.
    ''' </summary>
    Private Sub txtPAmt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPAmt.GotFocus
        If txtcode.Visible = True Then
            If txtTo.Text.Trim.ToUpper = UCase("Petty Sales") Then
                txtCashreceived.Focus()
            Else
                txtPAmt.Focus()
            End If
        End If
        If txtTo.Text.Trim.ToUpper = UCase("Petty Sales") Then
            txtPAmt.Text = txtGrandTotal.Text
            txtPAmt.ReadOnly = True
        Else
            txtPAmt.Enabled = True
            txtPAmt.ReadOnly = False
        End If
        ' When rb2 or rb3 is checked, the box is locked regardless of the customer, overriding the
        ' unlock above.
        If rb2.Checked = True Or rb3.Checked = True Then
            txtPAmt.ReadOnly = True
        End If
    End Sub

    Private Sub txtPAmt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPAmt.TextChanged
        'change amount

        total_changeRoundoff()
        ' Totals are rounded first so that the change is worked out from the final payable amount.
        calculatechange()

    End Sub

    ''' <summary>
    ''' Enter moves forward to freight. Escape moves back to the date picker.
    ''' </summary>
    Private Sub txtdis_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtdis.KeyDown

        If e.KeyCode = Keys.Enter Then
            txtfright.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            dtpcdate.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Enter moves to cash received. Escape returns to the discount amount.
    ''' </summary>
    Private Sub txtPAmt_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPAmt.KeyDown

        If e.KeyCode = Keys.Enter Then
            txtCashreceived.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtdis.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus to the Add button.
    ''' </summary>
    Private Sub cbotin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Enter Then
            btnAdd.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Replaces txtTo's suggestion list with a new, empty collection, so the box offers no
    ''' suggestions until another list is assigned.
    ''' </summary>
    Sub autocompleteclear()
        Dim sc As System.Windows.Forms.AutoCompleteStringCollection

        sc = New AutoCompleteStringCollection
        sc.Clear()
        txtTo.AutoCompleteCustomSource = sc
    End Sub

    ''' <summary>
    ''' Empties cbocompany's suggestions in the same way as autocompleteclear does for txtTo.
    ''' </summary>
    Sub autocompleteclearcompany()
        Dim sc As System.Windows.Forms.AutoCompleteStringCollection

        sc = New AutoCompleteStringCollection
        sc.Clear()

        cbocompany.AutoCompleteCustomSource = sc
    End Sub

    ''' <summary>
    ''' Empties cboitem's suggestions in the same way.
    ''' </summary>
    Sub autocompleteclearitem()
        Dim sc As System.Windows.Forms.AutoCompleteStringCollection

        sc = New AutoCompleteStringCollection
        sc.Clear()

        cboitem.AutoCompleteCustomSource = sc
    End Sub

    ''' <summary>
    ''' Gives the route box suggest-mode autocomplete from the route list that op supplies.
    ''' </summary>
    Sub autocompleteroute()

        Dim sc As System.Windows.Forms.AutoCompleteStringCollection

        sc = op.autocomplete_route

        txtroute.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtroute.AutoCompleteCustomSource = sc
        txtroute.AutoCompleteMode = AutoCompleteMode.Suggest
    End Sub

    ''' <summary>
    ''' Loads the duplicate-mode customer names into txtTo as suggest-mode autocomplete.
    ''' </summary>
    Sub autocompletenameduplicate()
        Dim sc As System.Windows.Forms.AutoCompleteStringCollection

        sc = op.autocompletecustomernameduplicate

        txtTo.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtTo.AutoCompleteCustomSource = sc
        txtTo.AutoCompleteMode = AutoCompleteMode.Suggest
    End Sub

    ''' <summary>
    ''' With a blank route, every duplicate-mode customer name is offered. Otherwise only names for
    ''' the trimmed route text are offered.
    ''' </summary>
    Sub autocompletename_route()
        Dim sc As System.Windows.Forms.AutoCompleteStringCollection
        If txtroute.Text.Trim = "" Then
            sc = op.autocompletecustomernameduplicate
        Else
            sc = op.autocompletecustomename_route(txtroute.Text.Trim)
        End If

        txtTo.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtTo.AutoCompleteCustomSource = sc
        txtTo.AutoCompleteMode = AutoCompleteMode.Suggest
    End Sub

    ''' <summary>
    ''' Loads the normal-mode customer names into txtTo's suggestions.
    ''' </summary>
    Sub autocompletename()
        Dim sc As System.Windows.Forms.AutoCompleteStringCollection

        sc = op.autocompletename

        txtTo.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtTo.AutoCompleteCustomSource = sc
        txtTo.AutoCompleteMode = AutoCompleteMode.Suggest
    End Sub

    ''' <summary>
    ''' Enter moves focus to the Add button.
    ''' </summary>
    Private Sub txtnos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Enter Then
            btnAdd.Focus()
        End If

    End Sub

    ''' <summary>
    ''' On Enter, the item name is upper-cased and its unit price and tax are looked up from the
    ''' chosen company. Which lookup runs depends on cb1. Values are rounded to two places, so
    ''' 12.3456 shows as 12.35.
    ''' </summary>
    Private Sub cboitem_KeyDown_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboitem.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Try
                    cboitem.Text = cboitem.Text.Trim.ToUpper
                    Dim al As New ArrayList
                    al.Clear()


                    If cb1.Checked = False Then
                        ' In normal mode, element 0 of the result is the unit price and element 1
                        ' is the tax.
                        al = op.getitemdetails(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper)

                        txtUP.Text = Math.Round(al(0), 2)
                        txtTax.Text = Math.Round(al(1), 2)

                        ' This focus is followed by the cbosubcat focus after the Try block, so
                        ' cbosubcat ends up focused.
                        txtQty.Focus()

                    Else
                        Try
                            ' In duplicate mode only the price is taken, and tax is set to 0.
                            al = op.getitemdetailsduplicate(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper)
                            txtUP.Text = Math.Round(al(0), 2)
                            txtTax.Text = 0
                            cbosubcat.Focus()
                        Catch ex As SqlException
                            UniversalMaster.MenuStrip.Enabled = False
                            Me.Close()
                            login.Show()
                            login.Txt_pwd.Text = ""
                            login.Txt_user.Text = ""
                            login.Focus()
                            login.Txt_user.Focus()
                        End Try

                    End If
                Catch ex As Exception
                    ' Any other failure, such as a result with too few elements, zeroes price and
                    ' tax and shows the error text.
                    txtUP.Text = 0
                    txtTax.Text = 0
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                End Try
                ' This runs after any lookup, including a failed one. If
                ' cbobcode has no entries, no entry is selected.
                If cbobcode.Items.Count > 0 Then cbobcode.SelectedIndex = 0
                cbosubcat.Focus()
            End If
            ' Escape goes back to the company box. Any exception escaping this handler is ignored.
            If e.KeyCode = Keys.Escape Then
                cbocompany.Focus()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter goes to the battery serial box when it is visible, otherwise to the item discount.
    ''' Escape goes back to SGST.
    ''' </summary>
    Private Sub txtrack_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtrack.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtBatterySlNo.Visible = True Then
                txtBatterySlNo.Focus()
            Else
                txtItemdis.Focus()
            End If

        End If
        If e.KeyCode = Keys.Escape Then
            txtsgst.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Every toggle of cb1 clears the form and rebuilds it for the selected mode.
    ''' </summary>
    Private Sub cb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb1.CheckedChanged
        checkchange()
    End Sub

    ''' <summary>
    ''' Enables reprint and clears the form. Unchecking stops there. Checking runs the demo checks
    ''' and then loads the duplicate-mode route, company and customer suggestions.
    ''' </summary>
    Sub checkchange()
        Dim sc As System.Windows.Forms.AutoCompleteStringCollection
        sc = New AutoCompleteStringCollection
        btnReprint.Enabled = True

        clear()


        If cb1.Checked = False Then


            Exit Sub
        Else
            Dim str As String
            ' If checkdemo1_dupe returns one fixed string, a message is shown and the form closes
            ' before any duplicate-mode setup runs.
            str = checkdemo1_dupe()

            If str = "zenlavio@123" Then
                MsgBox("Please purchase the original version", MsgBoxStyle.Information)
                Me.Close()
                Exit Sub

            End If
            checkdemo_dupe()

        End If
        Try

            'here dupicate customer funtion
            autocompleteroute()
            ' txtTo's suggestions are emptied first and then replaced by the duplicate customer
            ' names two calls later.
            autocompleteclear()
            autocompletecompanyduplicate()

            autocompletenameduplicate()
            txtTo.Focus()

        Catch ex As SqlException
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Any click unlocks the price box and resets it to 0, which discards a looked-up price.
    ''' </summary>
    Private Sub txtUP_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtUP.MouseClick
        txtUP.ReadOnly = False
        txtUP.Text = 0
    End Sub

    ''' <summary>
    ''' Any click unlocks the tax box and resets it to 0.
    ''' </summary>
    Private Sub txtTax_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTax.MouseClick
        txtTax.ReadOnly = False
        txtTax.Text = 0
    End Sub
    ''' <summary>
    ''' Enter goes to CGST when that box is enabled, otherwise to SGST. Escape returns to quantity.
    ''' </summary>
    Private Sub txtUP_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUP.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtcgst.Enabled = True Then
                txtcgst.Focus()
            Else
                txtsgst.Focus()
            End If

        End If
        If e.KeyCode = Keys.Escape Then
            txtQty.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to the Add button. Escape returns to the unit price.
    ''' </summary>
    Private Sub txtTax_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTax.KeyDown

        If e.KeyCode = Keys.Enter Then
            btnAdd.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtUP.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Enter moves from this number box to the amount box.
    ''' </summary>
    Private Sub txtcno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcno.KeyDown

        If e.KeyCode = Keys.Enter Then
            txtcamt.Focus()
        End If
    End Sub

End Class
