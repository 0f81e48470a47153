Imports System.Data.SqlClient

''' <summary>
''' What went to the other stations in a date range: the stock sent (otherstationstock) and the
''' station entries (otherstationentry), for one station or all (index 0).
''' </summary>
Public Class otherstationreport
    Dim con As New connection

    Private Sub otherstationreport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
        FillList(cbostation, "SELECT stationname FROM OTHERSTATIONSTOCK WHERE status = 0 UNION SELECT stationname FROM OTHERSTATIONENTRY WHERE status = 0 ORDER BY stationname", True)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim station As String = ""
        If cbostation.SelectedIndex > 0 Then station = " AND stationname = @station"
        Dim da As New SqlDataAdapter("SELECT sdate, stationname, itemcode, company, item, qty FROM OTHERSTATIONSTOCK WHERE status = 0 AND sdate >= @sdate AND sdate < @edate" & station & " ORDER BY sdate, slno", con.dupcon)
        Dim da1 As New SqlDataAdapter("SELECT edate, stationname, company, qty, qtyremain FROM OTHERSTATIONENTRY WHERE status = 0 AND edate >= @sdate AND edate < @edate" & station & " ORDER BY edate, slno", con.dupcon)
        For Each a As SqlDataAdapter In New SqlDataAdapter() {da, da1}
            a.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
            a.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
            a.SelectCommand.Parameters.Add("@station", SqlDbType.VarChar, 500).Value = cbostation.Text.Trim
        Next
        ShowRows(dgv, FillTable(da))
        ShowRows(dgv1, FillTable(da1))
        If dgv.Rows.Count + dgv1.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class
