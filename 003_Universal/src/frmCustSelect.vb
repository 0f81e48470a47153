Imports System.Data.SqlClient

''' <summary>
''' The list of bonus cards held by customers, searched by card number, name or phone. Opened
''' as a dialog from the service entry, Select hands the chosen customer's id to it
''' (Service_direct.CustomerId), which then fills in the name, address and card discount.
''' </summary>
Public Class frmCustSelect
    Dim con As New connection

    Private Sub frmCustSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSearch.Text = ""
        btnSelect.Visible = Me.Modal
        LoadCards("")
    End Sub

    Private Sub frmCustSelect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Cards given to a customer whose card number, name or phone contains the text.
    ''' </summary>
    Public Function FetchCards(ByVal search As String) As DataTable
        Dim da As New SqlDataAdapter("select card_no, custid, custname, address, phone, disc_per, exp_date from BONUS_MASTER where custid<>'' and (card_no like @s or custname like @s or phone like @s) order by custname", con.dupcon)
        da.SelectCommand.Parameters.Add("@s", SqlDbType.VarChar, 500).Value = "%" & search & "%"
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    Private Sub LoadCards(ByVal search As String)
        Dim dt As DataTable = FetchCards(search)
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add(dt.Rows(i)("card_no"), dt.Rows(i)("custid"), dt.Rows(i)("custname"), dt.Rows(i)("address"), dt.Rows(i)("phone"), dt.Rows(i)("disc_per"), dt.Rows(i)("exp_date"))
        Next
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        LoadCards(txtSearch.Text.Trim)
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        If dgv.CurrentRow Is Nothing Then
            MsgBox("Please select the customer", MsgBoxStyle.Information)
            Exit Sub
        End If
        Service_direct.CustomerId = dgv.CurrentRow.Cells("colCustId").Value
        Me.Close()
    End Sub

    Private Sub dgv_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellDoubleClick
        If Me.Modal And e.RowIndex >= 0 Then btnSelect_Click(sender, e)
    End Sub
End Class
