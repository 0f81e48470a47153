Imports System.Data.SqlClient
''' <summary>
''' Cheques of the receipt and payment entries that the bank has passed, between two dates.
''' </summary>
Public Class bankpassedcheque
    Dim con As New connection
    Dim fc As New Finantialclass

    Private Sub bankpassedcheque_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        Dim da As New SqlDataAdapter("select 'Receipt',pdate,incharge,stationname,bankname,chno,chdate,camt from payment where status=0 and checkstate=1 and camt>0 and chequestatus=1 and cancelstate=0 and pdate between @from and @to" & _
            " union all select 'Payment',wdate,incharge,purpose,bname,chno,chdate,chamt from withdraw where status=0 and checkstate=1 and chamt>0 and chequestatus=1 and cancelstate=0 and wdate between @from and @to order by 2", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTo.Value.Date
        da.Fill(dt)
        txttotal.Text = Format(ReportGrid.FillGrid(dgv, dt, 7), "0.00")
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        loadgrid()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Bank Passed Cheques", "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class
