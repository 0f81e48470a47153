Imports System.Data.SqlClient

''' <summary>
''' The complaint register: a customer's complaint gets a complaint number (custid of
''' COMPLAINT_REGISTER, the complaint number that the service report joins its services on).
''' Assign Work then gives it an engineer and services, and Complete Work closes it with a
''' service bill (SERVICE_HEADER.cmp_no).
''' </summary>
Public Class Serv_Cmp_Register
    Dim con As New connection
    ''' <summary>
    ''' True while a complaint picked from the grid is shown; Save then updates it.
    ''' </summary>
    Dim EditMode As Boolean = False

    Private Sub Serv_Cmp_Register_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearForm()
    End Sub

    Private Sub Serv_Cmp_Register_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub ClearForm()
        EditMode = False
        txtCmpNo.Text = NewCmpNo()
        txtName.Text = ""
        txtPhone.Text = ""
        txtAddress.Text = ""
        txtComplaint.Text = ""
        btnDel.Enabled = False
        LoadGrid()
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' "C" and one more than the highest complaint number in use.
    ''' </summary>
    Public Function NewCmpNo() As String
        Dim cmd As New SqlCommand("select custid from COMPLAINT_REGISTER", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        Dim n As Integer = 0
        While dr.Read
            If Val(Mid("" & dr(0), 2)) > n Then n = Val(Mid(dr(0), 2))
        End While
        dr.Close()
        con.dupcon.Close()
        Return "C" & (n + 1)
    End Function

    ''' <summary>
    ''' Every complaint with its state: Completed once Complete Work has billed it, Assigned once
    ''' it has an engineer, else Registered.
    ''' </summary>
    Public Function FetchComplaints() As DataTable
        Dim da As New SqlDataAdapter("select c.custid, c.customername, c.phone, c.address, c.complaint, c.serviceengg, (select count(*) from SERVICE_HEADER h where h.cmp_no=c.custid and h.status=0) as done from COMPLAINT_REGISTER c order by c.customername", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    Private Sub LoadGrid()
        Dim dt As DataTable = FetchComplaints()
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim st As String = "Registered"
            If dt.Rows(i)("done") > 0 Then
                st = "Completed"
            ElseIf ("" & dt.Rows(i)("serviceengg")) <> "" Then
                st = "Assigned"
            End If
            dgv.Rows.Add(dt.Rows(i)("custid"), dt.Rows(i)("customername"), dt.Rows(i)("phone"), dt.Rows(i)("address"), dt.Rows(i)("complaint"), st)
        Next
    End Sub

    Public Function InsertComplaint(ByVal cmpno As String, ByVal name As String, ByVal address As String, ByVal phone As String, ByVal complaint As String) As Integer
        Dim cmd As New SqlCommand("insert into COMPLAINT_REGISTER(custid,customername,address,phone,complaint) values(@custid,@customername,@address,@phone,@complaint)", con.dupcon)
        Return RunComplaint(cmd, cmpno, name, address, phone, complaint)
    End Function

    Public Function UpdateComplaint(ByVal cmpno As String, ByVal name As String, ByVal address As String, ByVal phone As String, ByVal complaint As String) As Integer
        Dim cmd As New SqlCommand("update COMPLAINT_REGISTER set customername=@customername,address=@address,phone=@phone,complaint=@complaint where custid=@custid", con.dupcon)
        Return RunComplaint(cmd, cmpno, name, address, phone, complaint)
    End Function

    Private Function RunComplaint(ByVal cmd As SqlCommand, ByVal cmpno As String, ByVal name As String, ByVal address As String, ByVal phone As String, ByVal complaint As String) As Integer
        cmd.Parameters.Add("@custid", SqlDbType.VarChar, 500).Value = cmpno
        cmd.Parameters.Add("@customername", SqlDbType.VarChar, 500).Value = name
        cmd.Parameters.Add("@address", SqlDbType.VarChar, 500).Value = address
        cmd.Parameters.Add("@phone", SqlDbType.VarChar, 500).Value = phone
        cmd.Parameters.Add("@complaint", SqlDbType.VarChar, 500).Value = complaint
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Only a complaint that has no engineer yet can be removed.
    ''' </summary>
    Public Function DeleteComplaint(ByVal cmpno As String) As Integer
        Dim cmd As New SqlCommand("delete from COMPLAINT_REGISTER where custid=@custid and (serviceengg is null or serviceengg='')", con.dupcon)
        cmd.Parameters.Add("@custid", SqlDbType.VarChar, 500).Value = cmpno
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtName.Text.Trim = "" Then
            MsgBox("Please enter the name", MsgBoxStyle.Information)
            txtName.Focus()
            Exit Sub
        End If
        If txtComplaint.Text.Trim = "" Then
            MsgBox("Please enter the complaint", MsgBoxStyle.Information)
            txtComplaint.Focus()
            Exit Sub
        End If
        Dim i As Integer
        If EditMode Then
            i = UpdateComplaint(txtCmpNo.Text, txtName.Text.Trim.ToUpper, txtAddress.Text.Trim.ToUpper, txtPhone.Text.Trim, txtComplaint.Text.Trim.ToUpper)
        Else
            i = InsertComplaint(txtCmpNo.Text, txtName.Text.Trim.ToUpper, txtAddress.Text.Trim.ToUpper, txtPhone.Text.Trim, txtComplaint.Text.Trim.ToUpper)
        End If
        If i > 0 Then
            MsgBox("Complaint " & txtCmpNo.Text & " Saved", MsgBoxStyle.Information)
            ClearForm()
        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If MsgBox("Do you want to delete complaint " & txtCmpNo.Text & " ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If DeleteComplaint(txtCmpNo.Text) > 0 Then
                MsgBox("Deleted Successfully", MsgBoxStyle.Information)
                ClearForm()
            Else
                MsgBox("Work is already assigned for this complaint", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearForm()
    End Sub

    Private Sub dgv_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        With dgv.Rows(e.RowIndex)
            If .Cells("colStatus").Value = "Completed" Then
                MsgBox("This complaint is completed", MsgBoxStyle.Information)
                Exit Sub
            End If
            EditMode = True
            txtCmpNo.Text = .Cells("colCmpNo").Value
            txtName.Text = "" & .Cells("colName").Value
            txtPhone.Text = "" & .Cells("colPhone").Value
            txtAddress.Text = "" & .Cells("colAddress").Value
            txtComplaint.Text = "" & .Cells("colComplaint").Value
            btnDel.Enabled = .Cells("colStatus").Value = "Registered"
        End With
    End Sub
End Class
