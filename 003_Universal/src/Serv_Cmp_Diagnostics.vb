Imports System.Data.SqlClient

''' <summary>
''' Assign work: a registered complaint gets its engineer (COMPLAINT_REGISTER.serviceengg, a
''' STAFF_MASTER emp_id) and the services to be done, with their charge and tax, as
''' SERVICE_DETAILS rows under the complaint number, the rows the service report lists. The total
''' goes to COMPLAINT_REGISTER.totalamt.
''' </summary>
Public Class Serv_Cmp_Diagnostics
    Dim con As New connection
    Dim con1 As New SqlConnection(con.dupconstr)
    Dim trans As SqlTransaction
    Dim svc As DataTable

    Private Sub Serv_Cmp_Diagnostics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim da As New SqlDataAdapter("SELECT name,emp_id FROM Staff_master order by id", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        cmbEngineer.DataSource = dt
        cmbEngineer.DisplayMember = "name"
        cmbEngineer.ValueMember = "emp_id"
        svc = New DataTable
        ' The services offered are those billed before, with their highest charge and tax rate.
        da = New SqlDataAdapter("select service_name as servicename, max(srv_charge) as charge, max(srv_tax) as tax from SERVICE_HEADER where status=0 and service_name is not null group by service_name order by service_name", con.dupcon)
        da.Fill(svc)
        cmbService.Items.Clear()
        For i As Integer = 0 To svc.Rows.Count - 1
            cmbService.Items.Add(svc.Rows(i)("servicename"))
        Next
        ClearForm()
    End Sub

    Private Sub Serv_Cmp_Diagnostics_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub ClearForm()
        ' Only complaints that have no service bill yet can be assigned.
        Dim da As New SqlDataAdapter("select custid from COMPLAINT_REGISTER c where not exists (select * from SERVICE_HEADER h where h.cmp_no=c.custid and h.status=0) order by custid", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        cmbCmpNo.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            cmbCmpNo.Items.Add(dt.Rows(i)(0))
        Next
        txtName.Text = ""
        txtComplaint.Text = ""
        cmbService.Text = ""
        txtCharge.Text = ""
        txtTax.Text = ""
        dgv.Rows.Clear()
        txtTotal.Text = "0.00"
    End Sub

    Private Sub cmbCmpNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCmpNo.SelectedIndexChanged
        If cmbCmpNo.SelectedIndex < 0 Then Exit Sub
        Dim da As New SqlDataAdapter("select customername, complaint, serviceengg from COMPLAINT_REGISTER where custid=@custid", con.dupcon)
        da.SelectCommand.Parameters.Add("@custid", SqlDbType.VarChar, 500).Value = cmbCmpNo.Text
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count = 0 Then Exit Sub
        txtName.Text = "" & dt.Rows(0)("customername")
        txtComplaint.Text = "" & dt.Rows(0)("complaint")
        If ("" & dt.Rows(0)("serviceengg")) <> "" Then cmbEngineer.SelectedValue = dt.Rows(0)("serviceengg")
        ' The services already assigned come back so they can be changed.
        da = New SqlDataAdapter("select servicename, charge, tax from SERVICE_DETAILS where complaintno=@custid and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@custid", SqlDbType.VarChar, 500).Value = cmbCmpNo.Text
        dt = New DataTable
        da.Fill(dt)
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            AddRow(dt.Rows(i)("servicename"), dt.Rows(i)("charge"), dt.Rows(i)("tax"))
        Next
    End Sub

    Private Sub cmbService_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbService.SelectedIndexChanged
        If cmbService.SelectedIndex < 0 Then Exit Sub
        txtCharge.Text = svc.Rows(cmbService.SelectedIndex)("charge")
        txtTax.Text = svc.Rows(cmbService.SelectedIndex)("tax")
    End Sub

    ''' <summary>
    ''' A service line; its total is the charge with its tax, e.g. 500 at 18% is 590.00.
    ''' </summary>
    Private Sub AddRow(ByVal service As String, ByVal charge As Double, ByVal tax As Double)
        dgv.Rows.Add(service, Format(charge, "0.00"), tax, Format(charge + charge * tax / 100, "0.00"))
        Dim total As Double = 0
        For Each r As DataGridViewRow In dgv.Rows
            total += Val(r.Cells("colTotal").Value)
        Next
        txtTotal.Text = Format(total, "0.00")
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If cmbService.Text.Trim = "" Or Val(txtCharge.Text) <= 0 Then
            MsgBox("Please enter the service and its charge", MsgBoxStyle.Information)
            cmbService.Focus()
            Exit Sub
        End If
        AddRow(cmbService.Text.Trim.ToUpper, Val(txtCharge.Text), Val(txtTax.Text))
        cmbService.Text = ""
        txtCharge.Text = ""
        txtTax.Text = ""
        cmbService.Focus()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If dgv.CurrentRow Is Nothing Then Exit Sub
        txtTotal.Text = Format(Val(txtTotal.Text) - Val(dgv.CurrentRow.Cells("colTotal").Value), "0.00")
        dgv.Rows.Remove(dgv.CurrentRow)
    End Sub

    ''' <summary>
    ''' Writes the engineer and the services of a complaint in one transaction, replacing what was
    ''' assigned before. services holds rows of service name, charge and tax %.
    ''' </summary>
    Public Function AssignWork(ByVal cmpno As String, ByVal emp_id As String, ByVal workdate As Date, ByVal services As List(Of Object())) As Integer
        If con1.State = ConnectionState.Closed Then con1.Open()
        trans = con1.BeginTransaction
        Try
            Dim total As Double = 0
            Dim del As New SqlCommand("delete from SERVICE_DETAILS where complaintno=@cmpno", con1, trans)
            del.Parameters.Add("@cmpno", SqlDbType.VarChar, 500).Value = cmpno
            del.ExecuteNonQuery()
            For Each s As Object() In services
                Dim amt As Double = s(1) + s(1) * s(2) / 100
                total += amt
                Dim cmd As New SqlCommand("insert into SERVICE_DETAILS(complaintno,servicename,charge,tax,totalamt,service_date) values(@cmpno,@servicename,@charge,@tax,@totalamt,@service_date)", con1, trans)
                cmd.Parameters.Add("@cmpno", SqlDbType.VarChar, 500).Value = cmpno
                cmd.Parameters.Add("@servicename", SqlDbType.VarChar, 500).Value = s(0)
                cmd.Parameters.Add("@charge", SqlDbType.Money).Value = s(1)
                cmd.Parameters.Add("@tax", SqlDbType.Money).Value = s(2)
                cmd.Parameters.Add("@totalamt", SqlDbType.Money).Value = amt
                cmd.Parameters.Add("@service_date", SqlDbType.DateTime).Value = workdate.Date
                cmd.ExecuteNonQuery()
            Next
            Dim upd As New SqlCommand("update COMPLAINT_REGISTER set serviceengg=@emp_id,totalamt=@totalamt where custid=@cmpno", con1, trans)
            upd.Parameters.Add("@emp_id", SqlDbType.VarChar, 500).Value = emp_id
            upd.Parameters.Add("@totalamt", SqlDbType.Money).Value = total
            upd.Parameters.Add("@cmpno", SqlDbType.VarChar, 500).Value = cmpno
            Dim i As Integer = upd.ExecuteNonQuery
            trans.Commit()
            con1.Close()
            Return i
        Catch ex As Exception
            trans.Rollback()
            con1.Close()
            Throw
        End Try
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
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
        If dgv.Rows.Count = 0 Then
            MsgBox("Please add the services", MsgBoxStyle.Information)
            cmbService.Focus()
            Exit Sub
        End If
        Dim services As New List(Of Object())
        For Each r As DataGridViewRow In dgv.Rows
            services.Add(New Object() {r.Cells("colService").Value, Val(r.Cells("colCharge").Value), Val(r.Cells("colTax").Value)})
        Next
        Try
            If AssignWork(cmbCmpNo.Text, cmbEngineer.SelectedValue, Date.Today, services) > 0 Then
                MsgBox("Work assigned to " & cmbEngineer.Text, MsgBoxStyle.Information)
                ClearForm()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearForm()
    End Sub
End Class
