Imports System.Data.SqlClient
''' <summary>
''' Cheques of the receipt entries (PAYMENT) and payment entries (WITHDRAW) that the bank has not
''' cleared yet. Passing one marks it passed and moves the bank account's running balance; a
''' cancelled (bounced) cheque is only marked.
''' </summary>
Public Class BankchequedetailsNew
    Dim con As New connection
    Dim fc As New Finantialclass
    Dim fyear As String = ""

    Private Sub BankchequedetailsNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            fyear = dt.Rows(0).Item(0) & "/" & dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        loadgrid()
    End Sub

    ''' <summary>
    ''' Moves the running balance of the bank account by amount (a deposit when positive) and
    ''' writes the account's history line under payid. Returns the balance rows changed.
    ''' </summary>
    Public Shared Function postbank(ByVal bank As String, ByVal branch As String, ByVal accno As String, ByVal amount As Double, ByVal tdate As Date, ByVal payid As String, ByVal particular As String, ByVal fyear As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim upd As New SqlCommand("update balance set camt=camt+@amount where bname=@bname and place=@place and accno=@accno and status=0", con1, trans)
        upd.Parameters.Add("@amount", SqlDbType.Money).Value = amount
        upd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bank
        upd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        upd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        Dim i As Integer = upd.ExecuteNonQuery
        Dim bid As String = ""
        Dim bal As Double = 0
        Dim sel As New SqlCommand("select bid,camt from balance where bname=@bname and place=@place and accno=@accno and status=0", con1, trans)
        sel.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bank
        sel.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        sel.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        Dim dr As SqlDataReader = sel.ExecuteReader
        While dr.Read
            bid = dr(0).ToString
            bal = dr(1)
        End While
        dr.Close()
        Dim idc As New SqlCommand("select coalesce(max(slno),0)+1 from TranscationHistory", con1, trans)
        Dim ins As New SqlCommand("insert into TranscationHistory(transId,Bid,Bank,Branch,transDate,AcNo,withDraw,Invest,Balance,payid,particular,fina_year)values(@transId,@Bid,@Bank,@Branch,@transDate,@AcNo,@withDraw,@Invest,@Balance,@payid,@particular,@fina_year)", con1, trans)
        ins.Parameters.Add("@transId", SqlDbType.VarChar, 50).Value = "Trans" & idc.ExecuteScalar
        ins.Parameters.Add("@Bid", SqlDbType.VarChar, 50).Value = bid
        ins.Parameters.Add("@Bank", SqlDbType.VarChar, 200).Value = bank
        ins.Parameters.Add("@Branch", SqlDbType.VarChar, 250).Value = branch
        ins.Parameters.Add("@transDate", SqlDbType.DateTime).Value = tdate
        ins.Parameters.Add("@AcNo", SqlDbType.VarChar, 250).Value = accno
        ins.Parameters.Add("@withDraw", SqlDbType.Money).Value = IIf(amount < 0, -amount, 0)
        ins.Parameters.Add("@Invest", SqlDbType.Money).Value = IIf(amount > 0, amount, 0)
        ins.Parameters.Add("@Balance", SqlDbType.Money).Value = bal
        ins.Parameters.Add("@payid", SqlDbType.VarChar, 250).Value = payid
        ins.Parameters.Add("@particular", SqlDbType.VarChar, 250).Value = particular
        ins.Parameters.Add("@fina_year", SqlDbType.VarChar, 200).Value = fyear
        ins.ExecuteNonQuery()
        Return i
    End Function

    Sub loadgrid()
        Dim dt As New DataTable
        Dim qry As String
        ' A receipt's cheque goes into the account named by tobank; a payment's is drawn on bname.
        If rbreceipt.Checked Then
            qry = "select id,pdate,incharge,stationname,bankname,chno,chdate,camt,tobank,place,accno from payment where status=0 and checkstate=1 and chequestatus=0 and cancelstate=0 and camt>0 order by chdate"
        Else
            qry = "select id,wdate,incharge,purpose,bname,chno,chdate,chamt,bname,place,accno from withdraw where status=0 and checkstate=1 and chequestatus=0 and cancelstate=0 and chamt>0 order by chdate"
        End If
        Dim da As New SqlDataAdapter(qry, con.dupcon)
        da.Fill(dt)
        ReportGrid.FillGrid(dgv, dt)
    End Sub

    ''' <summary>
    ''' Marks the cheque of the row passed and books it in the bank account.
    ''' </summary>
    Function passcheque(ByVal r As DataGridViewRow) As Integer
        Dim i As Integer = 0
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            Dim cmd As New SqlCommand(IIf(rbreceipt.Checked, "update payment set chequestatus=1 where id=@id and status=0", "update withdraw set chequestatus=1 where id=@id and status=0"), con1, trans)
            cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = r.Cells("colid").Value
            i = cmd.ExecuteNonQuery
            Dim amt As Double = r.Cells("colamount").Value
            postbank(r.Cells("coltobank").Value.ToString, r.Cells("colbranch").Value.ToString, r.Cells("colaccno").Value.ToString, IIf(rbreceipt.Checked, amt, -amt), Date.Now.ToShortDateString, r.Cells("colid").Value, r.Cells("colname").Value & "-Cheque " & r.Cells("colchno").Value, fyear, con1, trans)
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            i = 0
        End Try
        con1.Close()
        Return i
    End Function

    Function cancelcheque(ByVal r As DataGridViewRow) As Integer
        Dim cmd As New SqlCommand(IIf(rbreceipt.Checked, "update payment set cancelstate=1 where id=@id and status=0", "update withdraw set cancelstate=1 where id=@id and status=0"), con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = r.Cells("colid").Value
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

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

    Private Sub btnrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrefresh.Click
        loadgrid()
    End Sub

    Private Sub rbpayment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbpayment.CheckedChanged
        loadgrid()
    End Sub
End Class
