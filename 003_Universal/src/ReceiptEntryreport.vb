Imports System.Data.SqlClient
''' <summary>
''' The receipt entries (PAYMENT rows) between two dates, for one name and mode or all, with the cash
''' and bank amounts and their total; the receipt side of paymentreport.
''' </summary>
Public Class ReceiptEntryreport
    Dim con As New connection
    Dim fc As New Finantialclass

    Private Sub ReceiptEntryreport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            dtpFrom.Value = dt.Rows(0).Item(0)
            dtpTo.Value = dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        Dim dtn As New DataTable
        Dim da As New SqlDataAdapter("select distinct(incharge) from payment where status=0 order by incharge", con.dupcon)
        da.Fill(dtn)
        cbxName.Items.Clear()
        cbxName.Items.Add("All")
        For i As Integer = 0 To dtn.Rows.Count - 1
            cbxName.Items.Add(dtn.Rows(i).Item(0).ToString)
        Next
        cbxName.SelectedIndex = 0
        cbxMode.SelectedIndex = 0
        loadgrid()
    End Sub

    Sub loadgrid()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select id,pdate,incharge,stationname,mode,bankname,chno,chdate,paidamt,camt from payment where status=0 and cancelstate=0 and pdate between @from and @to and (incharge=@incharge or @incharge='All') and (mode=@mode or @mode='All') order by pdate,slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTo.Value.Date
        da.SelectCommand.Parameters.Add("@incharge", SqlDbType.VarChar, 500).Value = cbxName.Text
        da.SelectCommand.Parameters.Add("@mode", SqlDbType.VarChar, 500).Value = cbxMode.Text
        da.Fill(dt)
        txttotal.Text = Format(ReportGrid.FillGrid(dgv, dt, 8) + Val(dt.Compute("sum(camt)", "") & ""), "0.00")
    End Sub

    ''' <summary>
    ''' The grid's rows as the receipt print table (the columns of PaymentReceiptdataset), with the
    ''' company's details and the period on every row.
    ''' </summary>
    Public Function receiptprint() As DataTable
        Dim dt As New DataTable
        For Each c As String In New String() {"Name", "Purpose", "Paydate", "date", "Payment", "Paymode", "Bankamt", "CashinhandAmt", "TotAmt"}
            dt.Columns.Add(c)
        Next
        For Each r As DataGridViewRow In dgv.Rows
            dt.Rows.Add(r.Cells("colname").Value, r.Cells("colpurpose").Value, r.Cells("coldate").Value, "From: " & dtpFrom.Value.ToShortDateString & " To: " & dtpTo.Value.ToShortDateString, Val(r.Cells("colcash").Value & "") + Val(r.Cells("colbankamt").Value & ""), r.Cells("colmode").Value, Val(r.Cells("colbankamt").Value & ""), Val(r.Cells("colcash").Value & ""), txttotal.Text)
        Next
        ReportGrid.AddCompanyColumns(dt)
        Return dt
    End Function

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        loadgrid()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Receipt Entry Report", "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class
