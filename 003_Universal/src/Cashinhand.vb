Imports System.Data.SqlClient
''' <summary>
''' The company's opening cash. The CASH row keeps the opening amount (the balance sheet reads it
''' as capital); the CASHSTATUS row keeps the cash in hand that sales, purchases and deposits raise
''' and lower, and its presence is what those entries check before they book cash.
''' </summary>
Public Class Cashinhand
    Dim con As New connection
    Dim com As New companyregisteration
    Dim fc As New Finantialclass

    Private Sub Cashinhand_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            txtfyear.Text = dt.Rows(0).Item(0) & "/" & dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        clear()
    End Sub

    Sub loadgrid()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select c.slno,c.company,c.address,c.chdate,c.amount,s.cashinhand from cash c left join cashstatus s on s.company=c.company and s.status=0 where c.status=0", con.dupcon)
        da.Fill(dt)
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add(dt.Rows(i)(0), dt.Rows(i)(1), dt.Rows(i)(2).ToString, Convert.ToDateTime(dt.Rows(i)(3)).ToShortDateString, dt.Rows(i)(4), dt.Rows(i)(5))
        Next
    End Sub

    ''' <summary>
    ''' Books the opening cash of the company; returns 0 when the company already has it.
    ''' </summary>
    Function savecash() As Integer
        Dim i As Integer = 0
        Dim amt As Double = Val(txtamount.Text.Trim)
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            Dim chk As New SqlCommand("select count(*) from cash where status=0 and company=@company", con1, trans)
            chk.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = txtcompany.Text.Trim
            If chk.ExecuteScalar > 0 Then
                trans.Rollback()
                con1.Close()
                Return 0
            End If
            Dim cmd As New SqlCommand("insert into cash(company,address,amount,type,chdate,cashstate,fina_year)values(@company,@address,@amount,@type,@chdate,0,@fina_year)", con1, trans)
            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = txtcompany.Text.Trim
            cmd.Parameters.Add("@address", SqlDbType.VarChar, 1000).Value = txtaddress.Text.Trim
            cmd.Parameters.Add("@amount", SqlDbType.Money).Value = amt
            cmd.Parameters.Add("@type", SqlDbType.VarChar, 300).Value = "Opening"
            cmd.Parameters.Add("@chdate", SqlDbType.DateTime).Value = dtpdate.Value.ToShortDateString
            cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
            i = cmd.ExecuteNonQuery
            ' A company that has a cash status row keeps it and gets the opening amount added.
            Dim upd As New SqlCommand("update cashstatus set cashinhand=cashinhand+@cashinhand,cashstatus=1 where company=@company and status=0", con1, trans)
            upd.Parameters.Add("@cashinhand", SqlDbType.Money).Value = amt
            upd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = txtcompany.Text.Trim
            If upd.ExecuteNonQuery = 0 Then
                Dim ins As New SqlCommand("insert into cashstatus(company,cashinhand,cashstatus,type,fina_year)values(@company,@cashinhand,1,@type,@fina_year)", con1, trans)
                ins.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = txtcompany.Text.Trim
                ins.Parameters.Add("@cashinhand", SqlDbType.Money).Value = amt
                ins.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Opening"
                ins.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
                ins.ExecuteNonQuery()
            End If
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            i = 0
        End Try
        con1.Close()
        Return i
    End Function

    ''' <summary>
    ''' Changes the opening cash; the cash in hand moves by the difference.
    ''' </summary>
    Function modifycash() As Integer
        Dim i As Integer = 0
        Dim amt As Double = Val(txtamount.Text.Trim)
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            Dim old As New SqlCommand("select amount from cash where slno=@slno and status=0", con1, trans)
            old.Parameters.Add("@slno", SqlDbType.BigInt).Value = Val(lblslno.Text)
            Dim oldamt As Double = Val(old.ExecuteScalar & "")
            Dim cmd As New SqlCommand("update cash set address=@address,amount=@amount,chdate=@chdate where slno=@slno and status=0", con1, trans)
            cmd.Parameters.Add("@address", SqlDbType.VarChar, 1000).Value = txtaddress.Text.Trim
            cmd.Parameters.Add("@amount", SqlDbType.Money).Value = amt
            cmd.Parameters.Add("@chdate", SqlDbType.DateTime).Value = dtpdate.Value.ToShortDateString
            cmd.Parameters.Add("@slno", SqlDbType.BigInt).Value = Val(lblslno.Text)
            i = cmd.ExecuteNonQuery
            Dim upd As New SqlCommand("update cashstatus set cashinhand=cashinhand+@cashinhand where company=@company and status=0", con1, trans)
            upd.Parameters.Add("@cashinhand", SqlDbType.Money).Value = amt - oldamt
            upd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = txtcompany.Text.Trim
            upd.ExecuteNonQuery()
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            i = 0
        End Try
        con1.Close()
        Return i
    End Function

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        If txtcompany.Text.Trim = "" Then
            MsgBox("Please create the company first", MsgBoxStyle.Information)
            Exit Sub
        End If
        If txtamount.Text.Trim = "" Or Not IsNumeric(txtamount.Text.Trim) Then
            MsgBox("Please enter the opening cash", MsgBoxStyle.Information)
            Exit Sub
        End If
        If savecash() > 0 Then
            MsgBox("Cash in hand saved", MsgBoxStyle.Information)
            clear()
        Else
            MsgBox("The cash in hand of this company is already entered; select it to modify", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnmodify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodify.Click
        If lblslno.Text = "" Then
            MsgBox("Please select the entry from the list", MsgBoxStyle.Information)
            Exit Sub
        End If
        If txtamount.Text.Trim = "" Or Not IsNumeric(txtamount.Text.Trim) Then
            MsgBox("Please enter the opening cash", MsgBoxStyle.Information)
            Exit Sub
        End If
        If modifycash() > 0 Then
            MsgBox("Cash in hand modified", MsgBoxStyle.Information)
            clear()
        End If
    End Sub

    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        clear()
    End Sub

    Sub clear()
        txtcompany.Text = com.fetch_company()
        Dim dt As DataTable = com.fetchcompanydetails()
        txtaddress.Text = ""
        If dt.Rows.Count > 0 Then txtaddress.Text = dt.Rows(0).Item(1).ToString
        txtamount.Text = ""
        lblslno.Text = ""
        dtpdate.Value = Date.Now
        loadgrid()
    End Sub

    Private Sub dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim r As DataGridViewRow = dgv.Rows(e.RowIndex)
        lblslno.Text = r.Cells("colslno").Value
        txtcompany.Text = r.Cells("colcompany").Value
        txtaddress.Text = r.Cells("coladdress").Value
        dtpdate.Value = CDate(r.Cells("coldate").Value)
        txtamount.Text = r.Cells("colamount").Value
    End Sub
End Class
