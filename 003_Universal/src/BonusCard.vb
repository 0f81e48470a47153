Imports System.Data.SqlClient

''' <summary>
''' The bonus cards (BONUS_MASTER): each card number carries the discount % its holder gets on
''' service bills and the date it expires. Assign To Customer gives a card to a customer; the
''' service entry finds the customer, address and discount by the card number.
''' </summary>
Public Class BonusCard
    Dim con As New connection
    ''' <summary>
    ''' The card number loaded from the grid; Save then updates that card.
    ''' </summary>
    Dim EditCardNo As String = ""

    Private Sub BonusCard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearForm()
    End Sub

    Private Sub BonusCard_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub ClearForm()
        EditCardNo = ""
        txtCardNo.Text = ""
        txtCardNo.ReadOnly = False
        txtDiscPer.Text = ""
        dtpExpDate.Value = Date.Today.AddYears(1)
        btnDel.Enabled = False
        LoadGrid()
        txtCardNo.Focus()
    End Sub

    Public Function FetchCards() As DataTable
        Dim da As New SqlDataAdapter("select card_no, custid, custname, address, phone, disc_per, exp_date from BONUS_MASTER order by card_no", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    Private Sub LoadGrid()
        Dim dt As DataTable = FetchCards()
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add(dt.Rows(i)("card_no"), dt.Rows(i)("custid"), dt.Rows(i)("custname"), dt.Rows(i)("address"), dt.Rows(i)("phone"), dt.Rows(i)("disc_per"), dt.Rows(i)("exp_date"))
        Next
    End Sub

    Public Function CardExists(ByVal card_no As String) As Boolean
        Dim cmd As New SqlCommand("select count(*) from BONUS_MASTER where card_no=@card_no", con.dupcon)
        cmd.Parameters.Add("@card_no", SqlDbType.VarChar, 150).Value = card_no
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim n As Integer = cmd.ExecuteScalar
        con.dupcon.Close()
        Return n > 0
    End Function

    Public Function InsertCard(ByVal card_no As String, ByVal disc_per As Double, ByVal exp_date As Date) As Integer
        Dim cmd As New SqlCommand("insert into BONUS_MASTER(card_no,disc_per,exp_date,custid,custname,address,phone) values(@card_no,@disc_per,@exp_date,'','','','')", con.dupcon)
        Return RunCard(cmd, card_no, disc_per, exp_date)
    End Function

    Public Function UpdateCard(ByVal card_no As String, ByVal disc_per As Double, ByVal exp_date As Date) As Integer
        Dim cmd As New SqlCommand("update BONUS_MASTER set disc_per=@disc_per,exp_date=@exp_date where card_no=@card_no", con.dupcon)
        Return RunCard(cmd, card_no, disc_per, exp_date)
    End Function

    Private Function RunCard(ByVal cmd As SqlCommand, ByVal card_no As String, ByVal disc_per As Double, ByVal exp_date As Date) As Integer
        cmd.Parameters.Add("@card_no", SqlDbType.VarChar, 150).Value = card_no
        cmd.Parameters.Add("@disc_per", SqlDbType.Float).Value = disc_per
        cmd.Parameters.Add("@exp_date", SqlDbType.DateTime).Value = exp_date.Date
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Only a card that no customer holds can be removed.
    ''' </summary>
    Public Function DeleteCard(ByVal card_no As String) As Integer
        Dim cmd As New SqlCommand("delete from BONUS_MASTER where card_no=@card_no and (custid is null or custid='')", con.dupcon)
        cmd.Parameters.Add("@card_no", SqlDbType.VarChar, 150).Value = card_no
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtCardNo.Text.Trim = "" Then
            MsgBox("Please enter the card number", MsgBoxStyle.Information)
            txtCardNo.Focus()
            Exit Sub
        End If
        If Val(txtDiscPer.Text) < 0 Or Val(txtDiscPer.Text) > 100 Then
            MsgBox("Please enter a discount between 0 and 100", MsgBoxStyle.Information)
            txtDiscPer.Focus()
            Exit Sub
        End If
        Dim i As Integer
        If EditCardNo = "" Then
            If CardExists(txtCardNo.Text.Trim.ToUpper) Then
                MsgBox("Card already exist", MsgBoxStyle.Information)
                txtCardNo.Focus()
                Exit Sub
            End If
            i = InsertCard(txtCardNo.Text.Trim.ToUpper, Val(txtDiscPer.Text), dtpExpDate.Value)
        Else
            i = UpdateCard(EditCardNo, Val(txtDiscPer.Text), dtpExpDate.Value)
        End If
        If i > 0 Then
            MsgBox("Saved Successfully", MsgBoxStyle.Information)
            ClearForm()
        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If MsgBox("Do you want to delete card " & EditCardNo & " ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If DeleteCard(EditCardNo) > 0 Then
                MsgBox("Deleted Successfully", MsgBoxStyle.Information)
                ClearForm()
            Else
                MsgBox("This card is assigned to a customer", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearForm()
    End Sub

    Private Sub dgv_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        With dgv.Rows(e.RowIndex)
            EditCardNo = .Cells("colCardNo").Value
            txtCardNo.Text = EditCardNo
            txtCardNo.ReadOnly = True
            txtDiscPer.Text = "" & .Cells("colDisc").Value
            If Not IsDBNull(.Cells("colExpDate").Value) Then dtpExpDate.Value = .Cells("colExpDate").Value
        End With
        btnDel.Enabled = True
    End Sub

    Private Sub txtDiscPer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscPer.KeyPress
        If Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "." Or Char.IsControl(e.KeyChar)) Then e.Handled = True
    End Sub
End Class
