Imports System.Data.SqlClient
''' <summary>
''' Cash deposits into the bank accounts (Depositform) between two dates, for one bank or all.
''' </summary>
Public Class DepositReport
    Dim con As New connection
    Dim fc As New Finantialclass

    Private Sub DepositReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            dtpFrom.Value = dt.Rows(0).Item(0)
            dtpTo.Value = dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        Dim dtb As New DataTable
        Dim dab As New SqlDataAdapter("select distinct(bname) from bankcreation where status=0", con.dupcon)
        dab.Fill(dtb)
        cbobank.Items.Clear()
        cbobank.Items.Add("All")
        For i As Integer = 0 To dtb.Rows.Count - 1
            cbobank.Items.Add(dtb.Rows(i).Item(0))
        Next
        cbobank.SelectedIndex = 0
        loadgrid()
    End Sub

    Sub loadgrid()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select id,ddate,incharge,bank,branch,accno,amt from deposit_bank where status=0 and ddate between @from and @to and (bank=@bank or @bank='All') order by ddate,slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTo.Value.Date
        da.SelectCommand.Parameters.Add("@bank", SqlDbType.VarChar, 500).Value = cbobank.Text
        da.Fill(dt)
        txttotal.Text = Format(ReportGrid.FillGrid(dgv, dt, 6), "0.00")
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        loadgrid()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Deposit Report", "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class
