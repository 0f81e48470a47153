' Handles the purchase form's payment-mode switching, totals, item and company lookups, and
' loading a saved purchase. Enter and Escape key handlers pass focus from field to field so entry
' can be done from the keyboard. The payment and amount fields feed changes or changes2, which use
' column 22 of the first company row to pick a rounding path and then write the total and balance
' boxes. The cb1 checkbox switches lookups between the ordinary loaders and the "duplicate"
' loaders. btnsearch_Click reloads a purchase, then turns off editing when the cheque is passed or
' cancelled, or when a stock transfer exists.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.Data.SqlClient
Imports System.Math
Imports Microsoft.Office.Interop
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports OnBarcode.Barcode.WinForms
Imports System.Drawing.Imaging
Imports System.Data.OleDb
Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When rb3 is checked, the cheque number gets a placeholder and is disabled, paid amount and
    ''' freight are zeroed, and the balance is rebuilt. The round-off reset and changesforRounding
    ''' after the If still run when rb3 is unchecked.
    ''' </summary>
    Private Sub rb3_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If rb3.Checked = True Then
            txtcno.Text = "nill"

            ' Bank, branch and account selections are blanked only while flag is 0; otherwise the
            ' values already on the form stay.
            If flag = 0 Then
                cbobank.Text = ""
                cbobranch.Text = ""
                cboaccno.Text = ""
                txtPAmt.Text = 0
                txtfright.Text = 0
            End If
            txtcno.Enabled = False
            txtcamt.Enabled = True
            cbobank.Enabled = True
            txtPAmt.Text = 0
            txtPAmt.ReadOnly = True
            txtcamt.Clear()
            cbobank.Focus()
            ExpandablePanel1.Expanded = False
            ExpandablePanel1.Enabled = False
            rb5.Checked = False
            rb6.Checked = False
            txtfright.Text = 0
            dtpcdate.Enabled = False
            ' Balance = old balance + net value + cess + tax - bill amount, formatted with
            ' FormatStr. Example: old 100, net 500, cess 0, tax 50, bill 600 gives 50.
            txtBAmt.Text = Format(Val(txtoldbalance.Text) + Val(txtnetvalue.Text) + Val(txtcess.Text) + Val(txttax.Text) - Val(txtbillamt.Text), FormatStr)
            cbobank.Enabled = True

            loadbankname_dupe()
        End If
        ' Round-off is blanked before changesforRounding runs, so that routine does not see the
        ' earlier round-off value.
        txtroundoff.Text = ""
        changesforRounding()

    End Sub

    ''' <summary>
    ''' Enter goes to whichever of Purchase or Modify is enabled, so the same field serves new and
    ''' edited entries. Escape steps back to freight.
    ''' </summary>
    Private Sub txtPAmt_KeyDown_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            If btnPurchase.Enabled = True Then
                btnPurchase.Focus()
            Else
                btnmodify.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            txtfright.Focus()
        End If
    End Sub

    Private Sub txtcno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcno.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtcamt.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            cboaccno.Focus()
        End If
    End Sub

    ''' <summary>
    ''' When the cheque number is disabled (as rb3 leaves it), Enter skips the cheque date and goes
    ''' to discount. Escape goes back to the cheque number or the bank in the same way.
    ''' </summary>
    Private Sub txtcamt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcamt.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtcno.Enabled = False Then
                txtdis.Focus()
            ElseIf txtcno.Enabled = True Then
                dtpcdate.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            If txtcno.Enabled = True Then
                txtcno.Focus()
            Else
                cbobank.Focus()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Works out the total and balance in Double. Total = net value + tax + freight, plus round-off
    ''' on the non-"NO" path. Balance = total - paid - cheque amount + old balance. Example: net
    ''' 1000, tax 180, freight 20, paid 500, cheque 0, old 100 gives total 1200 and balance 800.
    ''' Both boxes are zeroed first, so they read 0 if any step throws.
    ''' </summary>
    Sub changes2()
        txtTAmt.Text = 0
        txtBAmt.Text = 0
        Try
            Dim dtcomp As New DataTable
            Dim net1 As Double
            Dim tax1 As Double
            Dim net As Double
            dtcomp = op.selecttype(com.fetch_company)
            ' Column 22 of the company row decides the path: "NO" rounds to 2 places and leaves
            ' round-off out; any other value rounds to 3 places and adds txtroundoff.
            If dtcomp.Rows(0).Item(22) = "NO" Then
                tax1 = Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim)

                ' Format returns a string, which is converted back to a number on assignment. So
                ' net1 holds the FormatStr-rounded figure, and the later subtraction uses that
                ' figure.
                net1 = Format(Math.Round(Val(tax1) + Val(txtfright.Text), 2), FormatStr)

                net = net1 - (Val(txtPAmt.Text) + Val(txtcamt.Text))

                txtBAmt.Text = Format(net + Val(txtoldbalance.Text), FormatStr)
            Else
                tax1 = Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim)
                net1 = Format(Math.Round(Val(tax1) + Val(txtfright.Text) + Val(txtroundoff.Text.Trim), 3), FormatStr)
                net = net1 - (Val(txtPAmt.Text) + Val(txtcamt.Text))
                txtBAmt.Text = Format(Math.Round(net + Val(txtoldbalance.Text), 3), FormatStr)
            End If
            Dim m As Integer
            m = 0
            txtTAmt.Text = Format(net1, FormatStr)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same formulas as changes2, but with Long locals, and it ends by calling changesforRounding.
    ''' The cheque amount's TextChanged handler calls this one.
    ''' </summary>
    Sub changes()
        txtTAmt.Text = 0
        txtBAmt.Text = 0
        Try
            Dim dtcomp As New DataTable
            Dim net1 As Long
            Dim tax1 As Long
            Dim net As Long
            dtcomp = op.selecttype(com.fetch_company)
            If dtcomp.Rows(0).Item(22) = "NO" Then
                tax1 = Format(Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim), FormatStr)

                net1 = Format(Math.Round(Val(tax1) + Val(txtfright.Text), 2), FormatStr)

                net = Format(net1 - (Val(txtPAmt.Text) + Val(txtcamt.Text)), FormatStr)

                txtBAmt.Text = Format(net + Val(txtoldbalance.Text), FormatStr)
            Else
                tax1 = Format(Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim), FormatStr)
                net1 = Format(Math.Round(Val(tax1) + Val(txtfright.Text) + Val(txtroundoff.Text.Trim), 3), FormatStr)
                net = Format(net1 - (Val(txtPAmt.Text) + Val(txtcamt.Text)), FormatStr)
                txtBAmt.Text = Format(Math.Round(net + Val(txtoldbalance.Text), 3), FormatStr)
            End If
            Dim m As Integer
            m = 0
            txtTAmt.Text = Format(net1, FormatStr)
            ' changesforRounding runs only after both boxes are written; an exception earlier in
            ' the Try skips it.
            changesforRounding()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Every edit to the cheque amount recalculates the totals straight away.
    ''' </summary>
    Private Sub txtcamt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcamt.TextChanged
        changes()
    End Sub

    ''' <summary>
    ''' Under GST, the tax value is split equally into CGST and SGST when state1 matches cmbstate;
    ''' otherwise CGST is 0 and the whole amount goes to txtsgst. Example: 180 gives 90/90 when the
    ''' states match and 0/180 when they differ. Landing cost is refreshed whatever the tax type.
    ''' </summary>
    Private Sub txttaxvalue_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttaxvalue.Leave
        If tax_sta = "GST" Then
            Dim half As Double
            half = Val(txttaxvalue.Text.Trim)
            If state1.ToUpper = cmbstate.Text.Trim.ToUpper Then
                txtcgst.Text = Val((half / 2))
                txtsgst.Text = Val((half / 2))
            Else
                txtcgst.Text = 0
                txtsgst.Text = half
            End If
        End If
        fetchlandingcost()
    End Sub

    ''' <summary>
    ''' Clicking empties the box; the CGST/SGST split is only redone when focus leaves it.
    ''' </summary>
    Private Sub txttaxvalue_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txttaxvalue.MouseClick
        txttaxvalue.Clear()
    End Sub

    ''' <summary>
    ''' Putting in a new empty collection removes the dealer suggestions before another source is
    ''' attached.
    ''' </summary>
    Sub autocompleteclear()
        Dim autocomp As New AutoCompleteStringCollection
        autocomp.Clear()
        txtDistributer.AutoCompleteCustomSource = autocomp
    End Sub
    Sub autocompleteclearplace()
        Dim autocomp As New AutoCompleteStringCollection
        autocomp.Clear()
        txtPlace.AutoCompleteCustomSource = autocomp
    End Sub
    ''' <summary>
    ''' The dealer box gets the duplicate source with SuggestAppend; the place routines below use
    ''' Suggest.
    ''' </summary>
    Sub autocompletedealerduplicate()
        Dim autocomp As New AutoCompleteStringCollection
        autocomp = op.autocompletedealerduplicate
        txtDistributer.AutoCompleteCustomSource = autocomp
        txtDistributer.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtDistributer.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub
    Sub autocompleteplace()
        Dim autocomp As New AutoCompleteStringCollection
        autocomp = op.autocompleteplace
        txtPlace.AutoCompleteCustomSource = autocomp
        txtPlace.AutoCompleteMode = AutoCompleteMode.Suggest
        txtPlace.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub
    Sub autocompleteplaceduplicate()
        Dim autocomp As New AutoCompleteStringCollection
        autocomp = op.autocompleteplaceduplicate
        txtPlace.AutoCompleteCustomSource = autocomp
        txtPlace.AutoCompleteMode = AutoCompleteMode.Suggest
        txtPlace.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub
    ''' <summary>
    ''' In cb1 mode the unit price is filled in from Fetchupdulicate. Subcategories are then
    ''' reloaded from the duplicate loader in both modes, using the company and item in upper case.
    ''' A SqlException closes the form and shows login with blank credentials.
    ''' </summary>
    Private Sub cboitem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboitem.SelectedIndexChanged
        Dim combolist1 As New ArrayList
        Dim autocomp As New AutoCompleteStringCollection
        If cb1.Checked = True Then
            Try
                txtup.Text = Fetchupdulicate(cbocompany.Text.Trim, cboitem.Text.Trim)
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
        cbosubcat.Items.Clear()
        Try
            ' If this load throws, combolist1 stays the empty list made above, so the loop adds
            ' nothing.
            combolist1 = op.loaditemsduplicatescatp(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper)
        Catch ex As SqlException
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()
        End Try

        For i As Integer = 0 To combolist1.Count - 1
            cbosubcat.Items.Add(combolist1.Item(i))
        Next
        ' SelectedIndex 0 throws when no subcategory was loaded; the empty catch then leaves the
        ' combo with nothing selected.
        Try
            Me.cbosubcat.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Collects the distinct racks of Stockreport rows with status 0 for the company and item,
    ''' using con.sqlcon. The connection is opened if it is closed, and the Finally always closes
    ''' it, even if it was already open on entry.
    ''' </summary>
    Function autocomplete_GetRack(ByVal company As String, ByVal item As String) As AutoCompleteStringCollection
        Dim Rack As New AutoCompleteStringCollection
        Rack.Clear()
        Dim comm As New SqlClient.SqlCommand("select distinct(rack) from  Stockreport where status=0 and company=@company and item=@item", con.sqlcon)
        comm.Parameters.Add("@Company", SqlDbType.VarChar, 500).Value = company
        comm.Parameters.Add("@Item", SqlDbType.VarChar, 500).Value = item
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim rd As SqlClient.SqlDataReader = Nothing
        Try
            rd = comm.ExecuteReader
            While rd.Read
                Rack.Add(rd(0))
            End While
        Finally
            If rd IsNot Nothing Then rd.Close()
            con.sqlcon.Close()
        End Try
        Return Rack
    End Function
    ''' <summary>
    ''' Same rack query as autocomplete_GetRack, run on con.dupcon, with the same open-if-closed and
    ''' always-close handling.
    ''' </summary>
    Function autocomplete_GetRack_dupe(ByVal company As String, ByVal item As String) As AutoCompleteStringCollection
        Dim Rack As New AutoCompleteStringCollection
        Rack.Clear()
        Dim comm As New SqlClient.SqlCommand("select distinct(rack) from  Stockreport where status=0 and company=@company and item=@item", con.dupcon)
        comm.Parameters.Add("@Company", SqlDbType.VarChar, 500).Value = company
        comm.Parameters.Add("@Item", SqlDbType.VarChar, 500).Value = item
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim rd As SqlClient.SqlDataReader = Nothing
        Try
            rd = comm.ExecuteReader
            While rd.Read
                Rack.Add(rd(0))
            End While
        Finally
            If rd IsNot Nothing Then rd.Close()
            con.dupcon.Close()
        End Try
        Return Rack
    End Function

    ''' <summary>
    ''' Escape goes back to MRP when the selling-price box is enabled, otherwise to quantity.
    ''' </summary>
    Private Sub txtrack_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtrack.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtfree.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            If txtsp.Enabled Then
                txtmrp.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Checking cb1 clears the form, gets the next purchase number from fetchpnoduplicate, and
    ''' replaces the dealer and place suggestions with the duplicate ones. Unchecking restores the
    ''' ordinary company list and the dealer, place and remarks suggestions, and sets rb1 only when
    ''' flag is 0.
    ''' </summary>
    Sub cb1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb1.CheckedChanged

        If cb1.Checked Then
            Try
                clear()
                Me.lblPNo.Text = pur.fetchpnoduplicate
                autocompleteclear()
                autocompleteclearplace()
                autocompletedealerduplicate()
                autocompleteplaceduplicate()
                txtup.Clear()
                loadcompanyduplicate()
                ComboBoxEx1.DataSource = op.loadCompanyItemSubCat("")
                txtInvoiceNo.Focus()
            Catch ex As SqlException
                UniversalMaster.MenuStrip.Enabled = False
                Me.Close()
                login.Show()
                login.Txt_pwd.Text = ""
                login.Txt_user.Text = ""
                login.Focus()
                login.Txt_user.Focus()
            End Try

        Else
            clear()
            loadcompany()
            txtDistributer.Focus()
            Dim autocomp As New AutoCompleteStringCollection
            Dim autocomp1 As New AutoCompleteStringCollection
            Dim autocomp2 As New AutoCompleteStringCollection
            Dim autocomp3 As New AutoCompleteStringCollection
            autocomp = op.autocompletedealer
            txtDistributer.AutoCompleteCustomSource = autocomp
            txtDistributer.AutoCompleteMode = AutoCompleteMode.Suggest
            txtDistributer.AutoCompleteSource = AutoCompleteSource.CustomSource
            autocomp1 = op.autocompleteplace
            txtPlace.AutoCompleteCustomSource = autocomp1
            txtPlace.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            txtPlace.AutoCompleteSource = AutoCompleteSource.CustomSource
            autocomp3 = op.autocompleteremarks
            txtRemarks.AutoCompleteCustomSource = autocomp3
            txtRemarks.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            txtRemarks.AutoCompleteSource = AutoCompleteSource.CustomSource
            If flag = 0 Then
                rb1.Checked = True
            Else
                rb1.Checked = False
            End If
            txtInvoiceNo.Focus()

        End If
    End Sub

    ''' <summary>
    ''' DataSource is set to Nothing before Items.Clear, because a bound ComboBox does not allow its
    ''' Items to be changed. If the list is empty, SelectedIndex 0 throws, and the catch absorbs it.
    ''' </summary>
    Sub loadcompany()
        Try
            Dim comlist As New ArrayList
            Dim tempitm As Object
            comlist.Clear()
            Me.cbocompany.DataSource = Nothing
            Me.cbocompany.Items.Clear()
            comlist = op.loadcompany
            Me.cbocompany.DataSource = comlist
            Me.cbocompany.DisplayMember = "company"
            Me.cbocompany.SelectedIndex = 0
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Duplicate-source version of loadcompany. A SqlException sends the user back to login; any
    ''' other exception, such as an empty list, is ignored.
    ''' </summary>
    Sub loadcompanyduplicate()
        Try
            Dim comlist As New ArrayList
            Dim tempitm As Object
            comlist.Clear()
            Me.cbocompany.DataSource = Nothing
            Me.cbocompany.Items.Clear()
            comlist = op.loadcompanyduplicate
            Me.cbocompany.DataSource = comlist
            Me.cbocompany.DisplayMember = "company"
            Me.cbocompany.SelectedIndex = 0


        Catch ex As SqlException
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub cboitem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboitem.KeyDown
        If e.KeyCode = Keys.Enter Then
            cbosubcat.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            cbocompany.Focus()
        End If
    End Sub

    ''' <summary>
    ''' An empty or non-numeric price becomes 0. When already is not "already" and sp_mode is "amt",
    ''' the wholesale and retail percentages are worked out from the item master as 100 × (rate ×
    ''' equatingunit / price - 1). Example: wsper 120, equatingunit 1, price 100 gives 20.
    ''' </summary>
    Private Sub txtup_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtup.Leave
        If txtup.Text = "" Or Not IsNumeric(txtup.Text) Then
            txtup.Text = 0
        End If
        If Not (already = "already") Then
            If sp_mode = "amt" Then
                Dim dt As New DataTable()
                Dim da As New SqlDataAdapter("select wsper,rsper,sp_mode,equatingunit from ITEMMASTER where itemcode=@itemcode and status=0", con.dupcon)
                da.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = txtitemcode.Text.Trim
                da.Fill(dt)
                ' A zero price skips the percentage step, so the division by price is never made
                ' with 0.
                If Val(txtup.Text) <> 0 Then
                    If dt.Rows.Count > 0 Then
                        txtwsper.Text = 0
                        txtRsper.Text = 0
                        If Not IsDBNull(dt.Rows(0)(0)) Then
                            txtwsper.Text = 100 * ((dt.Rows(0)(0) * dt.Rows(0)(3)) / txtup.Text - 1)
                            txtRsper.Text = 100 * ((dt.Rows(0)(1) * dt.Rows(0)(3)) / txtup.Text - 1)
                        End If
                    End If
                End If
            End If
            ' The percentage Leave handlers are called by hand, so the fields that depend on the
            ' percentages follow the new price.
            txtRsper_Leave(sender, e)
            txtwsper_Leave(sender, e)
        End If

        ' Landing cost is refreshed on every exit, including when already is "already".
        fetchlandingcost()

    End Sub

    Private Sub txtup_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtup.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtdisper.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtQty.Focus()
        End If

    End Sub

    ''' <summary>
    ''' On Enter with auto-sell on, focus goes to wholesale price if both percentages are 0, else to
    ''' MRP. Without auto-sell, cboType index 1 goes to wholesale percent and any other index to
    ''' wholesale price.
    ''' </summary>
    Private Sub txttaxvalue_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txttaxvalue.KeyDown
        If e.KeyCode = Keys.Enter Then
            If chkautosell.Checked Then
                If (Val(txtwsper.Text) = 0 And Val(txtRsper.Text.Trim) = 0) Then
                    txtwsp.Focus()
                Else
                    txtmrp.Focus()
                End If
            Else
                If cboType.SelectedIndex = 1 Then
                    txtwsper.Focus()
                Else
                    txtwsp.Focus()
                End If
            End If

            ' This check runs after the branch above, so when margin is checked and MRP is
            ' enabled, focus ends on MRP.
            If chkmargin.Checked = True And txtmrp.Enabled = True Then
                txtmrp.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            txtdisper.Focus()
        End If

    End Sub

    Private Sub dtpcdate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpcdate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtdis.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtcamt.Focus()
        End If
    End Sub


    Private Sub txtsearchpno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsearchpno.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnsearch.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Without cb1, the cheque amount and the purchase are reloaded through the ordinary loaders.
    ''' With cb1, flag is set to 1 and the duplicate loaders are used. The oeid is then looked up
    ''' with key "Pu" plus the purchase number.
    ''' </summary>
    Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        cmbDecimals.Enabled = False
        If Not cb1.Checked Then
            fetch_camt_orgin()
            reload()
        Else
            flag = 1
            If flag = 1 Then
                rb1.Checked = False
            Else
                rb1.Checked = True
            End If
            fetch_camt_dup()
            reloadduplicate()
            Dim oid As String
            oid = getoeid("Pu" & txtsearchpno.Text.Trim)
            txtoeid.Text = oid
            Dim status As String
            status = getchequestatus(cbobank.Text.Trim, cbobranch.Text.Trim, cboaccno.Text.Trim, txtcno.Text.Trim)
            ' Both checks lock the cheque fields, GroupBox1 and Modify. A passed cheque is
            ' recognised only by "True"; the cancel check also accepts "1".
            If status = "True" Then
                MsgBox("Passed cheque amount can't be modified!")
                txtcamt.Enabled = False
                txtcno.Enabled = False
                cbobank.Enabled = False
                cbobranch.Enabled = False
                cboaccno.Enabled = False
                GroupBox1.Enabled = False
                btnmodify.Enabled = False
            End If
            Dim cancel As String
            cancel = pur.getcancelstate(cbobank.Text.Trim, txtcno.Text.Trim)
            If cancel = "True" Or cancel = "1" Then
                MsgBox("Cancelled cheque amount can't be modified!")
                txtcamt.Enabled = False
                txtcno.Enabled = False
                cbobank.Enabled = False
                cbobranch.Enabled = False
                cboaccno.Enabled = False
                GroupBox1.Enabled = False
                btnmodify.Enabled = False

            End If
        End If
        txtNetDutyTax.Text = 0
        ' Adds up colnetdutytax over every row except the last, which is the empty new-entry row
        ' when the grid allows adding rows. With no rows, the loop does not run and the total
        ' stays 0.
        For i As Integer = 0 To Me.dgv.Rows.Count - 2
            txtNetDutyTax.Text = Format(Val(txtNetDutyTax.Text) + Val(Me.dgv.Rows(i).Cells("colnetdutytax").Value), FormatStr)
        Next
        ' The stock-transfer check runs in both modes and comes last, so it disables Modify even
        ' when the cheque checks did not.
        If IsExistInStockTransfer() Then
            MsgBox("Stock transfer exist. you can't modify", MsgBoxStyle.Information)
            btnmodify.Enabled = False
        End If
    End Sub


End Class
