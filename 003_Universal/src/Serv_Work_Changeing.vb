Imports System.Data.SqlClient

''' <summary>
''' Work changing: a complaint that is assigned but not yet completed is handed to another
''' engineer (COMPLAINT_REGISTER.serviceengg).
''' </summary>
Public Class Serv_Work_Changeing
    Dim con As New connection

    Private Sub Serv_Work_Changeing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim da As New SqlDataAdapter("SELECT name,emp_id FROM Staff_master order by id", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        cmbEngineer.DataSource = dt
        cmbEngineer.DisplayMember = "name"
        cmbEngineer.ValueMember = "emp_id"
        LoadWork()
    End Sub

    Private Sub Serv_Work_Changeing_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The complaints with an engineer and no service bill yet.
    ''' </summary>
    Public Function FetchPendingWork() As DataTable
        Dim da As New SqlDataAdapter("select c.custid, c.customername, c.complaint, c.serviceengg, m.name from COMPLAINT_REGISTER c left join STAFF_MASTER m on m.emp_id=c.serviceengg where c.serviceengg<>'' and not exists (select * from SERVICE_HEADER h where h.cmp_no=c.custid and h.status=0) order by c.custid", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    Private Sub LoadWork()
        Dim dt As DataTable = FetchPendingWork()
        dgv.Rows.Clear()
        cmbCmpNo.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add(dt.Rows(i)("custid"), dt.Rows(i)("customername"), dt.Rows(i)("complaint"), dt.Rows(i)("serviceengg"), dt.Rows(i)("name"))
            cmbCmpNo.Items.Add(dt.Rows(i)("custid"))
        Next
        txtEngineer.Text = ""
    End Sub

    Private Sub cmbCmpNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCmpNo.SelectedIndexChanged
        If cmbCmpNo.SelectedIndex < 0 Then Exit Sub
        txtEngineer.Text = "" & dgv.Rows(cmbCmpNo.SelectedIndex).Cells("colEngineer").Value
        dgv.CurrentCell = dgv.Rows(cmbCmpNo.SelectedIndex).Cells(0)
    End Sub

    Private Sub dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellClick
        If e.RowIndex >= 0 Then cmbCmpNo.SelectedIndex = e.RowIndex
    End Sub

    Public Function ChangeEngineer(ByVal cmpno As String, ByVal emp_id As String) As Integer
        Dim cmd As New SqlCommand("update COMPLAINT_REGISTER set serviceengg=@emp_id where custid=@cmpno", con.dupcon)
        cmd.Parameters.Add("@emp_id", SqlDbType.VarChar, 500).Value = emp_id
        cmd.Parameters.Add("@cmpno", SqlDbType.VarChar, 500).Value = cmpno
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        If cmbCmpNo.SelectedIndex < 0 Then
            MsgBox("Please select the complaint", MsgBoxStyle.Information)
            cmbCmpNo.Focus()
            Exit Sub
        End If
        If cmbEngineer.SelectedValue Is Nothing Then
            MsgBox("Please select the engineer", MsgBoxStyle.Information)
            cmbEngineer.Focus()
            Exit Sub
        End If
        If ChangeEngineer(cmbCmpNo.Text, cmbEngineer.SelectedValue) > 0 Then
            MsgBox("Work of " & cmbCmpNo.Text & " changed to " & cmbEngineer.Text, MsgBoxStyle.Information)
            LoadWork()
        End If
    End Sub
End Class
