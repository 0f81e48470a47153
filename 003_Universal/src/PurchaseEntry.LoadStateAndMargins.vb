' Sets up the purchase-entry form when it loads, driven by the company settings row that
' op.selecttype(com.fetch_company()) returns. The Load handler reads that row several times and
' uses its columns to show or hide the duty, cess, expiry, GST-split, decimal and print controls.
' It also fills the autocomplete sources and checks that a financial year and a state are set up.
' fetchstate fills the state combo from fetch_stateall, preferring the company's own state.
' wspleave and spleave turn a wholesale or selling price into a margin percentage over the base
' amount plus tax, and show zero instead of a negative margin.
Imports System.Data.SqlClient
Imports System.Data.DataTable
Imports excel = Microsoft.Office.Interop.Excel      'microsoft excel 14 object library 
Imports System.Drawing.Drawing2D
Imports System.Math
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports iTextSharp.text.xml
Imports iTextSharp.text.html.simpleparser
Imports System.Drawing.Printing

Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form

    Public WithEvents txtRemarks As System.Windows.Forms.TextBox
    Public WithEvents txtPlace As System.Windows.Forms.TextBox

    Public Sub PurchaseEntry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        username = UniversalMaster.UserName
        state = fetchcompanystate()
        stcode = fetchcompanystatecode()
        ' Setting False and then True makes cb1 raise CheckedChanged even if it was already
        ' checked; disabling it afterwards keeps the user from changing it on this form.
        cb1.Checked = False
        cb1.Checked = True
        cb1.Enabled = False
        txtdutytax.Text = 0
        Dim au As AutoCompleteStringCollection
        Dim au1 As AutoCompleteStringCollection
        Dim au2 As AutoCompleteStringCollection
        Dim au3 As AutoCompleteStringCollection
        Dim au4 As AutoCompleteStringCollection
        Dim au5 As AutoCompleteStringCollection
        Dim lk As String = ""
        lk = fetchcompanystate()


        Dim dt As New DataTable
        dt = op.selecttype(com.fetch_company())
        ' Rows(0) assumes the company row exists; if it does not, this line throws and the rest of
        ' the load is skipped.
        tmr = dt.Rows(0)("tmr")
        upchange = dt.Rows(0)("upchange")


        txtcgst.Text = 0
        txtsgst.Text = 0
        txttaxvalue.Text = 0
        Dim result As String
        result = fc.load_GST_Status()
        ' A non-empty GST status shows separate CGST and SGST boxes. An empty one shows the single
        ' tax-value box and relabels the captions for a combined total.
        If result <> "" Then

            Label45.Visible = True
            txtcgst.Visible = True
            txtsgst.Visible = True
            txttaxvalue.Visible = False

        Else

            Label45.Visible = False
            Label16.Text = "GST %"
            txtcgst.Visible = False
            txtsgst.Visible = False
            txttaxvalue.Visible = True
            txtcgstt.Visible = False
            txtsgstt.Visible = False
            Label13.Text = "Total Tax"

        End If
        Dim n As DataTable
        n = New DataTable
        n = op.selecttype(com.fetch_company())

        ' Column 20 of the company row set to "NO" hides the duty, rate and their grid columns;
        ' any other value shows them.
        If n.Rows(0)(20) = "NO" Then
            txtDutyTaxPer.Visible = False
            lbldutytax.Visible = False

            txtRate.Visible = False
            lblRate.Visible = False
            dgv.Columns("colRate").Visible = False
            dgv.Columns("coldutyper").Visible = False
            dgv.Columns("coldutytax").Visible = False
            dgv.Columns("colnetdutytax").Visible = False
        Else

            txtDutyTaxPer.Visible = True
            txtRate.Visible = True
            lblRate.Visible = True
            lbldutytax.Visible = True
            dgv.Columns("colRate").Visible = True
            dgv.Columns("coldutyper").Visible = True
            dgv.Columns("coldutytax").Visible = True
            dgv.Columns("colnetdutytax").Visible = True
            Label18.Text = "Rate/ "
        End If
        flag = 0
        lblPNo.Text = pur.fetchpno_dup
        au = New AutoCompleteStringCollection
        au1 = New AutoCompleteStringCollection
        au2 = New AutoCompleteStringCollection
        au3 = New AutoCompleteStringCollection
        au4 = New AutoCompleteStringCollection
        au5 = New AutoCompleteStringCollection
        au = op.autocompletedealerdup()
        txtDistributer.AutoCompleteCustomSource = au
        txtDistributer.AutoCompleteMode = AutoCompleteMode.Suggest
        txtDistributer.AutoCompleteSource = AutoCompleteSource.CustomSource
        au1 = op.autocompleteplace()
        au1 = op.autocompleteplace()
        txtPlace.AutoCompleteCustomSource = au1
        txtPlace.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtPlace.AutoCompleteSource = AutoCompleteSource.CustomSource
        au2 = op.autocompleteremarks()
        txtRemarks.AutoCompleteCustomSource = au2
        txtRemarks.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtRemarks.AutoCompleteSource = AutoCompleteSource.CustomSource

        ' flag is set to 0 just above, so at this point rb1 ends up checked.
        If flag = 0 Then
            rb1.Checked = True
        Else
            rb1.Checked = False
        End If
        ' The checkbox handler is run directly so its setup happens even if the toggle above did
        ' not trigger it; any exception is swallowed so the load can continue.
        Try
            cb1_CheckedChanged(sender, e)
        Catch ex As Exception


        End Try
        If cb1.Checked = False Then
            au5 = op.autocompletebankoriginal()

        Else
            au5 = op.autocompletebankduplicate_bankCreation()

        End If

        btnmodify.Enabled = False
        btnPurchase.Enabled = True
        txtDistributer.Enabled = True
        txtInvoiceNo.Focus()
        ExpandablePanel1.Expanded = False
        ExpandablePanel1.Enabled = False
        txtrack.Text = 0
        txtdis.Text = 0
        txtfright.Text = 0
        cmbadv.SelectedIndex = 0
        ' The financial-year and state checks run only when cb1 is checked. A missing
        ' financial-year row throws IndexOutOfRangeException from Rows(0), which only shows a
        ' reminder and lets the load go on.
        If cb1.Checked = True Then
            Dim dt2, dt3 As New DataTable
            dt2 = fc.fetch_fina_year()
            dt3 = fc.fetch_state()
            Try

                txtfyear.Text = dt2.Rows(0)(0) & "/" & dt2.Rows(0)(1)
            Catch ex As IndexOutOfRangeException
                MsgBox("Please set the financial year", MsgBoxStyle.Information)

            End Try
            Try
                Dim s As String = "NO"
                If dt3.Rows.Count > 0 Then
                    If IsDBNull((dt3.Rows(0)(0))) = False Then
                    Else
                        s = "YES"
                    End If
                Else
                    s = "YES"
                End If
                ' With no state row, or a null first value, s becomes "YES". The Return then ends
                ' the load early, so bank names, print buttons, decimals, cess, GST labels and the
                ' state combo below are never set.
                If s = "YES" Then
                    MsgBox("Please Enter State", MsgBoxStyle.Information)
                    Return
                End If

            Catch ex As IndexOutOfRangeException
                MsgBox("Please Enter State", MsgBoxStyle.Information)
                Return
            End Try

        End If

        dtpcdate.Value = Date.Today
        loadbankname()
        txtcamt.Text = 0
        Dim dt1 As New DataTable

        dt1 = op.selecttype(com.fetch_company())

        Try

            ' Column 37 "YES" swaps the subcategory label and box for ComboBoxEx1. If this
            ' comparison throws, the column 34 check is skipped and the catch makes btn8EPrint1
            ' the visible print button.
            If dt1.Rows(0)(37) = "YES" Then
                ComboBoxEx1.Visible = True
                Label7.Visible = False
                Subcategory.Visible = False
            Else
                ComboBoxEx1.Visible = False
                Label7.Visible = True
                Subcategory.Visible = True
            End If
            ' Column 34 equal to "8" picks btn8EPrint1; otherwise btn8ePrint is shown.
            If dt1.Rows(0)(34) = "8" Then
                btn8EPrint1.Visible = True
                btn8ePrint.Visible = False

            Else
                btn8EPrint1.Visible = False
                btn8ePrint.Visible = True
            End If
        Catch ex As Exception
            btn8ePrint.Visible = False
            btn8EPrint1.Visible = True
        End Try

        ' Column 18 "YES" shows the expiry date picker and its label.
        If dt1.Rows(0)(18) = "YES" Then
            dtexpiry.Visible = True
            lblexp.Visible = True
        Else
            dtexpiry.Visible = False
            lblexp.Visible = False
        End If
        Dim dtt As DataTable
        dtt = New DataTable
        dtt = op.selecttype(com.fetch_company)
        ' For column 9 "WOOD", a batch code is prefetched and the customer field is shown. For
        ' "BATTERY", btn8EPrint1 is made visible, even if the column 34 check above hid it.
        If dtt.Rows(0)(9) = "WOOD" Then

            txtbcode.Text = pur.fetch_bcode_dup()
            lblorderfor.Visible = True
            txtcust.Visible = True
        End If
        If dtt.Rows(0)(9) = "BATTERY" Then
            btn8EPrint1.Visible = True

        End If
        Try
            ' If column 36 cannot be converted, AfterTax keeps whatever value it already had,
            ' which then decides the discount label below.
            AfterTax = dtt.Rows(0)(36)
        Catch ex As Exception

        End Try
        If AfterTax = True Then
            lbldissta.Visible = True
        Else
            lbldissta.Visible = False

        End If

        Me.WindowState = FormWindowState.Normal

        dtDec = op.selecttype(com.fetch_company())
        ' Both branches give 2 decimals and the "0.00" format. Column 22 only decides whether the
        ' decimals picker is shown.
        decNo = IIf(UCase(dtDec.Rows(0)(22)) = "NO", 2, 2)

        FormatStr = IIf(UCase(dtDec.Rows(0)(22)) = "NO", "0.00", "0.00")

        ' The duty percentage starts at 12.5 for each new entry.
        txtDutyTaxPer.Text = "12.5"
        If UCase(dtDec.Rows(0)(22)) <> "NO" Then
            lblDecimal.Visible = True
            cmbDecimals.Visible = True
        End If
        cmbDecimals.Text = decNo
        Dim au6 As AutoCompleteStringCollection
        au6 = New AutoCompleteStringCollection
        au6 = op.autocompletePOrderNo("PUR")
        txtOrderNo.AutoCompleteCustomSource = au6
        txtOrderNo.AutoCompleteMode = AutoCompleteMode.Suggest
        txtOrderNo.AutoCompleteSource = AutoCompleteSource.CustomSource
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim())
        ' A null column 27 is treated like False, so the cess labels and boxes stay hidden.
        If Not IsDBNull(dtt.Rows(0)(27)) Then
            If dtt.Rows(0)(27) = True Then
                lblEcess.Visible = True
                lblHcess.Visible = True

                txtEcess.Visible = True
                txtECessPer.Visible = True
                txtHcessPer.Visible = True
                txtHcess.Visible = True

            Else
                lblEcess.Visible = False
                lblHcess.Visible = False

                txtEcess.Visible = False
                txtECessPer.Visible = False
                txtHcessPer.Visible = False
                txtHcess.Visible = False

            End If
        Else
            lblEcess.Visible = False
            lblHcess.Visible = False

            txtEcess.Visible = False
            txtECessPer.Visible = False
            txtHcessPer.Visible = False
            txtHcess.Visible = False

        End If
        tax_sta = dtDec.Rows(0)("gst_as")
        ' The gst_as setting "CGST AND SGST" enables direct CGST entry. Any other value shows the
        ' single tax-value box, brought to the front over the controls it shares space with, and
        ' shows the combined tax box as well.
        If dtDec.Rows(0)("gst_as") = "CGST AND SGST" Then
            txtcgst.Enabled = True
            txtcgst.Text = 0
            Label45.Text = "SGST"

            Label13.Text = "CGST/SGST"
            txtcgstt.Visible = True
            txtsgstt.Visible = True
            txttax.Visible = False
        Else
            txttaxvalue.Visible = True
            txttaxvalue.BringToFront()
            txtcgst.Enabled = False
            txtcgst.Text = 0
            Label16.Text = "GST %"
            Label45.Text = ""
            Label13.Text = "CGST|SGST|Tot :"
            txtcgstt.Visible = True
            txtsgstt.Visible = True
            txttax.Visible = True
        End If

        ' chkgross picks between entering a gross value (txtgross) and a unit price (txtup). The
        ' unit caption uses the sales unit when chkuom is checked, otherwise the purchase unit,
        ' wrapped in brackets for gross or after a slash for unit price.
        If chkgross.Checked = True Then
            Label18.Text = "GV"
            If chkuom.Checked = False Then
                lblQty1.Text = "(" & getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim(), txtitemcode.Text.Trim()) & ")"
            Else
                lblQty1.Text = "(" & getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim(), txtitemcode.Text.Trim()) & ")"
            End If

            txtgross.Visible = True
            txtup.Visible = False
        Else
            Label18.Text = "Up"
            If chkuom.Checked = False Then
                lblQty1.Text = "/" & getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim(), txtitemcode.Text.Trim())
            Else
                lblQty1.Text = "/" & getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim(), txtitemcode.Text.Trim())
            End If
            txtgross.Visible = False
            txtup.Visible = True
        End If

        chkautosell.Checked = True

        ' The state handler is called directly after the list is filled, so its dependent setup
        ' runs once with the chosen state whether or not setting the text raised the event.
        Call fetchstate()
        cmbstate_SelectedIndexChanged(sender, e)

        'SELECT NEED BATCH
        txtbcode.Enabled = IIf(dtDec.Rows(0)(28) = True, False, True)
        ' load_needbatch "YES" hides the need-batch option and lets the user type the batch code.
        ' Otherwise the option is shown, checked, and the batch code box is locked.
        If op1.load_needbatch() = "YES" Then
            chkneedbatch.Checked = False
            chkneedbatch.Visible = False

            txtbcode.Enabled = True
        Else
            chkneedbatch.Visible = True
            chkneedbatch.Checked = True

            txtbcode.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Picks the company's own state from state1 when it is in the list; if it is not, the first
    ''' row is selected. With no rows at all, only a reminder is shown and the combo stays empty.
    ''' </summary>
    Public Function fetchstate()
        state1 = fetchcompanystate()
        Dim result As New DataTable
        Dim s As String = ""
        result = fetch_stateall()
        cmbstate.Items.Clear()
        If result.Rows.Count > 0 Then
            If Not IsDBNull(result.Rows(0)(0)) Then
                For i = 0 To result.Rows.Count - 1
                    cmbstate.Items.Add(result.Rows(i)(0))

                    ' A match is only recorded, not broken out of, so every row is still added to
                    ' the combo.
                    If result.Rows(i)(0) = state1 Then
                        s = result.Rows(i)(0)
                    End If
                Next
            End If

            If s = "" Then
                cmbstate.Text = result.Rows(0)(0)
            Else
                cmbstate.Text = s
            End If
        Else
            MsgBox("Please set state for purchase", MsgBoxStyle.Information)
        End If

    End Function

    Public Function fetch_stateall() As DataTable
        Dim dt As New DataTable
        Try
            ' Returns only active states (status 0) marked for purchase or for both uses. DISTINCT
            ' removes names that are listed more than once.
            Dim da As New SqlDataAdapter("select distinct(state) from  StateMaster where status=0 and (statein='PURCHASE' or statein='BOTH')", con.sqlcon)
            ' The shared connection is opened only if it is closed, but the Finally always closes
            ' it. A caller that had it open will find it closed afterwards.
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            da.Fill(dt)
        Catch ex As SqlException

        Finally
            con.sqlcon.Close()
        End Try
        Return dt
    End Function
    Public Sub wspleave()
        Dim tax, wspigst, ans As Double
        tax = 0
        wspigst = 0
        ans = 0
        ' Tax is the base amount in lbldis times the tax percentage. Example: base 100 and tax 18
        ' give tax 18; a wholesale price of 150 leaves 150 - 118 = 32, so the margin is 32
        ' percent.
        tax = Val(lbldis.Text.Trim) * Val(txttaxvalue.Text.Trim) / 100
        wspigst = Val(txtwsp.Text.Trim) - (Val(lbldis.Text.Trim) + tax)
        ans = wspigst / Val(lbldis.Text.Trim) * 100
        lblwcomm.Text = ""
        ' A wholesale price below base plus tax would give a negative margin, so zero is shown
        ' instead.
        If ans < 0 Then
            lblwcomm.Text = 0
        Else
            lblwcomm.Text = ans
        End If

    End Sub
    Public Sub spleave()
        Dim tax, spigst, ans As Double
        tax = 0
        spigst = 0
        ans = 0
        ' Same calculation as wspleave, but using the selling price and writing to lblcomm.
        ' Example: base 200, tax 5 and selling price 231 give 231 - 210 = 21, or 10.5 percent.
        tax = Val(lbldis.Text.Trim) * Val(txttaxvalue.Text.Trim) / 100
        spigst = Val(txtsp.Text.Trim) - (Val(lbldis.Text.Trim) + tax)
        ans = spigst / Val(lbldis.Text.Trim) * 100
        lblcomm.Text = ""
        If ans < 0 Then
            lblcomm.Text = 0
        Else
            lblcomm.Text = ans
        End If

    End Sub

End Class
