Imports System.Data.SqlClient

''' <summary>
''' The attendance register: the days each staff member was present between two dates, for one
''' staff member or all, printed or exported to Excel.
''' </summary>
Public Class Staff_AttendanceReport
    Dim con As New connection
    Dim gp As New gridprintclass

    Private Sub Staff_AttendanceReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim da As New SqlDataAdapter("SELECT name,emp_id FROM Staff_master order by id", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        Dim r As DataRow = dt.NewRow
        r("name") = "< ALL>"
        r("emp_id") = ""
        dt.Rows.InsertAt(r, 0)
        cmbName.DataSource = dt
        cmbName.DisplayMember = "name"
        cmbName.ValueMember = "emp_id"
        dtpFrom.Value = New Date(Date.Today.Year, Date.Today.Month, 1)
        dtpTo.Value = Date.Today
        btnSearch_Click(sender, e)
    End Sub

    Private Sub Staff_AttendanceReport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Public Function FetchAttendance(ByVal fromdate As Date, ByVal todate As Date, ByVal emp_id As String) As DataTable
        Dim qry As String = "select a.date, a.emp_id, m.name, a.remarks from STAFF_ATTENDANCE a inner join STAFF_MASTER m on a.emp_id=m.emp_id where a.status=0 and a.date between @fdate and @tdate"
        If emp_id <> "" Then qry = qry & " and a.emp_id=@emp_id"
        Dim da As New SqlDataAdapter(qry & " order by a.date, m.id", con.dupcon)
        da.SelectCommand.Parameters.Add("@fdate", SqlDbType.DateTime).Value = fromdate.Date
        da.SelectCommand.Parameters.Add("@tdate", SqlDbType.DateTime).Value = todate.Date
        da.SelectCommand.Parameters.Add("@emp_id", SqlDbType.VarChar, 50).Value = emp_id
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim dt As DataTable = FetchAttendance(dtpFrom.Value, dtpTo.Value, "" & cmbName.SelectedValue)
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add(i + 1, dt.Rows(i)("date"), dt.Rows(i)("emp_id"), dt.Rows(i)("name"), dt.Rows(i)("remarks"))
        Next
        txtTotal.Text = dt.Rows.Count
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If dgv.Rows.Count = 0 Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        gp.printgrid(dgv, "Attendance Register " & dtpFrom.Value.ToShortDateString & " - " & dtpTo.Value.ToShortDateString & "   " & cmbName.Text & "   Days Present: " & txtTotal.Text)
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        If dgv.Rows.Count = 0 Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            gp.exportxls(dgv, SaveFileDialog1.FileName.Trim)
            MsgBox("You can find the file " & SaveFileDialog1.FileName.Trim, MsgBoxStyle.Information)
        End If
    End Sub
End Class
