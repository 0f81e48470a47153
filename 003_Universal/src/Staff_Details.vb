Imports System.Data.SqlClient

''' <summary>
''' The staff master (STAFF_MASTER): the staff that attendance, overtime, salary, service work
''' and sales incentives are kept for. sal_wage False means amount is a daily wage, which the
''' salary screen multiplies by the days present; True means amount is the monthly salary.
''' </summary>
Public Class Staff_Details
    Dim con As New connection
    ''' <summary>
    ''' The emp_id of the row loaded from the grid; Save updates that staff member. Empty while a
    ''' new one is being entered.
    ''' </summary>
    Dim EditEmpId As String = ""

    Private Sub Staff_Details_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearForm()
    End Sub

    Private Sub Staff_Details_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub ClearForm()
        EditEmpId = ""
        txtEmpId.Text = NewEmpId()
        txtName.Text = ""
        txtQualification.Text = ""
        txtDesignation.Text = ""
        txtAddress.Text = ""
        txtPhone.Text = ""
        txtAmount.Text = ""
        dtpDoj.Value = Date.Today
        rbWage.Checked = True
        btnDel.Enabled = False
        LoadGrid()
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' The next staff code: "E" and one more than the highest number in use, so the first staff
    ''' member is E1.
    ''' </summary>
    Public Function NewEmpId() As String
        Dim cmd As New SqlCommand("select emp_id from STAFF_MASTER", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        Dim n As Integer = 0
        While dr.Read
            If Val(Mid(dr(0), 2)) > n Then n = Val(Mid(dr(0), 2))
        End While
        dr.Close()
        con.dupcon.Close()
        Return "E" & (n + 1)
    End Function

    Public Function LoadStaff() As DataTable
        Dim da As New SqlDataAdapter("select emp_id, name, doj, qualification, address, phone, designation, sal_wage, amount from STAFF_MASTER order by id", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    Private Sub LoadGrid()
        Dim dt As DataTable = LoadStaff()
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add(dt.Rows(i)("emp_id"), dt.Rows(i)("name"), dt.Rows(i)("doj"), dt.Rows(i)("qualification"), dt.Rows(i)("address"), dt.Rows(i)("phone"), dt.Rows(i)("designation"), IIf(dt.Rows(i)("sal_wage") = True, "Salary", "Wage"), dt.Rows(i)("amount"))
        Next
    End Sub

    Public Function InsertStaff(ByVal emp_id As String, ByVal name As String, ByVal doj As Date, ByVal qualification As String, ByVal address As String, ByVal phone As String, ByVal designation As String, ByVal sal_wage As Boolean, ByVal amount As Double) As Integer
        Dim cmd As New SqlCommand("insert into STAFF_MASTER(emp_id,name,doj,qualification,address,phone,designation,sal_wage,amount) values(@emp_id,@name,@doj,@qualification,@address,@phone,@designation,@sal_wage,@amount)", con.dupcon)
        Return RunStaff(cmd, emp_id, name, doj, qualification, address, phone, designation, sal_wage, amount)
    End Function

    Public Function UpdateStaff(ByVal emp_id As String, ByVal name As String, ByVal doj As Date, ByVal qualification As String, ByVal address As String, ByVal phone As String, ByVal designation As String, ByVal sal_wage As Boolean, ByVal amount As Double) As Integer
        Dim cmd As New SqlCommand("update STAFF_MASTER set name=@name,doj=@doj,qualification=@qualification,address=@address,phone=@phone,designation=@designation,sal_wage=@sal_wage,amount=@amount where emp_id=@emp_id", con.dupcon)
        Return RunStaff(cmd, emp_id, name, doj, qualification, address, phone, designation, sal_wage, amount)
    End Function

    Private Function RunStaff(ByVal cmd As SqlCommand, ByVal emp_id As String, ByVal name As String, ByVal doj As Date, ByVal qualification As String, ByVal address As String, ByVal phone As String, ByVal designation As String, ByVal sal_wage As Boolean, ByVal amount As Double) As Integer
        cmd.Parameters.Add("@emp_id", SqlDbType.VarChar, 50).Value = emp_id
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        cmd.Parameters.Add("@doj", SqlDbType.DateTime).Value = doj.Date
        cmd.Parameters.Add("@qualification", SqlDbType.VarChar, 50).Value = qualification
        cmd.Parameters.Add("@address", SqlDbType.VarChar, 500).Value = address
        cmd.Parameters.Add("@phone", SqlDbType.VarChar, 50).Value = phone
        cmd.Parameters.Add("@designation", SqlDbType.VarChar, 50).Value = designation
        cmd.Parameters.Add("@sal_wage", SqlDbType.Bit).Value = sal_wage
        cmd.Parameters.Add("@amount", SqlDbType.Float).Value = amount
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Removes a staff member who has no salary, attendance or overtime entered; returns 0 and
    ''' keeps the row when any of those exists.
    ''' </summary>
    Public Function DeleteStaff(ByVal emp_id As String) As Integer
        Dim cmd As New SqlCommand("select (select count(*) from STAFF_SALARY where emp_id=@emp_id)+(select count(*) from STAFF_ATTENDANCE where emp_id=@emp_id)+(select count(*) from STAFF_OVERTIME where emp_id=@emp_id)", con.dupcon)
        cmd.Parameters.Add("@emp_id", SqlDbType.VarChar, 50).Value = emp_id
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim used As Integer = cmd.ExecuteScalar
        Dim i As Integer = 0
        If used = 0 Then
            Dim del As New SqlCommand("delete from STAFF_MASTER where emp_id=@emp_id", con.dupcon)
            del.Parameters.Add("@emp_id", SqlDbType.VarChar, 50).Value = emp_id
            i = del.ExecuteNonQuery
        End If
        con.dupcon.Close()
        Return i
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtName.Text.Trim = "" Then
            MsgBox("Please enter the name", MsgBoxStyle.Information)
            txtName.Focus()
            Exit Sub
        End If
        If Val(txtAmount.Text) <= 0 Then
            MsgBox("Please enter the amount", MsgBoxStyle.Information)
            txtAmount.Focus()
            Exit Sub
        End If
        Dim i As Integer
        If EditEmpId = "" Then
            i = InsertStaff(txtEmpId.Text, txtName.Text.Trim.ToUpper, dtpDoj.Value, txtQualification.Text.Trim.ToUpper, txtAddress.Text.Trim.ToUpper, txtPhone.Text.Trim, txtDesignation.Text.Trim.ToUpper, rbSalary.Checked, Val(txtAmount.Text))
        Else
            i = UpdateStaff(EditEmpId, txtName.Text.Trim.ToUpper, dtpDoj.Value, txtQualification.Text.Trim.ToUpper, txtAddress.Text.Trim.ToUpper, txtPhone.Text.Trim, txtDesignation.Text.Trim.ToUpper, rbSalary.Checked, Val(txtAmount.Text))
        End If
        If i > 0 Then
            MsgBox("Saved Successfully", MsgBoxStyle.Information)
            ClearForm()
        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If EditEmpId = "" Then Exit Sub
        If MsgBox("Do you want to delete " & txtName.Text & " ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If DeleteStaff(EditEmpId) > 0 Then
                MsgBox("Deleted Successfully", MsgBoxStyle.Information)
                ClearForm()
            Else
                MsgBox("This staff has salary, attendance or over time entries and can't be deleted", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearForm()
    End Sub

    Private Sub dgv_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        With dgv.Rows(e.RowIndex)
            EditEmpId = .Cells("colEmpId").Value
            txtEmpId.Text = EditEmpId
            txtName.Text = .Cells("colName").Value
            dtpDoj.Value = .Cells("colDoj").Value
            txtQualification.Text = .Cells("colQualification").Value
            txtAddress.Text = .Cells("colAddress").Value
            txtPhone.Text = .Cells("colPhone").Value
            txtDesignation.Text = .Cells("colDesignation").Value
            rbSalary.Checked = .Cells("colType").Value = "Salary"
            rbWage.Checked = Not rbSalary.Checked
            txtAmount.Text = .Cells("colAmount").Value
        End With
        btnDel.Enabled = True
    End Sub

    Private Sub txtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress
        If Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "." Or Char.IsControl(e.KeyChar)) Then e.Handled = True
    End Sub
End Class
