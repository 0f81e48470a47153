Imports System.Data.SqlClient
''' <summary>
''' The sales and purchase cheques (bank_details) that the bank has passed, between two dates; received,
''' issued or both.
''' </summary>
Public Class PassedCheckReport
    Dim con As New connection
    Dim fc As New Finantialclass

    Private Sub PassedCheckReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            dtpFrom.Value = dt.Rows(0).Item(0)
            dtpTo.Value = dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        cbotype.SelectedIndex = 0
        loadgrid()
    End Sub

    Sub loadgrid()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select case when amounttype='Credit' then 'Received' else 'Issued' end,pdate,purpose,bankname,branch,chno,chdate,amount from bank_details" & _
            " where status=0 and checkstate=1 and amount>0 and chequestatus=1 and cancelstate=0 and pdate between @from and @to" & _
            " and (@type='All' or (@type='Received' and amounttype='Credit') or (@type='Issued' and amounttype<>'Credit')) order by pdate", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTo.Value.Date
        da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 50).Value = cbotype.Text
        da.Fill(dt)
        txttotal.Text = Format(ReportGrid.FillGrid(dgv, dt, 7), "0.00")
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        loadgrid()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Passed Cheque List", "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class
