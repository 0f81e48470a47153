Imports System.Data.SqlClient
''' <summary>
''' Cheques of the voucher receipts and payments (bank_details rows with acc_type 1). With status 0
''' it lists the cheques not yet cleared, to pass or cancel; with status 1 the passed ones. Passing
''' a cheque moves the bank account's running balance.
''' </summary>
Public Class VoucherCheque
    Dim con As New connection
    Dim fc As New Finantialclass
    Dim fyear As String = ""
    ''' <summary>
    ''' 0: the cheques still to clear; 1: the passed cheques. Callers set it before Show.
    ''' </summary>
    Public status As Integer = 0

    Private Sub VoucherCheque_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            fyear = dt.Rows(0).Item(0) & "/" & dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        If cbomode.SelectedIndex = 0 Then
            loadgrid()
        Else
            cbomode.SelectedIndex = 0
        End If
    End Sub

    Sub loadgrid()
        lblstatus.Visible = (status = 1)
        btnpass.Enabled = (status = 0)
        btncancel.Enabled = (status = 0)
        ' Receipt vouchers are booked as Credit, payment vouchers as Debit. Rows with the cheque
        ' number nill went through the bank in cash and have no cheque to clear.
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select slno,pdate,purpose,bankname,branch,accno,chno,chdate,amount from bank_details where status=0 and acc_type=1 and checkstate=1 and cancelstate=0 and chno<>'nill' and amounttype=@type and chequestatus=@status order by chdate", con.dupcon)
        da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 50).Value = IIf(cbomode.Text = "Payment", "Debit", "Credit")
        da.SelectCommand.Parameters.Add("@status", SqlDbType.Int).Value = status
        da.Fill(dt)
        ReportGrid.FillGrid(dgv, dt)
    End Sub

    Function passcheque(ByVal r As DataGridViewRow) As Integer
        Dim i As Integer = 0
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            Dim cmd As New SqlCommand("update bank_details set chequestatus=1 where slno=@slno and status=0", con1, trans)
            cmd.Parameters.Add("@slno", SqlDbType.BigInt).Value = r.Cells("colslno").Value
            i = cmd.ExecuteNonQuery
            Dim amt As Double = r.Cells("colamount").Value
            BankchequedetailsNew.postbank(r.Cells("colbank").Value.ToString, r.Cells("colbranch").Value.ToString, r.Cells("colaccno").Value.ToString, IIf(cbomode.Text = "Payment", -amt, amt), Date.Now.ToShortDateString, r.Cells("colslno").Value.ToString, r.Cells("colpurpose").Value & "-Cheque " & r.Cells("colchno").Value, fyear, con1, trans)
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            i = 0
        End Try
        con1.Close()
        Return i
    End Function

    Function cancelcheque(ByVal r As DataGridViewRow) As Integer
        Dim cmd As New SqlCommand("update bank_details set cancelstate=1 where slno=@slno and status=0", con.dupcon)
        cmd.Parameters.Add("@slno", SqlDbType.BigInt).Value = r.Cells("colslno").Value
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    Private Sub cbomode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbomode.SelectedIndexChanged
        loadgrid()
    End Sub

    Private Sub btnpass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpass.Click
        If dgv.CurrentRow Is Nothing Then
            MsgBox("Please select a cheque", MsgBoxStyle.Information)
            Exit Sub
        End If
        If passcheque(dgv.CurrentRow) > 0 Then
            MsgBox("Cheque passed", MsgBoxStyle.Information)
            loadgrid()
        End If
    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        If dgv.CurrentRow Is Nothing Then
            MsgBox("Please select a cheque", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Cancel the cheque " & dgv.CurrentRow.Cells("colchno").Value & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            If cancelcheque(dgv.CurrentRow) > 0 Then loadgrid()
        End If
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Voucher Cheques - " & cbomode.Text, IIf(status = 1, "Passed cheques", "Cheques to clear"), dgv)
    End Sub
End Class
