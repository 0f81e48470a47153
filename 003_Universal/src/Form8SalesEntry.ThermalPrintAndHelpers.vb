' Prints sales bills on a thermal receipt printer through Crystal Reports documents, and holds a
' set of sales-entry form helpers. The thermal routines load the staged bill lines from
' Thermalprint and the company row from companymaster. They pick a report class from company
' settings, bind the tables as the report's data sources and send the report to the printer.
' printthermalgst also registers a paper size scaled to the number of lines and finds that size's
' numeric paper id by reflection before printing. The other members handle key and focus moves,
' the petty-sales option, barcode lookups after a subcategory is chosen, and wrappers that pass
' the form's con1 and trans to shared sales routines.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Reflection
Imports System.Drawing.Printing

Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Picks the GST receipt layout from three things: the company's software type (textile or
    ''' not), billing_mode, and whether any staged line has a discount. Billing mode MICROSOFT hands
    ''' the job to dprint.BTNFN and returns before any report is built here.
    ''' </summary>
    Public Sub printthermalgst()
        Dim con As New connection
        Dim da1 As New SqlDataAdapter
        Dim qrys As String
        Dim qry As String
        Dim dt As New DataTable
        Dim dt1 As New DataTable
        Dim da As New SqlDataAdapter
        Dim comtype, billtype, shortformat As String
        Dim totalqty, quantity, gridindex, total1, prsize(), stsize, nett_total, totalheight As Double
        Dim i, Numofitems As Integer
        Dim column As Integer
        Dim billheigt As Double
        Dim pc As String
        ' The same name is used to register the paper and to find it again in the loop below, so
        ' both uses must match exactly.
        Const prtpgsize As String = "ZENROTOR 104mm * Receipt Length"
        Dim prsizeind, index1, breaky, ind As Integer
        Dim rptdoc As New ReportDocument
        qry = "select * from Thermalprint order by slno asc"
        da = New SqlDataAdapter(qry, con.dupcon)
        dt = New DataTable
        da.Fill(dt)
        Dim savedvalue As Double = 0
        With dt
            For i = 0 To dt.Rows.Count - 1
                ' Adds (Mrp × qty) − (qty × rate) for each line. For example Mrp 50, rate 45 and
                ' qty 2 add 100 − 90 = 10. Only the WITH MRP receipt without discount shows this
                ' total.
                savedvalue = savedvalue + Val(dt.Rows(i).Item("Mrp") * dt.Rows(i).Item("qty")) - Val((dt.Rows(i).Item("qty") * dt.Rows(i).Item("rate")))
            Next
        End With
        Dim savedvalue1 As Double = Math.Round(savedvalue, 2)
        Dim billtaxmode As String

        qrys = "select * from companymaster"
        da1 = New SqlDataAdapter(qrys, con.dupcon)
        dt1 = New DataTable
        da1.Fill(dt1)
        Dim tablc As New DataTable
        tablc = op.selecttype(com.fetch_company)
        Dim txxxy As Integer
        ' Column 9 of the company row decides the report family: TEXTILE or TEXTILE_BARCODE sets
        ' txxxy to 1, which selects the textile layouts below.
        If tablc.Rows(0).Item(9) = "TEXTILE" Or tablc.Rows(0).Item(9) = "TEXTILE_BARCODE" Then
            txxxy = 1
        Else
            txxxy = 0
        End If
        billtaxmode = "Without Discount"
        ' When SoftType is COMPUTER the scan is skipped, so the bill keeps the without-discount
        ' layouts. Otherwise one nonzero, non-null discount on any line switches the whole bill to
        ' "With Discount".
        If (SoftType <> "COMPUTER") Then
            For i = 0 To dt.Rows.Count - 1
                If Not IsDBNull(dt.Rows(i)("discount")) Then

                    If dt.Rows(i)("discount") <> 0 And dt.Rows(i)("discount") <> Nothing Then

                        billtaxmode = "With Discount"
                    End If
                End If
            Next
        End If

        comtype = tablc.Rows(0)("Turnover")
        billtype = tablc.Rows(0)("billing_mode")
        Dim formtype As String = tablc.Rows(0)("cpmpo_type")
        shortformat = tablc.Rows(0)("form_8_short_print")
        If txxxy = 0 Then
            If billtype = "NORMAL" Then
                If billtaxmode = "Without Discount" Then

                    rptdoc = New ter_nor_withoutdis2

                ElseIf billtaxmode = "With Discount" Then
                    rptdoc = New ter_nor_withdis
                End If
            ElseIf billtype = "COMPOUND" Then

                If billtaxmode = "Without Discount" Then

                    rptdoc = New ter_com_withoutdis
                ElseIf billtaxmode = "With Discount" Then
                    rptdoc = New ter_com_withdis
                End If
            ElseIf billtype = "MICROSOFT" Then
                dprint.BTNFN()

                Exit Sub
            ElseIf billtype = "WITH MRP" Then
                If billtaxmode = "Without Discount" Then
                    rptdoc = New ter_supermarket
                    ' Sections(1) is the report's second section by index. Text18 and txtcash are
                    ' looked up by their names in the report design, so renaming either object in
                    ' the report breaks these lines.
                    Dim text18 As TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects("Text18")
                    text18.Text = "You have saved Rs." & Math.Round(savedvalue1, 2)
                    Dim text19 As TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects("txtcash")
                    text19.Text = "Cash Received : " & txtCashreceived.Text & "               Change : " & txtChange.Text
                ElseIf billtaxmode = "With Discount" Then
                    rptdoc = New ter_mrp_withdis
                End If
            End If
        Else
            If billtype = "COMPOUND" Then

                If billtaxmode = "Without Discount" Then

                    rptdoc = New ter_com_withoutdis_texti
                ElseIf billtaxmode = "With Discount" Then
                    rptdoc = New ter_com_withdis_texti
                End If
            Else
                If billtaxmode = "Without Discount" Then

                    rptdoc = New ter_nor_withoutdis_texti
                ElseIf billtaxmode = "With Discount" Then
                    rptdoc = New ter_nor_withdis
                End If
            End If
        End If
        ' Tables are bound by position: index 0 gets the bill lines and index 1 the company row,
        ' so the order must match the report's table order.
        rptdoc.Database.Tables(0).SetDataSource(DirectCast(dt, DataTable))
        rptdoc.Database.Tables(1).SetDataSource(DirectCast(dt1, DataTable))
        ' A zero or negative result from fetchnoofitems is replaced by the report's own row count.
        Numofitems = fetchnoofitems()
        If Numofitems < 0 Or Numofitems = 0 Or Numofitems = "-1" Then
            Numofitems = rptdoc.Rows.Count
        End If
        billheigt = 0
        index1 = 0
        ' Divides the grid row count by 20. The branch below rounds up any fraction by keeping the
        ' digits before the decimal separator and adding 1.
        quantity = Val(dgviewitem.RowCount) / 20
        total1 = quantity
        Dim tot = Convert.ToString(total1)

        ' For example 40 rows gives "2", which parses, so breaky is 2. 45 rows gives "2.25", which
        ' fails to parse, so "2" is cut out and breaky becomes 3.
        If (Int32.TryParse(tot, total1)) Then
            breaky = tot
        Else

            ind = tot.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            pc = tot.Substring(0, ind)
            breaky = (CDbl(pc) + 1)
        End If

        ' Storing into an Integer rounds half to even. For example 5 rows gives 7.5, stored as 8,
        ' so totalheight = 120 + 8 × 6 = 168. The paper is then registered at width 85 and height
        ' 336.
        index1 = dt.Rows.Count * 1.5
        totalheight = 120 + (index1 * 6)
        ' Any failure to register the size is ignored. If the name is then not found in the loop
        ' below, prsizeind stays 0.
        Try
            ZENROTORCustomPrintForm.ZENROTORCustomPrintForm.AddCustomPaperSizeToDefaultPrinter(prtpgsize, 85, CSng(totalheight * 2))
        Catch ex As Exception
        End Try
        Dim pd As New Drawing.Printing.PrintDocument
        For i = 0 To pd.PrinterSettings.PaperSizes.Count - 1
            If pd.PrinterSettings.PaperSizes(i).PaperName = prtpgsize Then

                ' Reads the framework's non-public field "kind" by reflection to get the printer's
                ' numeric paper id for the custom size. The next line casts that id into the
                ' Crystal PrintOptions paper size.
                prsizeind = pd.PrinterSettings.PaperSizes(i).GetType().GetField("kind", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes(i))

                Exit For
            End If
        Next

        rptdoc.PrintOptions.PaperSize = prsizeind

        Dim dtcopies As New DataTable
        Dim noofcopies As Integer = 0
        dtcopies = co.fetchcompanydetails()
        ' Runs one print call per no_of_copies from the company details. Each call prints one copy
        ' of page 1 only. A value of 0 skips the loop, so nothing is printed.
        For noofcopies = 1 To dtcopies.Rows(0)("no_of_copies")
            rptdoc.PrintToPrinter(1, False, 1, 1)
        Next
        rptdoc.Refresh()

    End Sub
    ''' <summary>
    ''' Prints an estimate receipt. When the company's PDFPRINT is YES the job goes to
    ''' GETMICROSOFTTHERMAL. Otherwise a report is chosen from billing_mode and softwaretype.
    ''' </summary>
    Public Sub printthermalforEst()
        Dim con As New connection
        Dim da1 As New SqlDataAdapter
        Dim qrys As String
        Dim qry As String
        Dim dt As New DataTable
        Dim dt1 As New DataTable
        Dim da As New SqlDataAdapter
        Dim rptdoc As New ReportDocument
        qry = "select * from Thermalprint"
        da = New SqlDataAdapter(qry, con.dupcon)
        dt = New DataTable
        da.Fill(dt)

        qrys = "select * from companymaster"
        da1 = New SqlDataAdapter(qrys, con.dupcon)
        dt1 = New DataTable
        da1.Fill(dt1)
        If (dt1.Rows(0).Item("PDFPRINT").ToString = "YES") Then
            GETMICROSOFTTHERMAL()

        Else
            Dim savedvalue As Double = 0
            With dt
                For i As Integer = 0 To dt.Rows.Count - 1
                    savedvalue = savedvalue + Val(dt.Rows(i).Item("Mrp") * dt.Rows(i).Item("qty")) - Val((dt.Rows(i).Item("qty") * dt.Rows(i).Item("rate")))
                Next
            End With
            Dim savedvalue1 As Double = Math.Round(savedvalue, 2)

            ' And binds tighter than Or, so this reads (COMPOUND And TEXTILE) Or TEXTILE_BARCODE.
            ' A TEXTILE_BARCODE company therefore gets the composition textile report in any
            ' billing mode.
            If (dt1.Rows(0).Item("billing_mode") = "COMPOUND" And dt1.Rows(0).Item("softwaretype") = "TEXTILE" Or dt1.Rows(0).Item("softwaretype") = "TEXTILE_BARCODE") Then

                rptdoc = New GST_THERMAL_COMPOSITION_TEX

            ElseIf (dt1.Rows(0).Item("billing_mode") = "COMPOUND") Then

                rptdoc = New ter_supermarket
                Dim bonusText As TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects("txtbonus")
                Dim savedText As TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects("Text18")
                ' Chksup decides whether the savings line and bonus text are filled. When it is
                ' unchecked, Text18 is blanked and txtbonus keeps the text from the report design.
                If Chksup.Checked = True Then


                    savedText.Text = "You have saved Rs." & savedvalue1
                    bonusText.Text = lblbonus.Text
                Else

                    savedText.Text = ""

                End If
                Dim cashText As TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects("txtcash")
                cashText.Text = "Cash Received : " & txtCashreceived.Text & "               Change : " & txtChange.Text
            Else

                rptdoc = New SmallPrintEst

            End If
            ' Unlike printthermalgst, tables are bound here by their names in the report,
            ' DataTable1 and CompanyMaster.
            rptdoc.Database.Tables("DataTable1").SetDataSource(DirectCast(dt, DataTable))
            rptdoc.Database.Tables("CompanyMaster").SetDataSource(DirectCast(dt1, DataTable))
            Dim index1, breaky, ind As Integer
            Dim quantity, total1 As Double
            Dim prsize, pc As String
            quantity = Val(dgviewitem.RowCount) / 20
            total1 = quantity
            Dim tot = Convert.ToString(total1)

            ' Same round-up as in printthermalgst: 45 grid rows gives breaky 3. Here it is the
            ' last page passed to the printer.
            If (Int32.TryParse(tot, total1)) Then
                breaky = tot
            Else

                ind = tot.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                pc = tot.Substring(0, ind)
                breaky = (CDbl(pc) + 1)
            End If
            ' Prints one copy of pages 1 through breaky.
            rptdoc.PrintToPrinter(1, 0, 1, breaky)

        End If


    End Sub
    ''' <summary>
    ''' Reprints the newest bill. Form8, Form8d and Form8h each use their own report and read
    ''' All_Bill_Master. Any other value uses Tprint8b with All_Bill_Master1. Every exception is
    ''' caught and ignored, so a failure prints nothing and shows no message.
    ''' </summary>
    Public Sub printthermalbyformtype(ByVal formtype As String)
        Dim con As New connection
        Dim qrys As String
        Dim qry As String
        Dim da As New SqlDataAdapter
        Dim rptdoc As New ReportDocument
        Try
            If formtype = "Form8" Then

                rptdoc = New Tprint8
                ' The IN subquery returns every row that shares the highest Bill_No, so a bill
                ' stored as several rows prints in full.
                qry = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"

            ElseIf formtype = "Form8d" Then

                rptdoc = New tprint8d
                qry = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"

            ElseIf formtype = "Form8h" Then

                rptdoc = New Tprint8h
                qry = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"

            Else

                qry = "select * from All_Bill_Master1 where Bill_No in (select max(Bill_No) from All_Bill_Master1)"
                rptdoc = New Tprint8b

            End If
            da = New SqlDataAdapter(qry, con.dupcon)
            ' dt is the class-level field, not a local, so this replaces whatever table the form
            ' was holding in it.
            dt = New DataTable
            da.Fill(dt)
            rptdoc.Database.Tables(0).SetDataSource(DirectCast(dt, DataTable))
            rptdoc.PrintToPrinter(1, False, 1, 1)

        Catch ex As Exception
        End Try

    End Sub
    Private Sub cboinex_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboinex.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Enter moves to the duty-tax box when it is enabled and otherwise to the Add button. Escape
    ''' goes back to the rack field.
    ''' </summary>
    Private Sub txtItemdis_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtItemdis.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtItemDutyTax.Enabled = True Then
                txtItemDutyTax.Focus()
            Else
                btnAdd.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            txtrack.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Clicking unlocks the item-discount box and clears it so a new value can be typed.
    ''' </summary>
    Private Sub txtItemdis_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtItemdis.MouseClick
        txtItemdis.ReadOnly = False
        txtItemdis.Clear()
    End Sub
#Region "duplicate"
    ''' <summary>
    ''' Opens sqlcon only if it is closed, then closes it afterwards even if it was open on entry.
    ''' ExecuteScalar returns the first column of the first row. An empty table gives Nothing, which
    ''' converts to 0.
    ''' </summary>
    Public Function maxlimit() As Integer
        Dim c As New SqlCommand("select limit from demolimit1", con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        maxlimit = c.ExecuteScalar
        con.sqlcon.Close()
    End Function
    ''' <summary>
    ''' Calls clear() before either branch. Checking the option loads the 8h invoice numbers, sets
    ''' tax to 0 and locks it, and fills customer and address with "Petty Sales". Unchecking sets
    ''' tax to 0 again but unlocks it.
    ''' </summary>
    Private Sub rbopt4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbopt4.CheckedChanged
        clear()
        If rbopt4.Checked = True Then


            txtQty.Enabled = True
            btnAdd.Enabled = True
            txtInvoiceNo.Text = op.fetchinvoice8h
            lblno.Text = op.fetchinno8h
            txtTo.Focus()
            txtTax.Text = 0
            txtTax.Enabled = False
            Dim tab As New DataTable
            tab = op.selecttype(com.fetch_company)
            ' When column 1 of the company row is "Itemwise", only the per-item discount is
            ' editable. Otherwise chkdis picks between the bill-level percentage box and the
            ' amount box, and the item discount is set to 0 and locked.
            If tab.Rows(0).Item(1) = "Itemwise" Then

                txtItemdis.Enabled = True
                txtdis.Enabled = False
                txtDisPer.Enabled = False
                If chkdis.Checked = False Then


                    lblDisc.Text = "Dis%"

                End If

            Else

                If chkdis.Checked = False Then


                    txtDisPer.Enabled = True
                    txtdis.Enabled = False
                    lblDisc.Text = "Dis%"
                Else

                    txtDisPer.Enabled = False
                    txtdis.Enabled = True
                End If
                txtItemdis.Text = 0
                txtItemdis.Enabled = False

            End If
            txtTo.Text = "Petty Sales"
            txtaddress.Text = "Petty Sales"
            If UCase(txtTo.Text.Trim) = "PETTY SALES" Then


                cbocompany.Focus()

            End If
        Else

            txtTax.Text = 0
            txtTax.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' These wrappers pass the form's con1 and trans through, so the shared routines use the same
    ''' connection and transaction as the rest of the bill save.
    ''' </summary>
    Function getbalancesalesaccountsduplicate(ByVal dealer As String, ByVal type As String) As Double
        Return SalesFunctions.getbalancesalesaccountsduplicate(dealer, type, con1, trans)
    End Function
    Function modifysundrydetailsduplicate(ByVal name As String, ByVal bal As Double, ByVal type As String) As Integer
        Return pe.modifysundrydetailsduplicate1(name, bal, type, con1, trans)
    End Function
    Function generete_id_dup_creditor() As String
        Return SalesFunctions.generete_id_dup_creditor(con1, trans)
    End Function
    Function insertdetails(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chno As String, ByVal chdate As Date, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal sid As Integer, ByVal pid As Integer, ByVal branch As String, ByVal accno As String, ByVal checktype As String, ByVal fyear As String) As Integer
        Return SalesFunctions.insertdetails(id, pdate, purpose, amount, amounttype, bank, chno, chdate, type, state, cashstate, checkstate, sid, pid, branch, accno, checktype, fyear, con1, trans)
    End Function
#End Region
    ''' <summary>
    ''' Refills cbocompany from the lookup for the current txtcode and selects the first entry. An
    ''' empty list makes setting SelectedIndex to 0 throw, and the Try ignores that.
    ''' </summary>
    Sub autocompletecompanyduplicatebcode()
        Dim list As New ArrayList
        list.Clear()
        cbocompany.Items.Clear()
        list = op.getitemcompanyduplicatebcode(txtcode.Text.Trim)
        For i = 0 To list.Count - 1
            cbocompany.Items.Add(list.Item(i))
        Next
        Try
            cbocompany.SelectedIndex = 0
        Catch ex As Exception

        End Try

    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Leaving the subcategory box runs the selection logic again, so text that was typed rather
    ''' than picked also triggers the lookups.
    ''' </summary>
    Private Sub cbosubcat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosubcat.Leave
        cbosubcat_SelectedIndexChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Both branches first fill txtitemcode and run the barcode selection handler, then choose a
    ''' barcode list and fill txtcode from fetch_barcode. Only the branch where column 37 is not YES
    ''' binds the list to cbobcode.
    ''' </summary>
    Private Sub cbosubcat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosubcat.SelectedIndexChanged
        Dim tab As New DataTable
        txtitemcode.Text = fetchitemcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper)
        tab = op.selecttype(com.fetch_company)
        If tab.Rows(0).Item(37) = "YES" Then

            cbobcode_SelectedIndexChanged(sender, e)
            Dim list As New ArrayList
            cbobcode.Text = ""
            Dim tbselt As New DataTable
            tbselt = op.selecttype(com.fetch_company)
            ' Column 19 of the company row picks the lookup: "NO" uses fetch_Bcode_dup, and any
            ' other value uses fetch_Bcode_dup1.
            If tbselt.Rows(0).Item(19) = "NO" Then

                list = fetch_Bcode_dup(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)

            Else

                list = fetch_Bcode_dup1(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
            End If

            txtcode.Text = fetch_barcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)
        Else

            cbobcode_SelectedIndexChanged(sender, e)
            Dim list As New ArrayList
            Try
                cbobcode.Text = ""
                Dim tbselt As New DataTable
                tbselt = op.selecttype(com.fetch_company)
                If tbselt.Rows(0).Item(19) = "NO" Then

                    list = fetch_Bcode_dup(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)

                Else

                    list = fetch_Bcode_dup1(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                End If
                Try

                    cbobcode.DataSource = list

                Catch ex As Exception
                End Try
                Try
                    ' The first barcode is selected only when the list has entries, so an empty
                    ' list leaves cbobcode with no selection.
                    If list.Count > 0 Then

                        cbobcode.SelectedIndex = 0
                    Else

                    End If

                Catch ex As Exception
                End Try
                txtcode.Text = fetch_barcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)
            Catch ex As SqlException
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Enter moves on to the quantity box. Escape goes back to the barcode combo.
    ''' </summary>
    Private Sub txtPcs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPcs.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtQty.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            cbobcode.Focus()
        End If
    End Sub
End Class
