Imports System.Data.SqlClient
Imports System.Drawing.Printing

''' <summary>
''' The payment entry: a payment from cash in hand, or from the bank by cash or cheque, saved as a
''' row of WITHDRAW; the list of payments, a row picked for Delete, and its voucher printed with
''' the amount in words.
''' </summary>
Partial Public Class Paymentwithdraw
    Inherits System.Windows.Forms.Form

    Dim voucher As String = ""
    Dim WithEvents pd As New PrintDocument

    Private Sub Paymentwithdraw_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        username = UniversalMaster.UserName
        Dim dtt As DataTable = fc.fetch_fina_year()
        If dtt.Rows.Count > 0 Then
            txtfyear.Text = dtt.Rows(0).Item(0) & "/" & dtt.Rows(0).Item(1)
        End If
        Dim bk As New DataTable
        Dim dab As New SqlDataAdapter("select distinct(bname) from bankcreation where status=0", con.dupcon)
        dab.Fill(bk)
        cbobank.Items.Clear()
        For Each r As DataRow In bk.Rows
            cbobank.Items.Add(r(0))
        Next
        If cbopay.Text = "" Then cbopay.SelectedIndex = 1
        clearentry()
        loadpayments()
    End Sub

    ''' <summary>
    ''' The payments not removed, newest first.
    ''' </summary>
    Sub loadpayments()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select id,slno,wdate,purpose,incharge,bname,place,accno,mode,amount,chno,chdate,chamt,paymode,taxper,cgst,sgst,taxable from withdraw where status=0 order by wdate desc,slno desc", con.dupcon)
        da.Fill(dt)
        dgv1.Rows.Clear()
        For Each r As DataRow In dt.Rows
            Dim n As Integer = dgv1.Rows.Add()
            Dim cols() As String = {"colid", "colslno", "coldate", "colpurpose", "colincharge", "colbank", "colbranch", "colaccno", "colmode", "colamt", "colchequeno", "colchequedate", "colchequeamt", "colpaymode", "colTaxper", "colCgst", "colSgst", "colTaxable"}
            For c As Integer = 0 To cols.Length - 1
                dgv1.Rows(n).Cells(cols(c)).Value = r(c)
            Next
        Next
    End Sub

    Private Sub clearentry()
        txtid.Text = ""
        txtpurpose.Text = ""
        txtincharge.Text = ""
        txtAmt.Text = "0"
        txtchamt.Text = "0"
        txtchno.Text = ""
        txtTaxper.Text = "0"
        wdate.Value = Date.Today
        chdate.Value = Date.Today
        rb3.Checked = True
        btnsave.Enabled = True
        btndelete.Enabled = False
        btnmodify.Enabled = False
        paymodes(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' From cash in hand takes the amount only; from the bank by cash takes the bank too, and by
    ''' cheque the cheque's number, date and amount.
    ''' </summary>
    Private Sub paymodes(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged, rbc2.CheckedChanged, rb3.CheckedChanged
        Dim bank As Boolean = rb1.Checked Or rbc2.Checked
        For Each c As Control In New Control() {cbobank, cbobranch, cboaccno}
            c.Enabled = bank
        Next
        For Each c As Control In New Control() {txtchno, chdate, txtchamt}
            c.Enabled = rbc2.Checked
        Next
        txtAmt.Enabled = Not rbc2.Checked
        If rbc2.Checked Then txtAmt.Text = "0" Else txtchamt.Text = "0"
    End Sub

    ''' <summary>
    ''' The branches of the bank picked, then the accounts of the branch, as the sales entry lists
    ''' them; the first of each is taken, and the account's current balance shown.
    ''' </summary>
    Private Sub cbobank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobank.SelectedIndexChanged
        cbobranch.Items.Clear()
        For Each r As DataRow In getbranch_dupe(cbobank.Text).Rows
            cbobranch.Items.Add(r(0))
        Next
        If cbobranch.Items.Count > 0 Then cbobranch.SelectedIndex = 0
    End Sub
    Private Sub cbobranch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobranch.SelectedIndexChanged
        cboaccno.Items.Clear()
        For Each r As DataRow In getaccno_dupe(cbobank.Text, cbobranch.Text).Rows
            cboaccno.Items.Add(r(0))
        Next
        If cboaccno.Items.Count > 0 Then cboaccno.SelectedIndex = 0
    End Sub
    Private Sub cboaccno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboaccno.SelectedIndexChanged
        Dim dt As DataTable = getbal_dupe(cbobank.Text, cbobranch.Text, cboaccno.Text)
        txtcbal.Text = If(dt.Rows.Count > 0, dt.Rows(0)(0) & "", "0")
    End Sub

    ''' <summary>
    ''' The tax on the amount, half CGST and half SGST, and the total with it.
    ''' </summary>
    Private Sub taxtotal(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTaxper.TextChanged, txtAmt.TextChanged, txtchamt.TextChanged
        Dim amt As Double = Val(txtAmt.Text) + Val(txtchamt.Text)
        txtCGST.Text = Format(amt * Val(txtTaxper.Text) / 100 / 2, "0.00")
        txtSGST.Text = Format(amt * Val(txtTaxper.Text) / 100 / 2, "0.00")
        txtTotal.Text = Format(amt + Val(txtCGST.Text) + Val(txtSGST.Text), "0.00")
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        If Usr.Right_To_Add_Trn = False Then
            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If txtpurpose.Text.Trim = "" Then
            MsgBox("Please enter the purpose", MsgBoxStyle.Information)
            txtpurpose.Focus()
        ElseIf txtincharge.Text.Trim = "" Then
            MsgBox("Please enter the name", MsgBoxStyle.Information)
            txtincharge.Focus()
        ElseIf Val(txtAmt.Text) + Val(txtchamt.Text) <= 0 Or Not IsNumeric(txtAmt.Text) Or Not IsNumeric(txtchamt.Text) Then
            MsgBox("Please enter the amount", MsgBoxStyle.Information)
            txtAmt.Focus()
        ElseIf (rb1.Checked Or rbc2.Checked) And cbobank.Text.Trim = "" Then
            MsgBox("Please select the bank", MsgBoxStyle.Information)
            cbobank.Focus()
        ElseIf rbc2.Checked And txtchno.Text.Trim = "" Then
            MsgBox("Please enter the cheque no.", MsgBoxStyle.Information)
            txtchno.Focus()
        Else
            Dim cmd As New SqlCommand("select isnull(max(slno),0)+1 from withdraw", con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            Dim id As String = "WD" & cmd.ExecuteScalar
            cmd = New SqlCommand("insert into withdraw(id,purpose,incharge,bname,accno,place,mode,wdate,chno,chdate,amount,chamt,paymode,checkstate,chequestatus,bankstate,cancelstate,fina_year,status,taxper,taxable,cgst,sgst,emp) values(@id,@purpose,@incharge,@bname,@accno,@place,@mode,@wdate,@chno,@chdate,@amount,@chamt,@paymode,@checkstate,0,@bankstate,0,@fina_year,0,@taxper,@taxable,@cgst,@sgst,@emp)", con.dupcon)
            cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
            cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = txtpurpose.Text.Trim.ToUpper
            cmd.Parameters.Add("@incharge", SqlDbType.VarChar, 500).Value = txtincharge.Text.Trim.ToUpper
            cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = IIf(rb3.Checked, "", cbobank.Text.Trim)
            cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = IIf(rb3.Checked, "", cboaccno.Text.Trim)
            cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = IIf(rb3.Checked, "", cbobranch.Text.Trim)
            cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = IIf(rbc2.Checked, "Cheque", "Cash")
            cmd.Parameters.Add("@wdate", SqlDbType.DateTime).Value = wdate.Value.Date
            cmd.Parameters.Add("@chno", SqlDbType.VarChar, 100).Value = txtchno.Text.Trim
            cmd.Parameters.Add("@chdate", SqlDbType.DateTime).Value = chdate.Value.Date
            cmd.Parameters.Add("@amount", SqlDbType.Money).Value = Val(txtAmt.Text)
            cmd.Parameters.Add("@chamt", SqlDbType.Money).Value = Val(txtchamt.Text)
            cmd.Parameters.Add("@paymode", SqlDbType.VarChar, 100).Value = cbopay.Text
            cmd.Parameters.Add("@checkstate", SqlDbType.Bit).Value = rbc2.Checked
            cmd.Parameters.Add("@bankstate", SqlDbType.Bit).Value = rb1.Checked Or rbc2.Checked
            cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
            cmd.Parameters.Add("@taxper", SqlDbType.Float).Value = Val(txtTaxper.Text)
            cmd.Parameters.Add("@taxable", SqlDbType.Money).Value = Val(txtAmt.Text) + Val(txtchamt.Text)
            cmd.Parameters.Add("@cgst", SqlDbType.Money).Value = Val(txtCGST.Text)
            cmd.Parameters.Add("@sgst", SqlDbType.Money).Value = Val(txtSGST.Text)
            cmd.Parameters.Add("@emp", SqlDbType.VarChar, 500).Value = emp
            Dim n As Integer = cmd.ExecuteNonQuery
            con.dupcon.Close()
            If n = 1 Then
                Dim act As New activityclass
                act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, username, "Payment to " & txtincharge.Text & " for " & txtpurpose.Text, "Payment Entry", id, Val(txtAmt.Text) + Val(txtchamt.Text), " ")
                MsgBox("Payment saved successfully", MsgBoxStyle.Information)
                loadpayments()
                clearentry()
            End If
        End If
    End Sub

    Private Sub dgv1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellContentClick
        If e.RowIndex < 0 OrElse dgv1.Rows(e.RowIndex).IsNewRow OrElse dgv1.Columns(e.ColumnIndex).Name <> "colselect" Then Exit Sub
        Dim r As DataGridViewRow = dgv1.Rows(e.RowIndex)
        txtid.Text = r.Cells("colid").Value & ""
        wdate.Value = r.Cells("coldate").Value
        txtpurpose.Text = r.Cells("colpurpose").Value & ""
        txtincharge.Text = r.Cells("colincharge").Value & ""
        rbc2.Checked = (r.Cells("colmode").Value & "" = "Cheque")
        rb1.Checked = (r.Cells("colmode").Value & "" = "Cash" And r.Cells("colbank").Value & "" <> "")
        rb3.Checked = (r.Cells("colbank").Value & "" = "")
        cbobank.Text = r.Cells("colbank").Value & ""
        cbobranch.Text = r.Cells("colbranch").Value & ""
        cboaccno.Text = r.Cells("colaccno").Value & ""
        txtAmt.Text = Val(r.Cells("colamt").Value & "")
        txtchno.Text = r.Cells("colchequeno").Value & ""
        txtchamt.Text = Val(r.Cells("colchequeamt").Value & "")
        cbopay.Text = r.Cells("colpaymode").Value & ""
        btnsave.Enabled = False
        btndelete.Enabled = True
    End Sub

    ''' <summary>
    ''' A removed payment keeps its row with status 1, as removed rows are kept everywhere else.
    ''' </summary>
    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        If Usr.Right_To_Del_Trn = False Then
            MsgBox("You Have No Rights To Delete Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If txtid.Text = "" OrElse MsgBox("Do you want to remove this payment", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim cmd As New SqlCommand("update withdraw set status=1 where id=@id and status=0", con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = txtid.Text
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim n As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        If n > 0 Then
            MsgBox("Payment removed", MsgBoxStyle.Information)
            loadpayments()
            clearentry()
        End If
    End Sub

    Private Sub btnrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrefresh.Click
        clearentry()
        loadpayments()
        txtpurpose.Focus()
    End Sub

    ''' <summary>
    ''' The voucher of the payment in the entry, with the amount in words.
    ''' </summary>
    Private Sub btnprint1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint1.Click
        Dim amt As Double = Val(txtAmt.Text) + Val(txtchamt.Text)
        If txtid.Text = "" Or amt <= 0 Then
            MsgBox("Select the payment to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        voucher = com.fetch_company() & vbCrLf & "PAYMENT VOUCHER" & vbCrLf & vbCrLf & _
            "No.      : " & txtid.Text & vbCrLf & "Date     : " & wdate.Value.ToShortDateString & vbCrLf & _
            "Paid to  : " & txtincharge.Text & vbCrLf & "Purpose  : " & txtpurpose.Text & vbCrLf & _
            "Mode     : " & IIf(rbc2.Checked, "Cheque " & txtchno.Text & " " & cbobank.Text, "Cash") & vbCrLf & _
            "Amount   : " & Format(amt, "0.00") & vbCrLf & "In words : " & num.ConvertNumberToWords(amt) & " Only/-"
        pd.DocumentName = "Payment " & txtid.Text
        pd.Print()
    End Sub
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles pd.PrintPage
        scalepage(sender, e)
        e.Graphics.DrawString(voucher, New System.Drawing.Font("Courier New", 10), Brushes.Black, e.MarginBounds)
    End Sub
End Class
