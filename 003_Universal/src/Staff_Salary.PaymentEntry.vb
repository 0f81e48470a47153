Imports System.Data.SqlClient

''' <summary>
''' The staff salary entry: a staff member's salary for a period (worked out by the Calculate
''' button) or an advance, paid in cash, from the bank or both, saved as a row of STAFF_SALARY;
''' the list of payments, and a row picked for Delete. The queries of the form run on the company
''' connection, which the form keeps open while it is shown.
''' </summary>
Partial Public Class Staff_Salary
    Inherits System.Windows.Forms.Form

    Private Sub Staff_Salary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim dtt As DataTable = fc.fetch_fina_year()
        If dtt.Rows.Count > 0 Then
            txtfyear.Text = dtt.Rows(0).Item(0) & "/" & dtt.Rows(0).Item(1)
        End If
        Dim staff As New DataTable
        Dim da As New SqlDataAdapter("select emp_id,name from STAFF_MASTER order by name", con.dupcon)
        da.Fill(staff)
        cmbName.DataSource = staff
        cmbName.DisplayMember = "name"
        cmbName.ValueMember = "emp_id"
        Dim bk As New DataTable
        da = New SqlDataAdapter("select distinct(bname) from bankcreation where status=0", con.dupcon)
        da.Fill(bk)
        cbobank.Items.Clear()
        For Each r As DataRow In bk.Rows
            cbobank.Items.Add(r(0))
        Next
        btnClear_Click(sender, e)
    End Sub

    Private Sub Staff_Salary_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        con.dupcon.Close()
    End Sub

    Private Sub Staff_Salary_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        ElseIf e.KeyCode = Keys.Escape Then
            SendKeys.Send("+{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' The payments made, newest first.
    ''' </summary>
    Sub loadsalary()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select s.ID,s.ENTRY_NO,s.ENTRY_DATE,m.name,s.NOOFDAYS,s.EXTRA,s.ADVANCE,s.PAIDAMT,s.CASH,s.BANK_AMT,s.MODE,s.BANK,s.BRANCH,s.ACC,s.CHEQUE,s.REMARKS,s.PASS_CHEQUE,s.CANCEL_CHEQUE,s.CH_DATE,s.sal_advance,s.sal_fromdate,s.sal_todate from STAFF_SALARY s left join STAFF_MASTER m on m.emp_id=s.EMP_ID order by s.ID desc", con.dupcon)
        da.Fill(dt)
        dgv.Rows.Clear()
        For Each r As DataRow In dt.Rows
            Dim n As Integer = dgv.Rows.Add()
            For c As Integer = 0 To dt.Columns.Count - 1
                dgv.Rows(n).Cells(c + 1).Value = r(c)
            Next
        Next
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Dim cmd As New SqlCommand("select isnull(max(ID),0)+1 from STAFF_SALARY", con.dupcon)
        txtEntryNo.Text = "SAL" & cmd.ExecuteScalar
        dtpDate.Value = Date.Today
        rbSalary.Checked = True
        rbSalary_CheckedChanged(sender, e)
        rb1.Checked = True
        txtCash.Text = "0"
        txtcamt.Text = "0"
        txtPaidAmt.Text = "0"
        txtcno.Text = ""
        txtRemarks.Text = ""
        btnSave.Enabled = True
        btnDel.Enabled = False
        modechanged(sender, e)
        loadsalary()
    End Sub

    ''' <summary>
    ''' Cash takes the cash box, Cheque the bank boxes, Both all of them; the net salary goes to
    ''' the box of the mode chosen.
    ''' </summary>
    Private Sub modechanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged, rb2.CheckedChanged, rb3.CheckedChanged, rb4.CheckedChanged, rb5.CheckedChanged, rb6.CheckedChanged
        Dim bank As Boolean = rb2.Checked Or rb4.Checked
        txtCash.Enabled = Not rb2.Checked
        For Each c As Control In New Control() {txtcamt, txtcno, cbobank, cbobranch, cboaccno, dtpChDate}
            c.Enabled = bank
        Next
        If rb2.Checked Then txtCash.Text = "0"
        If Not bank Then txtcamt.Text = "0"
        PayMode = IIf(rb2.Checked, "Cheque", IIf(rb4.Checked, "Both", "Cash"))
        txtNetSal_TextChanged(sender, e)
    End Sub

    Private Sub txtCash_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCash.TextChanged, txtcamt.TextChanged
        txtPaidAmt.Text = Format(Val(txtCash.Text) + Val(txtcamt.Text), "0.00")
    End Sub

    Private Sub cbobank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobank.SelectedIndexChanged
        cbobranch.Items.Clear()
        For Each r As DataRow In bankrows("select distinct(place) from bankcreation where bname=@bname and status=0").Rows
            cbobranch.Items.Add(r(0))
        Next
    End Sub
    Private Sub cbobranch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobranch.SelectedIndexChanged
        cboaccno.Items.Clear()
        For Each r As DataRow In bankrows("select distinct(accno) from bankcreation where bname=@bname and place=@place and status=0").Rows
            cboaccno.Items.Add(r(0))
        Next
    End Sub
    Private Sub cboaccno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboaccno.SelectedIndexChanged
        Dim dt As DataTable = getbal_dupe(cbobank.Text, cbobranch.Text, cboaccno.Text)
        txtcbal.Text = If(dt.Rows.Count > 0, dt.Rows(0)(0) & "", "0")
    End Sub
    Private Function bankrows(ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter(sql, con.dupcon)
        da.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = cbobank.Text
        da.SelectCommand.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = cbobranch.Text
        da.Fill(dt)
        Return dt
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If usr.Right_To_Add_Trn = False Then
            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If cmbName.SelectedValue Is Nothing Then
            MsgBox("Please Select the staff", MsgBoxStyle.Information)
            cmbName.Focus()
            Exit Sub
        End If
        If Val(txtPaidAmt.Text) <= 0 Then
            MsgBox("Please enter the amount paid", MsgBoxStyle.Information)
            txtCash.Focus()
            Exit Sub
        End If
        If Val(txtcamt.Text) > 0 And (cbobank.Text.Trim = "" Or txtcno.Text.Trim = "") Then
            MsgBox("Please enter the bank and cheque no.", MsgBoxStyle.Information)
            cbobank.Focus()
            Exit Sub
        End If
        If rbSalary.Checked AndAlso IsSalaryPaid() Then
            MsgBox("Salary already paid for this period", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim cmd As New SqlCommand("insert into STAFF_SALARY(ENTRY_NO,ENTRY_DATE,EMP_ID,NOOFDAYS,EXTRA,ADVANCE,PAIDAMT,MODE,BANK,BRANCH,ACC,CHEQUE,CASH,BANK_AMT,PASS_CHEQUE,CANCEL_CHEQUE,REMARKS,CH_DATE,sal_advance,sal_fromdate,sal_todate) values(@ENTRY_NO,@ENTRY_DATE,@EMP_ID,@NOOFDAYS,@EXTRA,@ADVANCE,@PAIDAMT,@MODE,@BANK,@BRANCH,@ACC,@CHEQUE,@CASH,@BANK_AMT,0,0,@REMARKS,@CH_DATE,@sal_advance,@sal_fromdate,@sal_todate)", con.dupcon)
        cmd.Parameters.Add("@ENTRY_NO", SqlDbType.VarChar, 500).Value = txtEntryNo.Text
        cmd.Parameters.Add("@ENTRY_DATE", SqlDbType.DateTime).Value = dtpDate.Value.Date
        cmd.Parameters.Add("@EMP_ID", SqlDbType.VarChar, 500).Value = cmbName.SelectedValue
        cmd.Parameters.Add("@NOOFDAYS", SqlDbType.VarChar, 500).Value = txtNoDays.Text
        cmd.Parameters.Add("@EXTRA", SqlDbType.Decimal).Value = Val(txtExtra.Text)
        cmd.Parameters.Add("@ADVANCE", SqlDbType.Decimal).Value = Val(txtAdvance.Text)
        cmd.Parameters.Add("@PAIDAMT", SqlDbType.Decimal).Value = Val(txtPaidAmt.Text)
        cmd.Parameters.Add("@MODE", SqlDbType.VarChar, 100).Value = PayMode
        cmd.Parameters.Add("@BANK", SqlDbType.VarChar, 500).Value = cbobank.Text
        cmd.Parameters.Add("@BRANCH", SqlDbType.VarChar, 500).Value = cbobranch.Text
        cmd.Parameters.Add("@ACC", SqlDbType.VarChar, 500).Value = cboaccno.Text
        cmd.Parameters.Add("@CHEQUE", SqlDbType.VarChar, 500).Value = txtcno.Text.Trim
        cmd.Parameters.Add("@CASH", SqlDbType.Decimal).Value = Val(txtCash.Text)
        cmd.Parameters.Add("@BANK_AMT", SqlDbType.Decimal).Value = Val(txtcamt.Text)
        cmd.Parameters.Add("@REMARKS", SqlDbType.VarChar, 500).Value = txtRemarks.Text.Trim
        cmd.Parameters.Add("@CH_DATE", SqlDbType.DateTime).Value = dtpChDate.Value.Date
        cmd.Parameters.Add("@sal_advance", SqlDbType.Bit).Value = rbAdavance.Checked
        cmd.Parameters.Add("@sal_fromdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        cmd.Parameters.Add("@sal_todate", SqlDbType.DateTime).Value = dtpTo.Value.Date
        If cmd.ExecuteNonQuery = 1 Then
            MsgBox("Salary details saved", MsgBoxStyle.Information)
            btnClear_Click(sender, e)
        End If
    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse e.ColumnIndex <> 0 OrElse dgv.Rows(e.RowIndex).IsNewRow Then Exit Sub
        txtEntryNo.Text = dgv.Rows(e.RowIndex).Cells(2).Value & ""
        btnSave.Enabled = False
        btnDel.Enabled = True
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If usr.Right_To_Del_Trn = False Then
            MsgBox("You Have No Rights To Delete Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Do you want to remove the entry " & txtEntryNo.Text, MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim cmd As New SqlCommand("delete from STAFF_SALARY where ENTRY_NO=@ENTRY_NO", con.dupcon)
        cmd.Parameters.Add("@ENTRY_NO", SqlDbType.VarChar, 500).Value = txtEntryNo.Text
        If cmd.ExecuteNonQuery > 0 Then
            MsgBox("Entry removed", MsgBoxStyle.Information)
            btnClear_Click(sender, e)
        End If
    End Sub
End Class
