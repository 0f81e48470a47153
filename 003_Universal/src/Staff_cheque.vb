Imports System.Data.SqlClient

''' <summary>
''' Salary cheques: the salaries and advances paid through the bank (STAFF_SALARY rows with a
''' bank amount). A pending cheque is passed once the bank has paid it, or cancelled.
''' </summary>
Public Class Staff_cheque
    Dim con As New connection

    Private Sub Staff_cheque_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Ticking Pending lists the pending cheques.
        rbPending.Checked = True
    End Sub

    ''' <summary>
    ''' The cheques of the table, the table aliased s: number, date, name, bank details and amount.
    ''' </summary>
    Protected Overridable ReadOnly Property chequequery() As String
        Get
            Return "select s.id, s.entry_no, s.entry_date, m.name, s.bank, s.branch, s.acc, s.cheque, s.ch_date, s.bank_amt from STAFF_SALARY s inner join STAFF_MASTER m on s.emp_id=m.emp_id where s.bank_amt>0"
        End Get
    End Property

    Protected Overridable ReadOnly Property chequetable() As String
        Get
            Return "STAFF_SALARY"
        End Get
    End Property

    Private Sub Staff_cheque_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' status is "PENDING", "PASSED" or "CANCELLED".
    ''' </summary>
    Public Function FetchCheques(ByVal status As String) As DataTable
        Dim whr As String
        If status = "PASSED" Then
            whr = "s.pass_cheque=1"
        ElseIf status = "CANCELLED" Then
            whr = "s.cancel_cheque=1"
        Else
            whr = "s.pass_cheque=0 and s.cancel_cheque=0"
        End If
        Dim da As New SqlDataAdapter(chequequery & " and " & whr & " order by s.ch_date", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    Private Sub LoadCheques()
        Dim dt As DataTable = FetchCheques(IIf(rbPassed.Checked, "PASSED", IIf(rbCancelled.Checked, "CANCELLED", "PENDING")))
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add(dt.Rows(i)("id"), dt.Rows(i)("entry_no"), dt.Rows(i)("entry_date"), dt.Rows(i)("name"), dt.Rows(i)("bank"), dt.Rows(i)("branch"), dt.Rows(i)("acc"), dt.Rows(i)("cheque"), dt.Rows(i)("ch_date"), dt.Rows(i)("bank_amt"))
        Next
        btnPass.Enabled = rbPending.Checked
        btnCancel.Enabled = rbPending.Checked
    End Sub

    ''' <summary>
    ''' Marks a pending cheque passed (pass True) or cancelled; a cheque already passed or
    ''' cancelled is left as it is and 0 comes back.
    ''' </summary>
    Public Function SetChequeState(ByVal id As Long, ByVal pass As Boolean) As Integer
        Dim cmd As New SqlCommand("update " & chequetable & " set " & IIf(pass, "pass_cheque", "cancel_cheque") & "=1 where id=@id and pass_cheque=0 and cancel_cheque=0", con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.BigInt).Value = id
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    Private Sub ChangeState(ByVal pass As Boolean)
        If dgv.CurrentRow Is Nothing Then
            MsgBox("Please select the cheque", MsgBoxStyle.Information)
            Exit Sub
        End If
        With dgv.CurrentRow
            If MsgBox(IIf(pass, "Pass", "Cancel") & " cheque " & .Cells("colCheque").Value & " of " & .Cells("colName").Value & " ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If SetChequeState(.Cells("colId").Value, pass) > 0 Then
                    MsgBox(IIf(pass, "Cheque Passed", "Cheque Cancelled"), MsgBoxStyle.Information)
                End If
                LoadCheques()
            End If
        End With
    End Sub

    Private Sub btnPass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPass.Click
        ChangeState(True)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ChangeState(False)
    End Sub

    Private Sub rbPending_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPending.CheckedChanged, rbPassed.CheckedChanged, rbCancelled.CheckedChanged
        If CType(sender, RadioButton).Checked Then LoadCheques()
    End Sub
End Class
