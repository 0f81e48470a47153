Imports System.Data.SqlClient

''' <summary>
''' Sales accounts: a customer's account rows (his bills and the payments received), a payment
''' received (Pay) or changed (Modify) in cash, by cheque or into the bank, and the account's
''' statement printed or previewed.
''' </summary>
Partial Public Class salesaccounts1

    Private Sub salesaccounts1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        username = UniversalMaster.UserName
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        cb1.Checked = True
        txtfyear.Text = financialyear()
        Dim customers As New AutoCompleteStringCollection
        Dim da As New SqlDataAdapter("select distinct customer from salesaccounts where status=0 and customer is not null", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        For Each r As DataRow In dt.Rows
            customers.Add(r(0) & "")
        Next
        cbodistributer.AutoCompleteCustomSource = customers
        cbodistributer.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        cbodistributer.AutoCompleteSource = AutoCompleteSource.CustomSource
        da = New SqlDataAdapter("select distinct bname from bankcreation where status=0", con.dupcon)
        dt = New DataTable
        da.Fill(dt)
        txtbank.Items.Clear()
        For Each r As DataRow In dt.Rows
            txtbank.Items.Add(r(0) & "")
        Next
        dtpPaydate.Value = Today
        dtpcdate.Value = Today
        newreceipt()
        rb1.Checked = True
        paymentmode_CheckedChanged(sender, e)
        btnmodify.Enabled = False
        cbodistributer.Focus()
    End Sub

    ''' <summary>
    ''' The next receipt: its id (the highest SALESACCOUNTS slno plus one) is also its number.
    ''' </summary>
    Private Sub newreceipt()
        lblid.Text = sp.gen_id_dup()
        txtrecno.Text = lblid.Text
        txtPayment.Text = 0
        txtcamt.Text = 0
        txtcno.Text = ""
        txtNarr.Text = ""
        txtRefNo.Text = ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        newreceipt()
    End Sub

    Private Sub cbodistributer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbodistributer.KeyDown
        If e.KeyCode = Keys.Enter And cbodistributer.Text.Trim <> "" Then
            loaddetails()
            dtpPaydate.Focus()
        End If
    End Sub

    Private Sub cbodistributer_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbodistributer.Leave
        If cbodistributer.Text.Trim <> "" And dgv1.Rows.Count <= 1 Then loaddetails()
    End Sub

    ''' <summary>
    ''' The customer's account rows with his total billed, paid and balance.
    ''' </summary>
    Public Sub loaddetails()
        dgv1.Rows.Clear()
        Dim da As New SqlDataAdapter("SELECT dop,invoiceno,actualamt,paidamt,camt,balamt,sid,sstate,bankname,chno,chdate,mode,accno,branch,particulers,narration,ref_no FROM salesaccounts WHERE customer=@customer and status=0 order by dop, slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = cbodistributer.Text.Trim.ToUpper
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count = 0 Then
            MsgBox("No such record", MsgBoxStyle.Information, "No Record")
            cbodistributer.Focus()
            Exit Sub
        End If
        Dim cols() As String = {"colPaydate1", "colInvoiceNo", "colActualAmt", "colPayment1", "colcamt", "colBalAmt1", "colsid", "colsstate", "colbank", "colchno", "colchdate", "colmode", "colaccno", "colbranch", "colParticulers", "colNarration", "colRefNo"}
        For Each r As DataRow In dt.Rows
            Dim row As DataGridViewRow = dgv1.Rows(dgv1.Rows.Add())
            For c As Integer = 0 To cols.Length - 1
                If IsDBNull(r(c)) Then
                    row.Cells(cols(c)).Value = IIf(dt.Columns(c).DataType Is GetType(String), "", IIf(dt.Columns(c).DataType Is GetType(DateTime), DBNull.Value, 0))
                Else
                    row.Cells(cols(c)).Value = IIf(dt.Columns(c).DataType Is GetType(Boolean), r(c).ToString, r(c))
                End If
            Next
        Next
        Dim list1 As ArrayList = op.loadtotalssalesaccountsduplicate(cbodistributer.Text.Trim.ToUpper)
        txttotalamount.Text = Math.Round(list1(0), 2)
        txttotalbal.Text = Math.Round(list1(1), 2)
        txttotalpaid.Text = Math.Round(Val(txttotalamount.Text) - Val(txttotalbal.Text), 2)
        txtBalance.Text = txttotalbal.Text
        Dim cash As DataTable = getcashinhand(com.fetch_company)
        If cash.Rows.Count > 0 Then txtcashbal.Text = Math.Round(Val(cash.Rows(0)(0) & ""), 2)
    End Sub

    ''' <summary>
    ''' The latest date the customer's account moved; today when it has none.
    ''' </summary>
    Function fetchmaxdate(ByVal customer As String) As Date
        Dim cmd As New SqlCommand("select max(dop) from salesaccounts where customer=@customer and status=0", con.dupcon)
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = customer.Trim.ToUpper
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim o As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        Return IIf(o Is Nothing OrElse IsDBNull(o), Today, o)
    End Function

    ' Mode of payment: rb1 cash, rb2 cheque, rb3 cash into the bank, rb4 both (cash with rb5 a
    ' cheque or rb6 cash into the bank).
    Private Sub paymentmode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged, rb2.CheckedChanged, rb3.CheckedChanged, rb4.CheckedChanged, rb5.CheckedChanged, rb6.CheckedChanged
        rb5.Enabled = rb4.Checked
        rb6.Enabled = rb4.Checked
        If rb4.Checked And Not rb5.Checked And Not rb6.Checked Then rb5.Checked = True
        Dim bank As Boolean = rb2.Checked Or rb3.Checked Or rb4.Checked
        txtPayment.Enabled = rb1.Checked Or rb4.Checked
        txtcamt.Enabled = bank
        txtbank.Enabled = bank
        txtbranch.Enabled = bank
        txtaccno.Enabled = bank
        txtcno.Enabled = rb2.Checked Or (rb4.Checked And rb5.Checked)
        dtpcdate.Enabled = txtcno.Enabled
        ExpandablePanel1.Expanded = bank
        If Not txtPayment.Enabled Then txtPayment.Text = 0
        If Not bank Then txtcamt.Text = 0
        ' The mode as SALESACCOUNTS names it.
        mode = IIf(rb2.Checked, "Checque thru bank", IIf(rb3.Checked, "Cash thru bank", IIf(rb4.Checked, "Both", "Cash")))
    End Sub

    Private Sub txtPayment_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPayment.TextChanged, txtcamt.TextChanged
        ' A receipt being changed starts from the balance before it (txtactual).
        txtBalance.Text = Math.Round(Val(IIf(btnmodify.Enabled, txtactual.Text, txttotalbal.Text)) - Val(txtPayment.Text) - Val(txtcamt.Text), 2)
    End Sub

    Private Sub txtbank_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbank.SelectedIndexChanged
        txtbranch.Items.Clear()
        txtbranch.Text = ""
        For Each r As DataRow In getbranch_dupe(txtbank.Text).Rows
            txtbranch.Items.Add(r(0) & "")
        Next
    End Sub

    Private Sub txtbranch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbranch.SelectedIndexChanged
        txtaccno.Items.Clear()
        txtaccno.Text = ""
        For Each r As DataRow In getaccno_dupe(txtbank.Text, txtbranch.Text).Rows
            txtaccno.Items.Add(r(0) & "")
        Next
    End Sub

    Private Sub txtaccno_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtaccno.SelectedIndexChanged
        Dim dt As DataTable = getbal_dupe(txtbank.Text, txtbranch.Text, txtaccno.Text)
        If dt.Rows.Count > 0 Then txtcbal.Text = dt.Rows(0)(0) & ""
    End Sub

    ''' <summary>
    ''' What a payment needs before it is recorded; False (with its message) when something lacks.
    ''' </summary>
    Private Function paymentready() As Boolean
        If cbodistributer.Text.Trim = "" Or dgv1.Rows.Count <= 1 Then
            MsgBox("Please enter the customer's name and press Enter", MsgBoxStyle.Information, "Customer")
            cbodistributer.Focus()
        ElseIf Not IsNumeric(txtPayment.Text) Or Not IsNumeric(txtcamt.Text) Or Val(txtPayment.Text) + Val(txtcamt.Text) <= 0 Then
            MsgBox("Please enter the payment details!", MsgBoxStyle.Information, "Payment")
            If txtPayment.Enabled Then txtPayment.Focus() Else txtcamt.Focus()
        ElseIf Val(txtcamt.Text) > 0 And (txtbank.Text.Trim = "" Or txtbranch.Text.Trim = "" Or txtaccno.Text.Trim = "") Then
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
    ''' Records the payment received: the account row, the cash in hand and its income entry, the
    ''' cheque or bank deposit, and the customer's debtor balance, in one transaction; then the cash
    ''' and bank histories.
    ''' </summary>
    Private Sub btnPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPay.Click
        If Usr.Right_To_Add_Trn = False Then
            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not paymentready() Then Exit Sub
        Dim sid As Integer = CInt(lblid.Text)
        Dim paid As Double = Val(txtPayment.Text)
        Dim chq As Double = Val(txtcamt.Text)
        Try
            con1.Open()
            trans = con1.BeginTransaction
            Dim cmd As New SqlCommand("insert into salesaccounts(invoiceno,dop,customer,custcode,actualamt,paidamt,balamt,camt,billno,billamt,chno,bankname,mode,sid,sstate,chdate,branch,accno,fina_year,particulers,narration,ref_no,acc_type) values(@invoiceno,@dop,@customer,@customer,0,@paidamt,@balamt,@camt,@invoiceno,0,@chno,@bankname,@mode,@sid,1,@chdate,@branch,@accno,@fina_year,'Receipt',@narration,@ref_no,1)", con1, trans)
            receiptvalues(cmd)
            cmd.ExecuteNonQuery()
            post(sid, paid, chq)
            trans.Commit()
            con1.Close()
        Catch ex As Exception
            If trans IsNot Nothing AndAlso trans.Connection IsNot Nothing Then trans.Rollback()
            con1.Close()
            MsgBox(ex.Message)
            Exit Sub
        End Try
        histories(sid, paid, chq)
        MsgBox("Payment details entered sucessfully to the database!", MsgBoxStyle.Information, "Entered Sucessfully")
        loaddetails()
        newreceipt()
    End Sub

    Private Sub receiptvalues(ByVal cmd As SqlCommand)
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 300).Value = txtrecno.Text.Trim
        cmd.Parameters.Add("@dop", SqlDbType.DateTime).Value = dtpPaydate.Value.Date
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 300).Value = cbodistributer.Text.Trim.ToUpper
        cmd.Parameters.Add("@paidamt", SqlDbType.Money).Value = Val(txtPayment.Text)
        cmd.Parameters.Add("@camt", SqlDbType.Money).Value = Val(txtcamt.Text)
        cmd.Parameters.Add("@balamt", SqlDbType.Money).Value = Val(txtBalance.Text)
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = IIf(txtcno.Enabled, txtcno.Text.Trim, "nill")
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = txtbank.Text.Trim.ToUpper
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 300).Value = txtbranch.Text.Trim.ToUpper
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 300).Value = txtaccno.Text.Trim.ToUpper
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime).Value = dtpcdate.Value.Date
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 300).Value = mode
        cmd.Parameters.Add("@sid", SqlDbType.BigInt).Value = CLng(lblid.Text)
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
        cmd.Parameters.Add("@narration", SqlDbType.VarChar, 500).Value = txtNarr.Text.Trim
        cmd.Parameters.Add("@ref_no", SqlDbType.VarChar, 500).Value = txtRefNo.Text.Trim
    End Sub

    ''' <summary>
    ''' The receipt's postings inside trans: cash received goes to the cash in hand and an income
    ''' entry; a cheque is listed in BANK_DETAILS to be passed; cash put into the bank is listed
    ''' there as cleared and added to the account's balance; then the debtor's balance.
    ''' </summary>
    Private Sub post(ByVal sid As Integer, ByVal paid As Double, ByVal chq As Double)
        Dim who As String = cbodistributer.Text.Trim.ToUpper
        If paid > 0 Then
            updatecashstatusfordelete_formodify(com.fetch_company, paid)
            oe.insertotherexpenseswithidduplicate1("SA" & sid, dtpPaydate.Value.Date, paid, who & "-Sales Accounts by cash", "Credit", "Sales Accounts", sid, "ca" & generate_otherexp_Id(), txtfyear.Text.Trim, con1, trans)
        End If
        If chq > 0 Then
            Dim bankcash As Integer = IIf(rb3.Checked Or (rb4.Checked And rb6.Checked), 1, 0)
            SalesFunctions.insertdetails("SA" & sid, dtpPaydate.Value.Date, who & "-Sales Accounts", chq, "Credit", txtbank.Text.Trim.ToUpper, IIf(txtcno.Enabled, txtcno.Text.Trim, "nill"), dtpcdate.Value.Date, 0, "False", bankcash, 1 - bankcash, sid, 0, txtbranch.Text.Trim.ToUpper, txtaccno.Text.Trim.ToUpper, "Sales Accounts", txtfyear.Text.Trim, con1, trans)
            If bankcash = 1 Then updatebalance1(txtbank.Text.Trim.ToUpper, txtbranch.Text.Trim.ToUpper, txtaccno.Text.Trim.ToUpper, chq)
        End If
        pe.modifysundrydetailsduplicate1(who, SalesFunctions.getbalancesalesaccountsduplicate(who, "Debtor", con1, trans), "Debtor", con1, trans)
        insertactivitydetailsWithTrans(Now.Date, Now.TimeOfDay.ToString, username, "Sales Accounts: " & who & " Cash:" & paid & " Bank:" & chq, "Sales Accounts", txtrecno.Text.Trim, paid + chq, " ")
    End Sub

    ''' <summary>
    ''' The cash and bank histories of a receipt, written once it is committed.
    ''' </summary>
    Private Sub histories(ByVal sid As Integer, ByVal paid As Double, ByVal chq As Double)
        Dim who As String = cbodistributer.Text.Trim.ToUpper
        If paid > 0 Then addcashtransaction(generate_cashTrasaction_Id(), dtpPaydate.Value.Date, paid, 0, "TS" & sid, who & "-Sales Accounts", txtfyear.Text.Trim)
        If chq > 0 And (rb3.Checked Or (rb4.Checked And rb6.Checked)) Then
            addTransation(generate_Trasaction_Id(), getBankId(txtbank.Text.Trim.ToUpper, txtbranch.Text.Trim.ToUpper), txtbank.Text.Trim.ToUpper, txtbranch.Text.Trim.ToUpper, dtpPaydate.Value.Date, txtaccno.Text.Trim.ToUpper, 0, chq, 0, sid, who & "-Sales Accounts through bank", txtfyear.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' Changes the receipt picked in the grid: its old postings are taken back and the new ones
    ''' made, in one transaction.
    ''' </summary>
    Private Sub btnmodify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodify.Click
        If Usr.Right_To_Mod_Trn = False Then
            MsgBox("You Have No Rights To Modify Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not paymentready() Then Exit Sub
        Dim sid As Integer = CInt(lblid.Text)
        Dim paid As Double = Val(txtPayment.Text)
        Dim chq As Double = Val(txtcamt.Text)
        Try
            con1.Open()
            trans = con1.BeginTransaction
            ' The old cash in hand and income entry, and the old bank deposit, are taken back.
            If Val(txtmodpamt.Text) > 0 Then
                updatecashstatus_formodify(com.fetch_company, Val(txtmodpamt.Text))
                deletecashtrans(sid)
            End If
            deleteotherexpreport(sid)
            If Val(txtmodchamt.Text) > 0 Then
                If gettransid(sid) <> "" Then
                    modifybalance_formodify(txtmodacno.Text.Trim.ToUpper, Val(txtmodchamt.Text))
                    deletetrans(gettransid(sid))
                End If
                Dim del As New SqlCommand("delete from bank_details where id=@id", con1, trans)
                del.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = "SA" & sid
                del.ExecuteNonQuery()
            End If
            Dim cmd As New SqlCommand("update salesaccounts set invoiceno=@invoiceno,billno=@invoiceno,dop=@dop,paidamt=@paidamt,balamt=@balamt,camt=@camt,chno=@chno,bankname=@bankname,mode=@mode,chdate=@chdate,branch=@branch,accno=@accno,fina_year=@fina_year,narration=@narration,ref_no=@ref_no where customer=@customer and sid=@sid and status=0", con1, trans)
            receiptvalues(cmd)
            cmd.ExecuteNonQuery()
            post(sid, paid, chq)
            trans.Commit()
            con1.Close()
        Catch ex As Exception
            If trans IsNot Nothing AndAlso trans.Connection IsNot Nothing Then trans.Rollback()
            con1.Close()
            MsgBox(ex.Message)
            Exit Sub
        End Try
        histories(sid, paid, chq)
        MsgBox("Payment details modified sucessfully", MsgBoxStyle.Information, "Modified")
        btnmodify.Enabled = False
        btnPay.Enabled = True
        loaddetails()
        newreceipt()
    End Sub

    Private Sub btnrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrefresh.Click
        dgv1.Rows.Clear()
        For Each t As TextBox In {cbodistributer, txttotalamount, txttotalpaid, txttotalbal, txtBalance, txtactual, txtcbal}
            t.Clear()
        Next
        txtbank.Text = "" : txtbranch.Text = "" : txtaccno.Text = ""
        txtmodpamt.Text = 0 : txtmodchamt.Text = 0 : txtmodacno.Text = ""
        newreceipt()
        rb1.Checked = True
        btnPay.Enabled = True
        btnmodify.Enabled = False
        cbodistributer.Enabled = True
        cbodistributer.Focus()
    End Sub

    ''' <summary>
    ''' The account's statement, one SALESACCOUNTBILL row per account row with the company's name
    ''' and the totals, for the statement report.
    ''' </summary>
    Private Function stageaccountbill() As Boolean
        If dgv1.Rows.Count <= 1 Then
            MsgBox("Please enter the customer's name and press Enter", MsgBoxStyle.Information, "Customer")
            Return False
        End If
        Dim dtc As DataTable = co.fetchcompanydetails()
        Dim cashpaid, chqpaid, actual As Double
        For Each r As DataGridViewRow In dgv1.Rows
            If r.IsNewRow Then Continue For
            cashpaid += Val(r.Cells("colPayment1").Value & "")
            chqpaid += Val(r.Cells("colcamt").Value & "")
            actual += Val(r.Cells("colActualAmt").Value & "")
        Next
        Dim cmd As New SqlCommand("truncate table salesaccountbill", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        cmd.ExecuteNonQuery()
        For Each r As DataGridViewRow In dgv1.Rows
            If r.IsNewRow Then Continue For
            cmd = New SqlCommand("insert into salesaccountbill(invoiceno,ccompany,caption,caddress,cphone,cmobile,customer,place,actualamt,paidamt,camt,balamt,paymode,dop,totcashpay,totcamt,totalpayment,totalamt,totalbalance,particulers) values(@invoiceno,@ccompany,@caption,@caddress,@cphone,@cmobile,@customer,@place,@actualamt,@paidamt,@camt,@balamt,@paymode,@dop,@totcashpay,@totcamt,@totalpayment,@totalamt,@totalbalance,@particulers)", con.dupcon)
            With cmd.Parameters
                .AddWithValue("@invoiceno", r.Cells("colInvoiceNo").Value & "")
                .AddWithValue("@ccompany", dtc.Rows(0)("company") & "")
                .AddWithValue("@caption", dtc.Rows(0)("caption") & "")
                .AddWithValue("@caddress", dtc.Rows(0)("address") & "")
                .AddWithValue("@cphone", dtc.Rows(0)("phone") & "")
                .AddWithValue("@cmobile", dtc.Rows(0)("mobile") & "")
                .AddWithValue("@customer", cbodistributer.Text.Trim.ToUpper)
                .AddWithValue("@place", r.Cells("colbank").Value & "")
                .AddWithValue("@actualamt", Val(r.Cells("colActualAmt").Value & ""))
                .AddWithValue("@paidamt", Val(r.Cells("colPayment1").Value & ""))
                .AddWithValue("@camt", Val(r.Cells("colcamt").Value & ""))
                .AddWithValue("@balamt", Val(r.Cells("colBalAmt1").Value & ""))
                .AddWithValue("@paymode", r.Cells("colmode").Value & "")
                .AddWithValue("@dop", r.Cells("colPaydate1").Value)
                .AddWithValue("@totcashpay", cashpaid)
                .AddWithValue("@totcamt", chqpaid)
                .AddWithValue("@totalpayment", cashpaid + chqpaid)
                .AddWithValue("@totalamt", actual)
                .AddWithValue("@totalbalance", actual - cashpaid - chqpaid)
                .AddWithValue("@particulers", r.Cells("colParticulers").Value & "")
            End With
            cmd.ExecuteNonQuery()
        Next
        con.dupcon.Close()
        Return True
    End Function

    ''' <summary>
    ''' Print All: the statement straight to the printer.
    ''' </summary>
    Private Sub btn8EPrint1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8EPrint1.Click
        If stageaccountbill() Then Crediters_print_dup()
    End Sub

    ''' <summary>
    ''' Print And Preview: the statement in the preview, which can print it.
    ''' </summary>
    Private Sub btnNormalPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNormalPrint.Click
        If stageaccountbill() Then
            printSalesAccount.MdiParent = MdiParent
            printSalesAccount.Show()
        End If
    End Sub

    ''' <summary>
    ''' Prints the statement staged in SALESACCOUNTBILL, one copy of every page.
    ''' </summary>
    Public Sub Crediters_print_dup()
        Dim da As New SqlDataAdapter("select * from salesaccountbill order by dop asc", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        Dim report As New salesAccountprint
        report.Database.Tables(0).SetDataSource(dt)
        report.PrintToPrinter(1, False, 0, 0)
    End Sub
End Class
