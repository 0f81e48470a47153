Imports System.Data.SqlClient

''' <summary>
''' Purchase account: a supplier's account rows (his bills and the payments made to him), a
''' payment made (Pay) or changed (Modify) in cash, by cheque or through the bank, and the account's
''' statement or one payment printed through PURCHASEACCOUNTBILL.
''' </summary>
Partial Public Class PurchaseAccountNew

    Private Sub PurchaseAccountNew_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        username = UniversalMaster.UserName
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        Dim dtf As DataTable = fc.fetch_fina_year()
        If dtf.Rows.Count > 0 Then txtfyear.Text = dtf.Rows(0)(0) & "/" & dtf.Rows(0)(1)
        cb1.Checked = True
        cb1_CheckedChanged(sender, e)
        Dim da As New SqlDataAdapter("select distinct bname from bankcreation where status=0", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        txtbank.Items.Clear()
        For Each r As DataRow In dt.Rows
            txtbank.Items.Add(r(0) & "")
        Next
        dtpPaydate.Value = Today
        dtpcdate.Value = Today
        newpayment()
        rb1.Checked = True
        paymentmode_CheckedChanged(sender, e)
        btnmodify.Enabled = False
        cbodistributer.Focus()
    End Sub

    ''' <summary>
    ''' The suppliers the purchase accounts know, offered as the name is typed.
    ''' </summary>
    Private Sub cb1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb1.CheckedChanged
        Dim dealers As New AutoCompleteStringCollection
        Dim da As New SqlDataAdapter("select distinct dealer from purchaseaccounts where status=0 and dealer is not null", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        For Each r As DataRow In dt.Rows
            dealers.Add(r(0) & "")
        Next
        cbodistributer.AutoCompleteCustomSource = dealers
        cbodistributer.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        cbodistributer.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub

    ''' <summary>
    ''' The next payment's id: the highest PURCHASEACCOUNTS slno plus one.
    ''' </summary>
    Private Sub newpayment()
        Dim cmd As New SqlCommand("select isnull(max(slno),0)+1 from purchaseaccounts", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        lblid.Text = cmd.ExecuteScalar
        con.dupcon.Close()
        txtPayment.Text = 0
        txtamt.Text = 0
        txtcno.Text = ""
        txtinv.Text = ""
        txtmodpamt.Text = 0
        txtmodchamt.Text = 0
        txtmodacno.Text = ""
    End Sub

    Private Sub cbodistributer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbodistributer.KeyDown
        If e.KeyCode = Keys.Enter And cbodistributer.Text.Trim <> "" Then
            loaddetails()
            dtpPaydate.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The supplier's account rows with his total billed, paid and balance.
    ''' </summary>
    Public Sub loaddetails()
        dgv1.Rows.Clear()
        Dim da As New SqlDataAdapter("SELECT dop,pno,actualamt,paidamt,camt,balamt,pid,pstate,cno,chdate,bankname,mode,accno,branch,particulers,refno,mangolease FROM purchaseaccounts WHERE dealer=@dealer and status=0 order by dop, slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = cbodistributer.Text.Trim.ToUpper
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count = 0 Then
            MsgBox("No such record", MsgBoxStyle.Information, "No Record")
            cbodistributer.Focus()
            Exit Sub
        End If
        Dim cols() As String = {"colPaydate1", "colPno", "colActualAmt", "colPayment1", "colcamt", "colBalAmt1", "colpid", "colpstate", "colchno", "colchdate", "colbank", "colmode", "colaccno", "colbranch", "colparticular", "colrefno", "COLLEASE"}
        Dim total, paid As Double
        For Each r As DataRow In dt.Rows
            Dim row As DataGridViewRow = dgv1.Rows(dgv1.Rows.Add())
            For c As Integer = 0 To cols.Length - 1
                row.Cells(cols(c)).Value = IIf(IsDBNull(r(c)), IIf(dt.Columns(c).DataType Is GetType(DateTime), DBNull.Value, ""), r(c))
            Next
            row.Cells("btnselect").Value = "Select"
            row.Cells("colbtnprint").Value = "Print"
            total += Val(r("actualamt") & "")
            paid += Val(r("paidamt") & "") + Val(r("camt") & "")
        Next
        txttotalamount.Text = Math.Round(total, 2)
        txttotalpaid.Text = Math.Round(paid, 2)
        txttotalbal.Text = Math.Round(total - paid, 2)
        txtBalance.Text = txttotalbal.Text
        txtactual.Text = txttotalbal.Text
        Dim cash As DataTable = getcashinhand(com.fetch_company)
        If cash.Rows.Count > 0 Then txtcashbal.Text = Math.Round(Val(cash.Rows(0)(0) & ""), 2)
    End Sub

    ' Mode of payment: rb1 cash, rb2 cheque, rb3 cash through the bank, rb4 both (cash with rb5 a
    ' cheque or rb6 cash through the bank).
    Private Sub paymentmode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged, rb2.CheckedChanged, rb3.CheckedChanged, rb4.CheckedChanged, rb5.CheckedChanged, rb6.CheckedChanged
        rb5.Enabled = rb4.Checked
        rb6.Enabled = rb4.Checked
        If rb4.Checked And Not rb5.Checked And Not rb6.Checked Then rb5.Checked = True
        Dim bankpaid As Boolean = rb2.Checked Or rb3.Checked Or rb4.Checked
        txtPayment.Enabled = rb1.Checked Or rb4.Checked
        For Each c As Control In New Control() {txtamt, txtbank, txtbranch, txtaccno}
            c.Enabled = bankpaid
        Next
        txtcno.Enabled = rb2.Checked Or (rb4.Checked And rb5.Checked)
        dtpcdate.Enabled = txtcno.Enabled
        ExpandablePanel1.Expanded = rb4.Checked
        If Not txtPayment.Enabled Then txtPayment.Text = 0
        If Not bankpaid Then txtamt.Text = 0
    End Sub

    ''' <summary>
    ''' The mode as PURCHASEACCOUNTS names it.
    ''' </summary>
    Private Function paymode() As String
        Return IIf(rb2.Checked, "Cheque", IIf(rb3.Checked, "Cash thru bank", IIf(rb4.Checked, "Both", "Cash")))
    End Function

    Private Sub txtPayment_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPayment.TextChanged, txtamt.TextChanged
        ' A payment being changed starts from the balance before it (txtactual).
        txtBalance.Text = Math.Round(Val(txtactual.Text) - Val(txtPayment.Text) - Val(txtamt.Text), 2)
    End Sub

    ''' <summary>
    ''' Enter moves on to the next box, Escape back.
    ''' </summary>
    Private Sub entry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpPaydate.KeyDown, dtpcdate.KeyDown, rb1.KeyDown, rb2.KeyDown, rb3.KeyDown, rb5.KeyDown, rb6.KeyDown, txtPayment.KeyDown, txtamt.KeyDown, txtbank.KeyDown, txtbranch.KeyDown, txtaccno.KeyDown, txtcno.KeyDown, btnPay.KeyDown
        If e.KeyCode = Keys.Enter Then
            SelectNextControl(sender, True, True, True, True)
        ElseIf e.KeyCode = Keys.Escape Then
            SelectNextControl(sender, False, True, True, True)
        End If
    End Sub

    Private Sub txtbank_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbank.SelectedIndexChanged, txtbank.Leave
        Dim branch As String = txtbranch.Text
        txtbranch.Items.Clear()
        For Each r As DataRow In getbranch_dupe(txtbank.Text.Trim).Rows
            txtbranch.Items.Add(r(0) & "")
        Next
        txtbranch.Text = branch
    End Sub

    Private Sub txtbranch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbranch.SelectedIndexChanged, txtbranch.Leave
        Dim accno As String = txtaccno.Text
        txtaccno.Items.Clear()
        For Each r As DataRow In getaccno_dupe(txtbank.Text.Trim, txtbranch.Text.Trim).Rows
            txtaccno.Items.Add(r(0) & "")
        Next
        txtaccno.Text = accno
    End Sub

    Private Sub txtaccno_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtaccno.SelectedIndexChanged
        Dim dt As DataTable = getbal_dupe(txtbank.Text.Trim, txtbranch.Text.Trim, txtaccno.Text.Trim)
        If dt.Rows.Count > 0 Then txtcbal.Text = dt.Rows(0)(0) & ""
    End Sub

    ''' <summary>
    ''' What a payment needs before it is recorded; False (with its message) when something lacks.
    ''' </summary>
    Private Function paymentready() As Boolean
        If cbodistributer.Text.Trim = "" Or dgv1.Rows.Count <= 1 Then
            MsgBox("Please enter the distributer's name and press Enter", MsgBoxStyle.Information, "Distributer")
            cbodistributer.Focus()
        ElseIf Not IsNumeric(txtPayment.Text) Or Not IsNumeric(txtamt.Text) Or Val(txtPayment.Text) + Val(txtamt.Text) <= 0 Then
            MsgBox("Please enter the payment details!", MsgBoxStyle.Information, "Payment")
            If txtPayment.Enabled Then txtPayment.Focus() Else txtamt.Focus()
        ElseIf Val(txtamt.Text) > 0 And (txtbank.Text.Trim = "" Or txtbranch.Text.Trim = "" Or txtaccno.Text.Trim = "") Then
            MsgBox("Please select the bank, branch and account number", MsgBoxStyle.Information, "Bank")
            txtbank.Focus()
        ElseIf txtcno.Enabled And txtcno.Text.Trim = "" Then
            MsgBox("please enter the cheque number", MsgBoxStyle.Information, "Cheque")
            txtcno.Focus()
        Else
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Records the payment: the account row, the cash in hand and its expense entry, the cheque or
    ''' bank payment, and the supplier's creditor balance, in one transaction; then the cash and bank
    ''' histories.
    ''' </summary>
    Private Sub btnPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPay.Click
        If Usr.Right_To_Add_Trn = False Then
            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not paymentready() Then Exit Sub
        Dim pid As Integer = CInt(lblid.Text)
        Try
            con1.Open()
            trans = con1.BeginTransaction
            Dim cmd As New SqlCommand("insert into purchaseaccounts(pno,dop,dealer,dealercode,actualamt,paidamt,balamt,camt,billno,billamt,cno,bankname,mode,pid,pstate,chdate,branch,accno,fina_year,particulers,refno,mangolease,sstatus,status,acc_type) values(@pno,@dop,@dealer,@dealercode,0,@paidamt,@balamt,@camt,@pno,0,@cno,@bankname,@mode,@pid,1,@chdate,@branch,@accno,@fina_year,'Payment',@refno,@mangolease,0,0,0)", con1, trans)
            paymentvalues(cmd)
            cmd.Parameters.Add("@dealercode", SqlDbType.VarChar, 50).Value = op.getdealercode(cbodistributer.Text.Trim)
            cmd.Parameters.Add("@mangolease", SqlDbType.VarChar, 50).Value = IIf(chkLease.Checked, chkLease.Text, IIf(leaseOrNot.Trim = "Party", "Party", "NO"))
            cmd.ExecuteNonQuery()
            post(pid)
            trans.Commit()
            con1.Close()
        Catch ex As Exception
            If trans IsNot Nothing AndAlso trans.Connection IsNot Nothing Then trans.Rollback()
            con1.Close()
            MsgBox(ex.Message)
            Exit Sub
        End Try
        histories(pid)
        MsgBox("Payment details entered sucessfully to the database!", MsgBoxStyle.Information, "Entered Sucessfully")
        loaddetails()
        newpayment()
    End Sub

    Private Sub paymentvalues(ByVal cmd As SqlCommand)
        cmd.Parameters.Add("@pno", SqlDbType.VarChar, 50).Value = "PA" & lblid.Text
        cmd.Parameters.Add("@dop", SqlDbType.DateTime).Value = dtpPaydate.Value.Date
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 200).Value = cbodistributer.Text.Trim.ToUpper
        cmd.Parameters.Add("@paidamt", SqlDbType.Money).Value = Val(txtPayment.Text)
        cmd.Parameters.Add("@camt", SqlDbType.Money).Value = Val(txtamt.Text)
        cmd.Parameters.Add("@balamt", SqlDbType.Money).Value = Val(txtBalance.Text)
        cmd.Parameters.Add("@cno", SqlDbType.VarChar, 300).Value = IIf(txtcno.Enabled, txtcno.Text.Trim, "nill")
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 300).Value = IIf(Val(txtamt.Text) > 0, txtbank.Text.Trim.ToUpper, "")
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = txtbranch.Text.Trim.ToUpper
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = txtaccno.Text.Trim.ToUpper
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime).Value = dtpcdate.Value.Date
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 300).Value = paymode()
        cmd.Parameters.Add("@pid", SqlDbType.BigInt).Value = CLng(lblid.Text)
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
        cmd.Parameters.Add("@refno", SqlDbType.VarChar, 500).Value = txtinv.Text.Trim
    End Sub

    ''' <summary>
    ''' The payment's postings inside trans: cash paid leaves the cash in hand with an expense
    ''' entry; a cheque is listed in BANK_DETAILS to be passed; cash paid through the bank is listed
    ''' there as cleared and taken from the account's balance; then the creditor's balance.
    ''' </summary>
    Private Sub post(ByVal pid As Integer)
        Dim who As String = cbodistributer.Text.Trim.ToUpper
        Dim paid As Double = Val(txtPayment.Text)
        Dim bankamt As Double = Val(txtamt.Text)
        If paid > 0 Then
            updatecashstatusfordelete_formodify(com.fetch_company, paid)
            oe.insertotherexpenseswithidduplicate("PA" & pid, dtpPaydate.Value.Date, paid, who & "-Purchase Accounts by cash", "Debit", "Purchase Accounts", pid, "ca" & generate_otherexp_Id(), txtfyear.Text.Trim, trans, con1)
        End If
        If bankamt > 0 Then
            Dim bankcash As Integer = IIf(rb3.Checked Or (rb4.Checked And rb6.Checked), 1, 0)
            bank.insertdetailsordinary_dup("PA" & pid, dtpPaydate.Value.Date, who & "-Purchase Accounts", bankamt, "Debit", txtbank.Text.Trim.ToUpper, dtpcdate.Value.Date, IIf(txtcno.Enabled, txtcno.Text.Trim, "nill"), 1, "False", bankcash, 1 - bankcash, txtbranch.Text.Trim.ToUpper, txtaccno.Text.Trim.ToUpper, "Purchase Accounts", pid, txtfyear.Text.Trim, trans, con1)
            If bankcash = 1 Then updatebalance(txtbank.Text.Trim.ToUpper, txtbranch.Text.Trim.ToUpper, txtaccno.Text.Trim.ToUpper, bankamt)
        End If
        pur.modifysundrydetailsduplicate(who, pur.getbalancepurchaseaccountsduplicate(who, "Creditor", con1, trans), "Creditor", con1, trans)
        insertactivitydetailsWithTrans(Now.Date, Now.TimeOfDay.ToString, username, "Purchase Accounts: " & who & " Cash:" & paid & " Bank:" & bankamt, "Purchase Accounts", "PA" & pid, paid + bankamt, " ")
    End Sub

    ''' <summary>
    ''' The cash and bank histories of a payment, written once it is committed.
    ''' </summary>
    Private Sub histories(ByVal pid As Integer)
        Dim who As String = cbodistributer.Text.Trim.ToUpper
        If Val(txtPayment.Text) > 0 Then addcashtransaction(generate_cashTrasaction_Id(), dtpPaydate.Value.Date, 0, Val(txtPayment.Text), "PA" & pid, who & "-Purchase Accounts", txtfyear.Text.Trim)
        If Val(txtamt.Text) > 0 And (rb3.Checked Or (rb4.Checked And rb6.Checked)) Then
            addTransation(generate_Trasaction_Id(), getBankId(txtbank.Text.Trim.ToUpper, txtbranch.Text.Trim.ToUpper), txtbank.Text.Trim.ToUpper, txtbranch.Text.Trim.ToUpper, dtpPaydate.Value.Date, txtaccno.Text.Trim.ToUpper, Val(txtamt.Text), 0, 0, "PA" & pid, who & "-Purchase Accounts through bank", txtfyear.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' Select takes a payment row into the boxes for Modify; Print prints that payment.
    ''' </summary>
    Private Sub dgv1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellContentClick
        If e.RowIndex < 0 OrElse dgv1.Rows(e.RowIndex).IsNewRow Then Exit Sub
        Dim r As DataGridViewRow = dgv1.Rows(e.RowIndex)
        If dgv1.Columns(e.ColumnIndex).Name = "colbtnprint" Then
            printaccount(New DataGridViewRow() {r})
            Exit Sub
        End If
        If dgv1.Columns(e.ColumnIndex).Name <> "btnselect" Then Exit Sub
        If Val(r.Cells("colpid").Value & "") = 0 Then
            MsgBox("A purchase bill is changed in the purchase entry", MsgBoxStyle.Information)
            Exit Sub
        End If
        lblid.Text = r.Cells("colpid").Value
        dtpPaydate.Value = r.Cells("colPaydate1").Value
        Dim m As String = r.Cells("colmode").Value & ""
        rb2.Checked = (m = "Cheque")
        rb3.Checked = (m = "Cash thru bank")
        rb4.Checked = (m = "Both")
        rb1.Checked = Not (rb2.Checked Or rb3.Checked Or rb4.Checked)
        If rb4.Checked Then
            rb5.Checked = (r.Cells("colchno").Value & "" <> "nill")
            rb6.Checked = Not rb5.Checked
        End If
        txtPayment.Text = Val(r.Cells("colPayment1").Value & "")
        txtamt.Text = Val(r.Cells("colcamt").Value & "")
        txtcno.Text = r.Cells("colchno").Value & ""
        If Not IsDBNull(r.Cells("colchdate").Value) Then dtpcdate.Value = r.Cells("colchdate").Value
        txtbank.Text = r.Cells("colbank").Value & ""
        txtbranch.Text = r.Cells("colbranch").Value & ""
        txtaccno.Text = r.Cells("colaccno").Value & ""
        txtinv.Text = r.Cells("colrefno").Value & ""
        txtmodpamt.Text = txtPayment.Text
        txtmodchamt.Text = IIf(rb3.Checked Or (rb4.Checked And rb6.Checked), txtamt.Text, 0)
        txtmodacno.Text = txtaccno.Text
        ' The row's own amounts come back into the balance it is checked against.
        txtactual.Text = Math.Round(Val(txttotalbal.Text) + Val(txtPayment.Text) + Val(txtamt.Text), 2)
        txtPayment_TextChanged(sender, e)
        btnPay.Enabled = False
        btnmodify.Enabled = True
    End Sub

    ''' <summary>
    ''' The transaction history row of a payment made through the bank, or "" when it has none.
    ''' </summary>
    Private Function gettransid(ByVal payid As String) As String
        Dim cmd As New SqlCommand("select transid from TranscationHistory where status=0 and payid=@payid", con1, trans)
        cmd.Parameters.Add("@payid", SqlDbType.VarChar, 200).Value = payid
        Dim o As Object = cmd.ExecuteScalar
        Return IIf(o Is Nothing OrElse IsDBNull(o), "", o & "")
    End Function

    ''' <summary>
    ''' Changes the payment picked in the grid: its old postings are taken back and the new ones
    ''' made, in one transaction.
    ''' </summary>
    Private Sub btnmodify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodify.Click
        If Usr.Right_To_Mod_Trn = False Then
            MsgBox("You Have No Rights To Modify Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not paymentready() Then Exit Sub
        Dim pid As Integer = CInt(lblid.Text)
        Dim transid As String = ""
        Try
            con1.Open()
            trans = con1.BeginTransaction
            ' The old cash paid, expense entry and bank payment are taken back.
            If Val(txtmodpamt.Text) > 0 Then
                updatecashstatus_formodify(com.fetch_company, Val(txtmodpamt.Text))
                deletecashtrans("PA" & pid)
            End If
            deleteotherexpreport(pid)
            transid = gettransid(pid)
            If Val(txtmodchamt.Text) > 0 And transid <> "" Then modifybalance_formodify(txtmodacno.Text.Trim.ToUpper, Val(txtmodchamt.Text))
            Dim del As New SqlCommand("delete from bank_details where id=@id", con1, trans)
            del.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = "PA" & pid
            del.ExecuteNonQuery()
            oe.update_purchseaccount_orig1(cbodistributer.Text.Trim.ToUpper, Val(txtBalance.Text), Val(txtPayment.Text), Val(txtamt.Text), dtpPaydate.Value.Date, pid, IIf(txtcno.Enabled, txtcno.Text.Trim, "nill"), IIf(Val(txtamt.Text) > 0, txtbank.Text.Trim.ToUpper, ""), paymode(), txtbranch.Text.Trim.ToUpper, txtaccno.Text.Trim.ToUpper, dtpcdate.Value.Date, txtfyear.Text.Trim, txtinv.Text.Trim, "", con1, trans)
            post(pid)
            trans.Commit()
            con1.Close()
        Catch ex As Exception
            If trans IsNot Nothing AndAlso trans.Connection IsNot Nothing Then trans.Rollback()
            con1.Close()
            MsgBox(ex.Message)
            Exit Sub
        End Try
        If transid <> "" Then deletetrans(transid)
        histories(pid)
        MsgBox("Payment details modified sucessfully", MsgBoxStyle.Information, "Modified")
        btnmodify.Enabled = False
        btnPay.Enabled = True
        loaddetails()
        newpayment()
    End Sub

    Private Sub btnrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrefresh.Click
        dgv1.Rows.Clear()
        For Each t As TextBox In {cbodistributer, txttotalamount, txttotalpaid, txttotalbal, txtBalance, txtactual, txtcbal}
            t.Clear()
        Next
        txtbank.Text = "" : txtbranch.Text = "" : txtaccno.Text = ""
        newpayment()
        rb1.Checked = True
        btnPay.Enabled = True
        btnmodify.Enabled = False
        cbodistributer.Focus()
    End Sub

    Private Sub btnprint1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint1.Click, btn8EPrint1.Click, btnNormalPrint.Click, BtnPrint.Click
        If dgv1.Rows.Count <= 1 Then
            MsgBox("Please enter the distributer's name and press Enter", MsgBoxStyle.Information, "Distributer")
            Exit Sub
        End If
        Dim rows As New List(Of DataGridViewRow)
        For Each r As DataGridViewRow In dgv1.Rows
            If Not r.IsNewRow Then rows.Add(r)
        Next
        printaccount(rows.ToArray)
    End Sub

    ''' <summary>
    ''' Puts the rows into PURCHASEACCOUNTBILL with their totals, then prints them at once when the
    ''' company prints directly, else shows them in the preview.
    ''' </summary>
    Private Sub printaccount(ByVal rows() As DataGridViewRow)
        Dim actual, cashpaid, bankpaid As Double
        For Each r As DataGridViewRow In rows
            actual += Val(r.Cells("colActualAmt").Value & "")
            cashpaid += Val(r.Cells("colPayment1").Value & "")
            bankpaid += Val(r.Cells("colcamt").Value & "")
        Next
        Dim cmd As New SqlCommand("truncate table purchaseaccountbill", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        cmd.ExecuteNonQuery()
        For Each r As DataGridViewRow In rows
            cmd = New SqlCommand("insert into purchaseaccountbill(pno,dealer,dop,paidamt,actualamt,balamt,camt,billno,cno,bankname,exrapayment,mod,chdate,fright,discount,branch,accno,particulers,totcashpay,totcamt,totalpayment,totalamt,totalbalance) values(@pno,@dealer,@dop,@paidamt,@actualamt,@balamt,@camt,@pno,@cno,@bankname,0,@mod,@chdate,0,0,@branch,@accno,@particulers,@totcashpay,@totcamt,@totalpayment,@totalamt,@totalbalance)", con.dupcon)
            With cmd.Parameters
                .AddWithValue("@pno", r.Cells("colPno").Value & "")
                .AddWithValue("@dealer", cbodistributer.Text.Trim.ToUpper)
                .AddWithValue("@dop", r.Cells("colPaydate1").Value)
                .AddWithValue("@paidamt", Val(r.Cells("colPayment1").Value & ""))
                .AddWithValue("@actualamt", Val(r.Cells("colActualAmt").Value & ""))
                .AddWithValue("@balamt", Val(r.Cells("colBalAmt1").Value & ""))
                .AddWithValue("@camt", Val(r.Cells("colcamt").Value & ""))
                .AddWithValue("@cno", r.Cells("colchno").Value & "")
                .AddWithValue("@bankname", r.Cells("colbank").Value & "")
                .AddWithValue("@mod", r.Cells("colmode").Value & "")
                .AddWithValue("@chdate", r.Cells("colchdate").Value)
                .AddWithValue("@branch", r.Cells("colbranch").Value & "")
                .AddWithValue("@accno", r.Cells("colaccno").Value & "")
                .AddWithValue("@particulers", r.Cells("colparticular").Value & "")
                .AddWithValue("@totcashpay", cashpaid)
                .AddWithValue("@totcamt", bankpaid)
                .AddWithValue("@totalpayment", cashpaid + bankpaid)
                .AddWithValue("@totalamt", actual)
                .AddWithValue("@totalbalance", actual - cashpaid - bankpaid)
            End With
            cmd.ExecuteNonQuery()
        Next
        con.dupcon.Close()
        If op.selecttype(com.fetch_company).Rows(0)(0) & "" = "Direct" Then
            Dim voucher As New VoucherPayment
            voucher.Crediters_print_dup()
        Else
            printpurchaseAccount.Show()
            printpurchaseAccount.PrintCreditors()
        End If
    End Sub
End Class
