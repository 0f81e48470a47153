Imports System.Data.SqlClient

''' <summary>
''' Daily attendance: every staff member is listed for the chosen date and ticked as present.
''' Each present member gets one STAFF_ATTENDANCE row for the date, which the salary screen
''' counts as a paid day.
''' </summary>
Public Class Staff_Attendance
    Dim con As New connection
    Dim con1 As New SqlConnection(con.dupconstr)
    Dim trans As SqlTransaction

    Private Sub Staff_Attendance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpDate.Value = Date.Today
        LoadAttendance()
    End Sub

    Private Sub Staff_Attendance_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub dtpDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDate.ValueChanged
        LoadAttendance()
    End Sub

    ''' <summary>
    ''' Lists the staff who had joined by the date, with the attendance already saved for it.
    ''' </summary>
    Private Sub LoadAttendance()
        Dim da As New SqlDataAdapter("select m.emp_id, m.name, a.remarks, a.emp_id as present from STAFF_MASTER m left join STAFF_ATTENDANCE a on a.emp_id=m.emp_id and a.date=@date and a.status=0 where m.doj<=@date order by m.id", con.dupcon)
        da.SelectCommand.Parameters.Add("@date", SqlDbType.DateTime).Value = dtpDate.Value.Date
        Dim dt As New DataTable
        da.Fill(dt)
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add(dt.Rows(i)("emp_id"), dt.Rows(i)("name"), Not IsDBNull(dt.Rows(i)("present")), IIf(IsDBNull(dt.Rows(i)("remarks")), "", dt.Rows(i)("remarks")))
        Next
    End Sub

    ''' <summary>
    ''' Replaces the attendance of the date with the given staff, in one transaction. Returns the
    ''' number of staff marked present.
    ''' </summary>
    Public Function SaveAttendance(ByVal attdate As Date, ByVal emp_ids As List(Of String), ByVal remarks As List(Of String)) As Integer
        If con1.State = ConnectionState.Closed Then con1.Open()
        trans = con1.BeginTransaction
        Try
            Dim del As New SqlCommand("delete from STAFF_ATTENDANCE where date=@date", con1, trans)
            del.Parameters.Add("@date", SqlDbType.DateTime).Value = attdate.Date
            del.ExecuteNonQuery()
            Dim n As Integer = 0
            For i As Integer = 0 To emp_ids.Count - 1
                Dim cmd As New SqlCommand("insert into STAFF_ATTENDANCE(date,emp_id,remarks) values(@date,@emp_id,@remarks)", con1, trans)
                cmd.Parameters.Add("@date", SqlDbType.DateTime).Value = attdate.Date
                cmd.Parameters.Add("@emp_id", SqlDbType.VarChar, 50).Value = emp_ids(i)
                cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 500).Value = remarks(i)
                n += cmd.ExecuteNonQuery
            Next
            trans.Commit()
            con1.Close()
            Return n
        Catch ex As Exception
            trans.Rollback()
            con1.Close()
            Throw
        End Try
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        dgv.EndEdit()
        Dim ids As New List(Of String)
        Dim remarks As New List(Of String)
        For Each r As DataGridViewRow In dgv.Rows
            If r.Cells("colPresent").Value = True Then
                ids.Add(r.Cells("colEmpId").Value)
                remarks.Add(("" & r.Cells("colRemarks").Value).Trim.ToUpper)
            End If
        Next
        Try
            Dim n As Integer = SaveAttendance(dtpDate.Value, ids, remarks)
            MsgBox("Attendance saved: " & n & " present on " & dtpDate.Value.ToShortDateString, MsgBoxStyle.Information)
            LoadAttendance()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        dtpDate.Value = Date.Today
        LoadAttendance()
    End Sub
End Class
