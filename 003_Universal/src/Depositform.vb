Imports System.Data.SqlClient
''' <summary>
''' Cash paid into a bank account: a DEPOSIT_BANK row; the cash in hand goes down and the bank's
''' running balance up by the amount, and both get a line in their transaction history under the
''' deposit's id (the day book reads the deposit as a contra entry).
''' </summary>
Public Class Depositform
    Dim con As New connection
    Dim com As New companyregisteration
    Dim fc As New Finantialclass
    Dim op As New operations

    Private Sub Depositform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            txtfyear.Text = dt.Rows(0).Item(0) & "/" & dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        clear()
    End Sub

    ''' <summary>
    ''' Fills a combo with the first column of a query on bankcreation.
    ''' </summary>
    Sub fillcombo(ByVal cbo As ComboBox, ByVal qry As String)
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = cbobank.Text
        da.SelectCommand.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = cbobranch.Text
        da.Fill(dt)
        cbo.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            cbo.Items.Add(dt.Rows(i).Item(0))
        Next
        If cbo.Items.Count > 0 Then cbo.SelectedIndex = 0
    End Sub

    Private Sub cbobank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobank.SelectedIndexChanged
        fillcombo(cbobranch, "select distinct(place) from bankcreation where bname=@bname and status=0")
    End Sub

    Private Sub cbobranch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobranch.SelectedIndexChanged
        fillcombo(cboaccno, "select distinct(accno) from bankcreation where bname=@bname and place=@place and status=0")
    End Sub

    Function cashinhand() As Double
        Dim cmd As New SqlCommand("select cashinhand from cashstatus where company=@company and status=0", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = com.fetch_company()
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim v As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        If v Is Nothing OrElse IsDBNull(v) Then Return 0
        Return v
    End Function

    Sub loadgrid()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select id,ddate,incharge,bank,branch,accno,amt from deposit_bank where status=0 and fina_year=@fina_year order by slno desc", con.dupcon)
        da.SelectCommand.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
        da.Fill(dt)
        ReportGrid.FillGrid(dgv, dt)
    End Sub

    ''' <summary>
    ''' Moves the cash of the company's cash status row by amount and writes the matching cash
    ''' history line (received when positive, paid when negative).
    ''' </summary>
    Shared Sub postcash(ByVal company As String, ByVal amount As Double, ByVal tdate As Date, ByVal payid As String, ByVal particular As String, ByVal fyear As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction)
        Dim upd As New SqlCommand("update cashstatus set cashinhand=cashinhand+@amount where company=@company and status=0", con1, trans)
        upd.Parameters.Add("@amount", SqlDbType.Money).Value = amount
        upd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        upd.ExecuteNonQuery()
        Dim idc As New SqlCommand("select coalesce(max(slno),0)+1 from cashtransactionhistory", con1, trans)
        Dim ins As New SqlCommand("insert into cashtransactionhistory(cashid,cashdate,cashinc,cashexp,payid,particular,fina_year)values(@cashid,@cashdate,@cashinc,@cashexp,@payid,@particular,@fina_year)", con1, trans)
        ins.Parameters.Add("@cashid", SqlDbType.VarChar, 500).Value = "cash" & idc.ExecuteScalar
        ins.Parameters.Add("@cashdate", SqlDbType.DateTime).Value = tdate
        ins.Parameters.Add("@cashinc", SqlDbType.Money).Value = IIf(amount > 0, amount, 0)
        ins.Parameters.Add("@cashexp", SqlDbType.Money).Value = IIf(amount < 0, -amount, 0)
        ins.Parameters.Add("@payid", SqlDbType.VarChar, 500).Value = payid
        ins.Parameters.Add("@particular", SqlDbType.VarChar, 500).Value = particular
        ins.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        ins.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Books the deposit; returns its id, or "" when nothing was saved.
    ''' </summary>
    Function savedeposit() As String
        Dim id As String = ""
        Dim amt As Double = Val(txtamount.Text.Trim)
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            Dim idc As New SqlCommand("select coalesce(max(slno),0)+1 from deposit_bank", con1, trans)
            id = "D" & idc.ExecuteScalar
            Dim cmd As New SqlCommand("insert into deposit_bank(id,incharge,ddate,amt,bank,branch,accno,fina_year)values(@id,@incharge,@ddate,@amt,@bank,@branch,@accno,@fina_year)", con1, trans)
            cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
            cmd.Parameters.Add("@incharge", SqlDbType.VarChar, 500).Value = txtincharge.Text.Trim.ToUpper
            cmd.Parameters.Add("@ddate", SqlDbType.DateTime).Value = dtpdate.Value.ToShortDateString
            cmd.Parameters.Add("@amt", SqlDbType.Money).Value = amt
            cmd.Parameters.Add("@bank", SqlDbType.VarChar, 500).Value = cbobank.Text
            cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = cbobranch.Text
            cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = cboaccno.Text
            cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
            cmd.ExecuteNonQuery()
            BankchequedetailsNew.postbank(cbobank.Text, cbobranch.Text, cboaccno.Text, amt, dtpdate.Value.ToShortDateString, id, "Cash Deposit-" & txtincharge.Text.Trim.ToUpper, txtfyear.Text.Trim, con1, trans)
            postcash(com.fetch_company(), -amt, dtpdate.Value.ToShortDateString, id, "Deposit To " & cbobank.Text, txtfyear.Text.Trim, con1, trans)
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            id = ""
        End Try
        con1.Close()
        Return id
    End Function

    ''' <summary>
    ''' Withdraws the selected deposit: the bank and the cash get their amounts back and the
    ''' history lines of the deposit are withdrawn with it.
    ''' </summary>
    Function deletedeposit() As Integer
        Dim i As Integer = 0
        Dim r As DataGridViewRow = dgv.Rows(dgv.CurrentRow.Index)
        Dim amt As Double = r.Cells("colamount").Value
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            Dim cmd As New SqlCommand("update deposit_bank set status=1 where id=@id and status=0", con1, trans)
            cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = lblid.Text
            i = cmd.ExecuteNonQuery
            Dim upd As New SqlCommand("update balance set camt=camt-@amt where bname=@bname and place=@place and accno=@accno and status=0", con1, trans)
            upd.Parameters.Add("@amt", SqlDbType.Money).Value = amt
            upd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = r.Cells("colbank").Value
            upd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = r.Cells("colbranch").Value
            upd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = r.Cells("colaccno").Value
            upd.ExecuteNonQuery()
            Dim cash As New SqlCommand("update cashstatus set cashinhand=cashinhand+@amt where company=@company and status=0", con1, trans)
            cash.Parameters.Add("@amt", SqlDbType.Money).Value = amt
            cash.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = com.fetch_company()
            cash.ExecuteNonQuery()
            op.updatebanktrans(lblid.Text, con1, trans)
            op.updatecashtrans(lblid.Text, con1, trans)
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            i = 0
        End Try
        con1.Close()
        Return i
    End Function

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        If txtincharge.Text.Trim = "" Then
            MsgBox("Please enter the name", MsgBoxStyle.Information)
            Exit Sub
        End If
        If cboaccno.Text = "" Then
            MsgBox("Please select the bank account", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Val(txtamount.Text.Trim) <= 0 Then
            MsgBox("Please enter the amount", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Val(txtamount.Text.Trim) > Val(txtcash.Text) Then
            MsgBox("The amount is more than the cash in hand", MsgBoxStyle.Information)
            Exit Sub
        End If
        If savedeposit() <> "" Then
            MsgBox("Deposit saved", MsgBoxStyle.Information)
            clear()
        Else
            MsgBox("The deposit was not saved", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        If lblid.Text = "" Then
            MsgBox("Please select the deposit from the list", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Delete the deposit " & lblid.Text & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            If deletedeposit() > 0 Then clear()
        End If
    End Sub

    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        clear()
    End Sub

    Sub clear()
        txtincharge.Text = ""
        txtamount.Text = ""
        lblid.Text = ""
        dtpdate.Value = Date.Now
        fillcombo(cbobank, "select distinct(bname) from bankcreation where status=0")
        txtcash.Text = Format(cashinhand(), "0.00")
        loadgrid()
    End Sub

    Private Sub dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellClick
        If e.RowIndex < 0 Then Exit Sub
        lblid.Text = dgv.Rows(e.RowIndex).Cells("colid").Value
    End Sub
End Class
