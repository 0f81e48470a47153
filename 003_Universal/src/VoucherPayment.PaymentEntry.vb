Imports System.Data.SqlClient

''' <summary>
''' The voucher payment's entry: a ledger picked by name (Enter lists its rows), a payment in
''' cash, by cheque or both saved as a row of FX_PURCHASEACCOUNTS (its cheque also in BANK_DETAILS),
''' and a row picked from the list for Modify.
''' </summary>
Partial Public Class VoucherPayment
    Inherits System.Windows.Forms.Form

    Private Sub VoucherPayment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        cb1.Checked = True
        Dim dtt As DataTable = fc.fetch_fina_year()
        If dtt.Rows.Count > 0 Then
            txtfyear.Text = dtt.Rows(0).Item(0) & "/" & dtt.Rows(0).Item(1)
        End If
        Dim names As New AutoCompleteStringCollection
        Dim dtn As New DataTable
        Dim da As New SqlDataAdapter("select distinct dealer from fx_purchaseaccounts where status=0 and acc_type='1' and sstatus=1", con.dupcon)
        da.Fill(dtn)
        For Each r As DataRow In dtn.Rows
            names.Add(r(0) & "")
        Next
        cbodistributer.AutoCompleteCustomSource = names
        cbodistributer.AutoCompleteMode = AutoCompleteMode.Suggest
        cbodistributer.AutoCompleteSource = AutoCompleteSource.CustomSource
        Dim bk As New DataTable
        Dim dab As New SqlDataAdapter("select distinct(bname) from bankcreation where status=0", con.dupcon)
        dab.Fill(bk)
        For Each r As DataRow In bk.Rows
            txtbank.Items.Add(r(0))
        Next
        clearentry()
    End Sub

    Private Sub clearentry()
        rb1.Checked = True
        txtPayment.Text = "0"
        txtamt.Text = "0"
        txtcno.Text = ""
        txtaccno.Text = ""
        txtbranch.Text = ""
        dtpPaydate.Value = Date.Today
        dtpcdate.Value = Date.Today
        lblid.Text = "0"
        btnPay.Enabled = True
        btnmodify.Enabled = False
        paymode(Nothing, Nothing)
    End Sub

    Private Sub cbodistributer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbodistributer.KeyDown
        If e.KeyCode = Keys.Enter AndAlso cbodistributer.Text.Trim <> "" Then
            listrows()
            txtPayment.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The ledger's rows and totals; the ledger type decides which way the paid sum counts.
    ''' </summary>
    Private Sub listrows()
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        FindLedgerType()
        FetchSalesAccount()
        con.dupcon.Close()
    End Sub

    ''' <summary>
    ''' Cash takes the cash box, Cheque the bank boxes, Both all of them.
    ''' </summary>
    Private Sub paymode(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged, rb2.CheckedChanged, rb4.CheckedChanged
        Dim cash As Boolean = Not rb2.Checked
        Dim bank As Boolean = rb2.Checked Or rb4.Checked
        txtPayment.Enabled = cash
        If Not cash Then txtPayment.Text = "0"
        For Each c As Control In New Control() {txtamt, txtcno, txtbank, txtbranch, txtaccno, dtpcdate}
            c.Enabled = bank
        Next
        If Not bank Then txtamt.Text = "0"
    End Sub

    Private Function mode() As String
        Return IIf(rb2.Checked, "Cheque", IIf(rb4.Checked, "Both", "Cash"))
    End Function

    Private Function paymentvalid() As Boolean
        If cbodistributer.Text.Trim = "" Or cbodistributer.Enabled Then
            MsgBox("Please enter the account name and press Enter", MsgBoxStyle.Information)
            cbodistributer.Focus()
            Return False
        End If
        If Not IsNumeric(txtPayment.Text) Or Not IsNumeric(txtamt.Text) Or Val(txtPayment.Text) + Val(txtamt.Text) <= 0 Then
            MsgBox("Please enter the amount", MsgBoxStyle.Information)
            txtPayment.Focus()
            Return False
        End If
        If Val(txtamt.Text) > 0 And txtcno.Text.Trim = "" Then
            MsgBox("Please enter the cheque no.", MsgBoxStyle.Information)
            txtcno.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub btnPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPay.Click
        If Usr.Right_To_Add_Trn = False Then
            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not paymentvalid() Then Exit Sub
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim pid As String = "VP" & gen_id_dup()
        con.dupcon.Close()
        Dim cmd As New SqlCommand("insert into fx_purchaseaccounts(dealer,dop,paidamt,camt,balamt,mode,cno,bankname,branch,accno,chdate,pid,pno,pstate,fina_year,particulers,acc_type,sstatus,status) values(@dealer,@dop,@paidamt,@camt,@balamt,@mode,@cno,@bankname,@branch,@accno,@chdate,@pid,@pid,1,@fina_year,@particulers,'1',0,0)", con1)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = cbodistributer.Text.Trim.ToUpper
        cmd.Parameters.Add("@dop", SqlDbType.DateTime).Value = dtpPaydate.Value.Date
        cmd.Parameters.Add("@paidamt", SqlDbType.Money).Value = Val(txtPayment.Text)
        cmd.Parameters.Add("@camt", SqlDbType.Money).Value = Val(txtamt.Text)
        cmd.Parameters.Add("@balamt", SqlDbType.Money).Value = Val(txttotalbal.Text) - Val(txtPayment.Text) - Val(txtamt.Text)
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = mode()
        cmd.Parameters.Add("@cno", SqlDbType.VarChar, 100).Value = txtcno.Text.Trim
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = IIf(Val(txtamt.Text) > 0, txtbank.Text.Trim, "")
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = txtbranch.Text.Trim
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = txtaccno.Text.Trim
        cmd.Parameters.Add("@chdate", SqlDbType.VarChar, 100).Value = dtpcdate.Value.ToShortDateString
        cmd.Parameters.Add("@pid", SqlDbType.VarChar, 100).Value = pid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
        cmd.Parameters.Add("@particulers", SqlDbType.VarChar, 500).Value = "Payment"
        Dim n As Integer
        Try
            con1.Open()
            trans = con1.BeginTransaction
            cmd.Transaction = trans
            n = cmd.ExecuteNonQuery
            ' A cheque is listed in BANK_DETAILS as a voucher's (acc_type 1), where Voucher Cheques
            ' passes it into the bank.
            If Val(txtamt.Text) > 0 Then bank.insertdetailsoriginalPANew(pid, dtpPaydate.Value.Date, cbodistributer.Text.Trim.ToUpper & "-Voucher Payment", Val(txtamt.Text), "Debit", txtbank.Text.Trim, txtcno.Text.Trim, dtpcdate.Value.Date, 1, "False", 0, 1, pid, txtbranch.Text.Trim, txtaccno.Text.Trim, "Voucher Payment", txtfyear.Text.Trim, con1, trans)
            trans.Commit()
            con1.Close()
        Catch ex As Exception
            If trans IsNot Nothing AndAlso trans.Connection IsNot Nothing Then trans.Rollback()
            con1.Close()
            MsgBox(ex.Message)
            Exit Sub
        End Try
        If n = 1 Then
            act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, UniversalMaster.UserName, "Voucher Payment to " & cbodistributer.Text, "Voucher Payment", pid, Val(txtPayment.Text) + Val(txtamt.Text), " ")
            MsgBox("Payment saved successfully", MsgBoxStyle.Information)
            listrows()
            clearentry()
        End If
    End Sub

    Private Sub dgv1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellContentClick
        If e.RowIndex < 0 OrElse dgv1.Rows(e.RowIndex).IsNewRow OrElse dgv1.Columns(e.ColumnIndex).Name <> "btnselect" Then Exit Sub
        Dim r As DataGridViewRow = dgv1.Rows(e.RowIndex)
        If r.Cells("colpid").Value & "" = "" Then
            MsgBox("Cannot modify", MsgBoxStyle.Information)
            Exit Sub
        End If
        lblid.Text = r.Cells("colpid").Value
        dtpPaydate.Value = r.Cells("colPaydate1").Value
        rb1.Checked = (r.Cells("colmode").Value & "" = "Cash")
        rb2.Checked = (r.Cells("colmode").Value & "" = "Cheque")
        rb4.Checked = (r.Cells("colmode").Value & "" = "Both")
        txtPayment.Text = Val(r.Cells("colPayment1").Value & "")
        txtamt.Text = Val(r.Cells("colcamt").Value & "")
        txtcno.Text = r.Cells("colchno").Value & ""
        txtbank.Text = r.Cells("colbank").Value & ""
        txtbranch.Text = r.Cells("colbranch").Value & ""
        txtaccno.Text = r.Cells("colaccno").Value & ""
        ' The row's own amounts come back into the balance it is checked against.
        txttotalbal.Text = Val(txttotalbal.Text) + Val(txtPayment.Text) + Val(txtamt.Text)
        btnPay.Enabled = False
        btnmodify.Enabled = True
    End Sub

    Private Sub btnmodify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodify.Click
        If Usr.Right_To_Mod_Trn = False Then
            MsgBox("You Have No Rights To Modify Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not paymentvalid() Then Exit Sub
        If con1.State = ConnectionState.Closed Then con1.Open()
        trans = con1.BeginTransaction
        Try
            Dim n As Integer = update_purchseaccount_orig1(cbodistributer.Text.Trim.ToUpper, Val(txttotalbal.Text) - Val(txtPayment.Text) - Val(txtamt.Text), Val(txtPayment.Text), Val(txtamt.Text), dtpPaydate.Value.Date, lblid.Text, txtcno.Text.Trim, IIf(Val(txtamt.Text) > 0, txtbank.Text.Trim, ""), mode(), txtbranch.Text.Trim, txtaccno.Text.Trim, dtpcdate.Value.Date, txtfyear.Text.Trim, con1, trans)
            trans.Commit()
            con1.Close()
            If n > 0 Then
                MsgBox("Payment modified successfully", MsgBoxStyle.Information)
                listrows()
                clearentry()
            End If
        Catch ex As Exception
            trans.Rollback()
            con1.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrefresh.Click
        dgv1.Rows.Clear()
        cbodistributer.Enabled = True
        cbodistributer.Text = ""
        txttotalamount.Text = ""
        txttotalpaid.Text = ""
        txttotalbal.Text = ""
        txtBalance.Text = ""
        clearentry()
        cbodistributer.Focus()
    End Sub
End Class
