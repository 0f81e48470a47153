Imports System.Data.SqlClient
''' <summary>
''' The running balance of every bank account, and for the chosen account its deposits and
''' withdrawals between two dates from the transaction history, with the balance after each.
''' </summary>
Public Class bankbalreport
    Dim con As New connection
    Dim fc As New Finantialclass

    Private Sub bankbalreport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            dtpFrom.Value = dt.Rows(0).Item(0)
            dtpTo.Value = dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        loadgrid()
    End Sub

    Sub loadgrid()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select bid,bname,place,accno,acholder,camt from balance where status=0 order by bname,place", con.dupcon)
        da.Fill(dt)
        txttotal.Text = Format(ReportGrid.FillGrid(dgv, dt, 5), "0.00")
        dgvtrans.Rows.Clear()
        lblaccount.Text = ""
    End Sub

    ''' <summary>
    ''' Lists the history of the account bid, starting from its balance before the first date.
    ''' </summary>
    Sub loadtransactions(ByVal bid As String)
        Dim cmd As New SqlCommand("select coalesce((select sum(iamt) from bankcreation where bid=@bid and status=0),0)+coalesce((select sum(invest)-sum(withdraw) from TranscationHistory where bid=@bid and status=0 and transdate<@from),0)", con.dupcon)
        cmd.Parameters.Add("@bid", SqlDbType.VarChar, 300).Value = bid
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim bal As Double = cmd.ExecuteScalar
        con.dupcon.Close()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select transdate,particular,withdraw,invest from TranscationHistory where bid=@bid and status=0 and transdate between @from and @to order by transdate,slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@bid", SqlDbType.VarChar, 300).Value = bid
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTo.Value.Date
        da.Fill(dt)
        dgvtrans.Rows.Clear()
        dgvtrans.Rows.Add(dtpFrom.Value.ToShortDateString, "Opening Balance", Nothing, Nothing, bal)
        For i As Integer = 0 To dt.Rows.Count - 1
            bal = bal + Val(dt.Rows(i)("invest") & "") - Val(dt.Rows(i)("withdraw") & "")
            dgvtrans.Rows.Add(Convert.ToDateTime(dt.Rows(i)("transdate")).ToShortDateString, dt.Rows(i)("particular"), dt.Rows(i)("withdraw"), dt.Rows(i)("invest"), bal)
        Next
    End Sub

    Private Sub dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim r As DataGridViewRow = dgv.Rows(e.RowIndex)
        lblaccount.Text = r.Cells("colbank").Value & " - " & r.Cells("colbranch").Value & " - " & r.Cells("colaccno").Value
        loadtransactions(r.Cells("colbid").Value)
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        loadgrid()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        Dim period As String = "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString
        ' With an account chosen its history is printed, else the list of balances.
        If lblaccount.Text <> "" Then
            ReportGrid.PrintGrid("Bank Account " & lblaccount.Text, period, dgvtrans)
        Else
            ReportGrid.PrintGrid("Bank Balance Report", "", dgv)
        End If
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(IIf(lblaccount.Text <> "", dgvtrans, dgv))
    End Sub
End Class
