Imports System.Data.SqlClient

''' <summary>
''' Over time pay of a staff member for a day (STAFF_OVERTIME). The salary screen adds the
''' over time of the salary period to the salary.
''' </summary>
Public Class Staff_OverTime
    Dim con As New connection

    Private Sub Staff_OverTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim da As New SqlDataAdapter("SELECT name,emp_id FROM Staff_master order by id", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        cmbName.DataSource = dt
        cmbName.DisplayMember = "name"
        cmbName.ValueMember = "emp_id"
        ClearForm()
    End Sub

    Private Sub Staff_OverTime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub ClearForm()
        dtpDate.Value = Date.Today
        txtAmount.Text = ""
        btnDel.Enabled = False
        LoadGrid()
    End Sub

    Private Sub LoadGrid()
        Dim da As New SqlDataAdapter("select o.date, o.emp_id, m.name, o.amount from STAFF_OVERTIME o inner join STAFF_MASTER m on o.emp_id=m.emp_id order by o.date desc", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add(dt.Rows(i)("date"), dt.Rows(i)("emp_id"), dt.Rows(i)("name"), dt.Rows(i)("amount"))
        Next
    End Sub

    Public Function InsertOverTime(ByVal otdate As Date, ByVal emp_id As String, ByVal amount As Double) As Integer
        Dim cmd As New SqlCommand("insert into STAFF_OVERTIME(date,emp_id,amount) values(@date,@emp_id,@amount)", con.dupcon)
        cmd.Parameters.Add("@date", SqlDbType.DateTime).Value = otdate.Date
        cmd.Parameters.Add("@emp_id", SqlDbType.VarChar, 500).Value = emp_id
        cmd.Parameters.Add("@amount", SqlDbType.Money).Value = amount
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' The table has no key, so one row with the same date, staff and amount is removed.
    ''' </summary>
    Public Function DeleteOverTime(ByVal otdate As Date, ByVal emp_id As String, ByVal amount As Double) As Integer
        Dim cmd As New SqlCommand("delete top(1) from STAFF_OVERTIME where date=@date and emp_id=@emp_id and amount=@amount", con.dupcon)
        cmd.Parameters.Add("@date", SqlDbType.DateTime).Value = otdate.Date
        cmd.Parameters.Add("@emp_id", SqlDbType.VarChar, 500).Value = emp_id
        cmd.Parameters.Add("@amount", SqlDbType.Money).Value = amount
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If cmbName.SelectedValue Is Nothing Then
            MsgBox("Please Select the staff", MsgBoxStyle.Information)
            cmbName.Focus()
            Exit Sub
        End If
        If Val(txtAmount.Text) <= 0 Then
            MsgBox("Please enter the amount", MsgBoxStyle.Information)
            txtAmount.Focus()
            Exit Sub
        End If
        If InsertOverTime(dtpDate.Value, cmbName.SelectedValue, Val(txtAmount.Text)) > 0 Then
            MsgBox("Saved Successfully", MsgBoxStyle.Information)
            ClearForm()
        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If dgv.CurrentRow Is Nothing Then Exit Sub
        With dgv.CurrentRow
            If MsgBox("Do you want to delete the over time of " & .Cells("colName").Value & " on " & CDate(.Cells("colDate").Value).ToShortDateString & " ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If DeleteOverTime(.Cells("colDate").Value, .Cells("colEmpId").Value, .Cells("colAmount").Value) > 0 Then
                    MsgBox("Deleted Successfully", MsgBoxStyle.Information)
                    ClearForm()
                End If
            End If
        End With
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearForm()
    End Sub

    Private Sub dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellClick
        btnDel.Enabled = e.RowIndex >= 0
    End Sub

    Private Sub txtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress
        If Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "." Or Char.IsControl(e.KeyChar)) Then e.Handled = True
    End Sub
End Class
