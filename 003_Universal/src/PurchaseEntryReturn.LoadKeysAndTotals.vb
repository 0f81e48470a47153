Imports System.Data.SqlClient

''' <summary>
''' The debit note's start, keys, totals and unit price field.
''' </summary>
Partial Public Class PurchaseEntryReturn
    Inherits System.Windows.Forms.Form

    Private Sub PurchaseEntryReturn_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        username = UniversalMaster.UserName
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim())
        state = fetchcompanystate()
        stcode = fetchcompanystatecode()
        Dim dt As DataTable = op.selecttype(com.fetch_company())
        If dt.Rows.Count = 0 Then
            MsgBox("Please complete the company settings", MsgBoxStyle.Information)
            Exit Sub
        End If
        SoftType = dt.Rows(0)(9) & ""
        ' The line entry reads the company's settings row from dtDec, as the purchase entry's does.
        dtDec = dt
        Try
            AfterTax = dt.Rows(0)(36)
        Catch ex As Exception
        End Try
        decNo = 2
        FormatStr = "0.00"
        cmbDecimals.Text = decNo
        cb1.Checked = True
        cb1.Enabled = False
        Dim dtf As DataTable = fc.fetch_fina_year()
        If dtf.Rows.Count > 0 Then
            txtfyear.Text = dtf.Rows(0)(0) & "/" & dtf.Rows(0)(1)
        Else
            MsgBox("Please set the financial year", MsgBoxStyle.Information)
        End If
        fillstates(cmbstate)
        cmbstate.Text = state
        dtppDate.Value = Today
        dtpcdate.Value = Today
        rb1.Checked = True
        txtdis.Text = 0
        txtfright.Text = 0
        txtcamt.Text = 0
        btnmodify.Enabled = False
        btnPurchase.Enabled = True
        ' The form's keys (Ctrl+S, Ctrl+F, F5) reach it from whichever box has the focus.
        KeyPreview = True
        lblDbNo.Text = nextdbnno()
        DTDnNo.Value = Today
        txtsearchpno.Focus()
    End Sub

    Private Sub PurchaseEntryReturn_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Suppliers entered in another window since the last visit are offered too.
        txtDistributer.AutoCompleteCustomSource = op.autocompletedealerdup()
    End Sub

    Private Sub PurchaseEntryReturn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.S AndAlso btnPurchase.Enabled Then
            btnPurchase.PerformClick()
        ElseIf e.KeyCode = Keys.F5 Then
            btnrefresh.PerformClick()
        ElseIf e.Control AndAlso e.KeyCode = Keys.F AndAlso ActiveControl IsNot ComboBoxEx1 Then
            showsearch()
        End If
    End Sub

    ''' <summary>
    ''' Debit note total and balance from the net value, tax, freight, round-off, cesses and
    ''' discount, as the purchase entry works them out.
    ''' </summary>
    Sub changesforRounding()
        Try
            txtTAmt.Text = Format(Val(txtnetvalue.Text) + Val(txttax.Text) + Val(txtfright.Text) + Val(txtroundoff.Text) + Val(txtcess.Text) + Val(txtEcess.Text) + Val(txtHcess.Text) - Val(txtdis.Text), FormatStr)
            txtBAmt.Text = Format(Val(txtoldbalance.Text) + Val(txtTAmt.Text) - Val(txtPAmt.Text) - Val(txtcamt.Text), FormatStr)
            If txtPAmt.Text.Trim = "" Then txtPAmt.Text = 0
        Catch ex As Exception
        End Try
    End Sub

    Sub changes()
        changesforRounding()
    End Sub

    Private Sub txtup_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtup.TextChanged
        If txtup.Text = "" Or Not IsNumeric(txtup.Text) Then
            txtup.Text = 0
        End If
        lblcomm.Text = 0
        lblwcomm.Text = 0
        lbldis.Text = 0
        NetVal = 0
    End Sub
End Class
