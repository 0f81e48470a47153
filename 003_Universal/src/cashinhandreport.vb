Imports System.Data.SqlClient
''' <summary>
''' The cash book: the opening cash, every cash received and paid between two dates from the cash
''' transaction history with the running balance, and the cash in hand now.
''' </summary>
Public Class cashinhandreport
    Dim con As New connection
    Dim com As New companyregisteration
    Dim fc As New Finantialclass

    Private Sub cashinhandreport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            dtpFrom.Value = dt.Rows(0).Item(0)
            dtpTo.Value = dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        loadgrid()
    End Sub

    Sub loadgrid()
        ' The opening balance is the opening cash plus what came in, less what went out, before
        ' the first date.
        Dim cmd As New SqlCommand("select coalesce((select sum(amount) from cash where status=0),0)+coalesce((select sum(cashinc)-sum(cashexp) from cashtransactionhistory where status=0 and cashdate<@from),0)", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim bal As Double = cmd.ExecuteScalar
        con.dupcon.Close()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select cashdate,particular,cashinc,cashexp from cashtransactionhistory where status=0 and cashdate between @from and @to order by cashdate,slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTo.Value.Date
        da.Fill(dt)
        dgv.Rows.Clear()
        dgv.Rows.Add(dtpFrom.Value.ToShortDateString, "Opening Balance", Nothing, Nothing, bal)
        For i As Integer = 0 To dt.Rows.Count - 1
            bal = bal + Val(dt.Rows(i)("cashinc") & "") - Val(dt.Rows(i)("cashexp") & "")
            dgv.Rows.Add(Convert.ToDateTime(dt.Rows(i)("cashdate")).ToShortDateString, dt.Rows(i)("particular"), dt.Rows(i)("cashinc"), dt.Rows(i)("cashexp"), bal)
        Next
        dgv.Rows.Add(dtpTo.Value.ToShortDateString, "Closing Balance", Nothing, Nothing, bal)
        Dim cash As New SqlCommand("select cashinhand from cashstatus where company=@company and status=0", con.dupcon)
        cash.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = com.fetch_company()
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        txttotal.Text = Format(Val(cash.ExecuteScalar & ""), "0.00")
        con.dupcon.Close()
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        loadgrid()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Cash Balance Report", "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class
