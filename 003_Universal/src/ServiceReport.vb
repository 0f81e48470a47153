' Shows service records whose Service_date falls between the two picked dates and whose service
' status is 0, joining each complaint with its service details. Load sets both pickers to now, and
' any change to either picker reruns LoadGrid, which queries through the connection object and
' then rebuilds the grid from scratch.
Imports System.Data.SqlClient

Public Class ServiceReport
    Dim con As New connection
    Dim trans As SqlTransaction
    Dim con1 As New SqlConnection(con.dupconstr)
    Private Sub ServiceReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the pickers here can raise ValueChanged, so the grid may load as the form opens.
        dtfrom.Value = Now
        dtto.Value = Now
    End Sub
    Private Sub LoadGrid()
        Dim dtbl As New DataTable
        Dim Query As String = "select Service_date, C1.CustomerName,C1.Address,C1.Phone,C1.Complaint,C1.ServiceEngg,S1.ServiceName,S1.Tax,S1.Charge,C1.TotalAmt from COMPLAINT_REGISTER C1 inner join Service_Details S1 on C1.CustID=S1.ComplaintNo where Service_date between @sdate and @edate and s1.status=0  "
        Dim Sda As New SqlDataAdapter(Query, con.dupcon())
        ' Only the date part is sent, so the time part of each picker is dropped.
        Sda.SelectCommand.Parameters.Add("@Sdate", SqlDbType.DateTime).Value = dtfrom.Value.Date
        Sda.SelectCommand.Parameters.Add("@Edate", SqlDbType.DateTime).Value = dtto.Value.Date
        If (con.dupcon.State = ConnectionState.Closed) Then
            con.dupcon.Open()
        End If
        Sda.Fill(dtbl)
        con.dupcon().Close()
        ' Clearing first keeps repeated date changes from piling new rows onto old results.
        Dgv.Rows.Clear()
        If dtbl.Rows.Count > 0 Then
            For i As Integer = 0 To dtbl.Rows.Count - 1
                Dgv.Rows.Add()
                ' Cell 0 gets a 1-based serial number, and cells 1 to 10 take the query columns in
                ' select order. NewRowIndex - 1 is the row just added, right above the placeholder
                ' row.
                Dgv.Rows(Dgv.NewRowIndex - 1).Cells(0).Value = i + 1
                Dgv.Rows(Dgv.NewRowIndex - 1).Cells(1).Value = dtbl.Rows(i)(0)
                Dgv.Rows(Dgv.NewRowIndex - 1).Cells(2).Value = dtbl.Rows(i)(1)
                Dgv.Rows(Dgv.NewRowIndex - 1).Cells(3).Value = dtbl.Rows(i)(2)
                Dgv.Rows(Dgv.NewRowIndex - 1).Cells(4).Value = dtbl.Rows(i)(3)
                Dgv.Rows(Dgv.NewRowIndex - 1).Cells(5).Value = dtbl.Rows(i)(4)
                Dgv.Rows(Dgv.NewRowIndex - 1).Cells(6).Value = dtbl.Rows(i)(5)
                Dgv.Rows(Dgv.NewRowIndex - 1).Cells(7).Value = dtbl.Rows(i)(6)
                Dgv.Rows(Dgv.NewRowIndex - 1).Cells(8).Value = dtbl.Rows(i)(7)
                Dgv.Rows(Dgv.NewRowIndex - 1).Cells(9).Value = dtbl.Rows(i)(8)
                Dgv.Rows(Dgv.NewRowIndex - 1).Cells(10).Value = dtbl.Rows(i)(9)
            Next i
        End If
    End Sub

    Private Sub dtfrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtfrom.ValueChanged
        LoadGrid()
    End Sub

    Private Sub dtto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtto.ValueChanged
        LoadGrid()
    End Sub
End Class
