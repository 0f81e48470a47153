Imports CrystalDecisions.CrystalReports.Engine
''' <summary>
''' Print preview of the final accounts statements. partnersaccountprint shows a partner's
''' capital account that the capital account report hands over: its rows go into the
''' partnersaccount table of the accounts data set behind the report.
''' </summary>
Public Class FxPrintPriview
    Dim rptdoc As New ReportDocument

    Public Sub partnersaccountprint(ByVal dt As DataTable)
        Dim ds As New DtSetAdvanceAccount
        For Each r As DataRow In dt.Rows
            Dim row As DataRow = ds.partnersaccount.NewRow()
            For Each c As DataColumn In dt.Columns
                If ds.partnersaccount.Columns.Contains(c.ColumnName) Then
                    row(c.ColumnName) = r(c)
                End If
            Next
            ds.partnersaccount.Rows.Add(row)
        Next
        rptdoc = New ReportDocument
        rptdoc.Load(Application.StartupPath & "\partnersaccount.rpt")
        rptdoc.Database.Tables("partnersaccount").SetDataSource(ds.partnersaccount)
        CrystalReportViewer1.ReportSource = rptdoc
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Bt_Print_Click(sender As Object, e As EventArgs) Handles Bt_Print.Click
        rptdoc.PrintToPrinter(1, False, 0, 0)
    End Sub

    Private Sub Bt_Exit_Click(sender As Object, e As EventArgs) Handles Bt_Exit.Click
        Me.Close()
    End Sub
End Class
