Imports System.Data.SqlClient

''' <summary>
''' Assigns a bonus card to a customer of the customer records: the card's custid, name,
''' address and phone (BONUS_MASTER) are what the service entry fills in from the card number,
''' and custid is the CUSTOMERRECORDS CustomerID that the service report joins on. Release
''' takes a card back from its customer.
''' </summary>
Public Class BonusCardMaster
    Dim con As New connection
    Dim cust As DataTable

    Private Sub BonusCardMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A customer record without a CustomerID is known by its slno.
        Dim da As New SqlDataAdapter("select isnull(CustomerID, cast(slno as varchar(50))) as custid, custname, address, phone from CUSTOMERRECORDS where status=0 order by custname", con.dupcon)
        cust = New DataTable
        da.Fill(cust)
        cmbCustomer.Items.Clear()
        For i As Integer = 0 To cust.Rows.Count - 1
            cmbCustomer.Items.Add(cust.Rows(i)("custname"))
        Next
        ClearForm()
    End Sub

    Private Sub BonusCardMaster_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub ClearForm()
        Dim da As New SqlDataAdapter("select card_no, custid, custname, address, phone, disc_per, exp_date from BONUS_MASTER order by card_no", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        dgv.Rows.Clear()
        cmbCardNo.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            If ("" & dt.Rows(i)("custid")) = "" Then
                cmbCardNo.Items.Add(dt.Rows(i)("card_no"))
            Else
                dgv.Rows.Add(dt.Rows(i)("card_no"), dt.Rows(i)("custid"), dt.Rows(i)("custname"), dt.Rows(i)("address"), dt.Rows(i)("phone"), dt.Rows(i)("disc_per"), dt.Rows(i)("exp_date"))
            End If
        Next
        cmbCustomer.SelectedIndex = -1
        txtAddress.Text = ""
        txtPhone.Text = ""
    End Sub

    Private Sub cmbCustomer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCustomer.SelectedIndexChanged
        If cmbCustomer.SelectedIndex < 0 Then Exit Sub
        txtAddress.Text = "" & cust.Rows(cmbCustomer.SelectedIndex)("address")
        txtPhone.Text = "" & cust.Rows(cmbCustomer.SelectedIndex)("phone")
    End Sub

    Public Function AssignCard(ByVal card_no As String, ByVal custid As String, ByVal custname As String, ByVal address As String, ByVal phone As String) As Integer
        Dim cmd As New SqlCommand("update BONUS_MASTER set custid=@custid,custname=@custname,address=@address,phone=@phone where card_no=@card_no", con.dupcon)
        cmd.Parameters.Add("@card_no", SqlDbType.VarChar, 150).Value = card_no
        cmd.Parameters.Add("@custid", SqlDbType.VarChar, 150).Value = custid
        cmd.Parameters.Add("@custname", SqlDbType.VarChar, 500).Value = custname
        cmd.Parameters.Add("@address", SqlDbType.VarChar, 500).Value = address
        cmd.Parameters.Add("@phone", SqlDbType.VarChar, 500).Value = phone
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    Private Sub btnAssign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssign.Click
        If cmbCardNo.SelectedIndex < 0 Then
            MsgBox("Please select the card", MsgBoxStyle.Information)
            cmbCardNo.Focus()
            Exit Sub
        End If
        If cmbCustomer.SelectedIndex < 0 Then
            MsgBox("Please select the customer", MsgBoxStyle.Information)
            cmbCustomer.Focus()
            Exit Sub
        End If
        If AssignCard(cmbCardNo.Text, cust.Rows(cmbCustomer.SelectedIndex)("custid"), cmbCustomer.Text, txtAddress.Text.Trim.ToUpper, txtPhone.Text.Trim) > 0 Then
            MsgBox("Card " & cmbCardNo.Text & " assigned to " & cmbCustomer.Text, MsgBoxStyle.Information)
            ClearForm()
        End If
    End Sub

    Private Sub btnRelease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRelease.Click
        If dgv.CurrentRow Is Nothing Then
            MsgBox("Please select the card in the list", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim card As String = dgv.CurrentRow.Cells("colCardNo").Value
        If MsgBox("Take card " & card & " back from " & dgv.CurrentRow.Cells("colName").Value & " ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If AssignCard(card, "", "", "", "") > 0 Then
                MsgBox("Card " & card & " released", MsgBoxStyle.Information)
                ClearForm()
            End If
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearForm()
    End Sub
End Class
