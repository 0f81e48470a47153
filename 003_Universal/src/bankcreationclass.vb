' Keeps bank account records in the bankcreation table, with related rows in balance,
' TranscationHistory and activity_details, using parameterised SqlClient commands. Two connections
' are used: con1, built here from con.dupconstr, carries the bank, balance and activity-log writes
' with the public trans field, while loaddetails, generateid and addTransation run on con.dupcon,
' the last two with con.trans. The con1 methods neither open con1 nor start trans, so the caller
' opens con1 first and, to group several writes, assigns trans and later commits or rolls it back.
' Accounts are soft-deleted through a status column, where 0 marks a live row and 1 a deleted one.
Imports System.Data.SqlClient
Public Class bankcreationclass
    ''' <summary>
    ''' Supplies dupconstr for con1 and the dupcon connection and trans used by loaddetails,
    ''' generateid and addTransation.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Created closed in New and never opened in this class, so ExecuteNonQuery on it throws until
    ''' the caller opens it.
    ''' </summary>
    Public con1 As SqlConnection
    ''' <summary>
    ''' Nothing here means the con1 commands run without a transaction. When set, it must belong to
    ''' con1, because SqlCommand rejects a transaction from another connection.
    ''' </summary>
    Public trans As SqlTransaction
    Sub New()
        con = New connection
        ' con1 is a second connection with the same connection string, separate from con.dupcon,
        ' so work on one is not inside the other's transaction.
        con1 = New SqlConnection(con.dupconstr)
    End Sub
    ''' <summary>
    ''' Returns the ExecuteNonQuery row count, 1 for the single inserted row. Database errors such
    ''' as a duplicate key surface as SqlException, not as 0.
    ''' </summary>
    Public Function insertbank(ByVal bid As String, ByVal bname As String, ByVal accno As String, ByVal accdate As DateTime, ByVal pdate As DateTime, ByVal iamt As Double, ByVal type As String, ByVal place As String, ByVal acHolder As String, ByVal fyear As String, ByVal sale_show As String) As Integer
        Dim i As Integer
        Dim cmd As SqlCommand
        cmd = New SqlCommand("insert into bankcreation(bid,bname,accno,accdate,pdate,iamt,type,place,acHolder,fina_year,sale_show)values(@bid,@bname,@accno,@accdate,@pdate,@iamt,@type,@place,@acHolder,@fina_year,@sale_show)", con1, trans)
        cmd.Parameters.Add("@bid", SqlDbType.VarChar, 500).Value = bid
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        ' For fixed-size types such as DateTime and Money, the size argument has no effect.
        cmd.Parameters.Add("@accdate", SqlDbType.DateTime, 500).Value = accdate
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 500).Value = pdate
        cmd.Parameters.Add("@iamt", SqlDbType.Money, 500).Value = iamt
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = type
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        ' With an explicit size, a longer string is cut to 200 characters before it is sent.
        cmd.Parameters.Add("@acHolder", SqlDbType.VarChar, 200).Value = acHolder
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@sale_show", SqlDbType.VarChar, 500).Value = sale_show
        i = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' bid selects the row and is not changed. The status=0 filter means a soft-deleted or unknown
    ''' bid updates nothing, and the method returns 0 instead of throwing.
    ''' </summary>
    Public Function modifybank(ByVal bid As String, ByVal bname As String, ByVal accno As String, ByVal accdate As DateTime, ByVal pdate As DateTime, ByVal iamt As Double, ByVal type As String, ByVal place As String, ByVal acHolder As String, ByVal fyear As String, ByVal sale_show As String) As Integer
        Dim i As Integer
        Dim cmd As SqlCommand
        cmd = New SqlCommand("update bankcreation set bname=@bname,accno=@accno,accdate=@accdate,pdate=@pdate,iamt=@iamt,type=@type,place=@place,acHolder=@acHolder,fina_year=@fina_year,sale_show=@sale_show where bid=@bid and status=0", con1, trans)
        cmd.Parameters.Add("@bid", SqlDbType.VarChar, 500).Value = bid
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@accdate", SqlDbType.DateTime, 500).Value = accdate
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 500).Value = pdate
        cmd.Parameters.Add("@iamt", SqlDbType.Money, 500).Value = iamt
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = type
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        cmd.Parameters.Add("@acHolder", SqlDbType.VarChar, 200).Value = acHolder
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@sale_show", SqlDbType.VarChar, 500).Value = sale_show
        i = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Marks the account deleted by setting status to 1 and leaves the row in place. loaddetails
    ''' and modifybank then skip it. Balance rows are removed separately through deletebalance.
    ''' </summary>
    Public Function deletebank(ByVal bid As String) As Integer
        Try
            Dim cmd As SqlCommand
            cmd = New SqlCommand("update bankcreation set status=1 where bid=@bid", con1, trans)
            cmd.Parameters.Add("@bid", SqlDbType.VarChar, 500).Value = bid
            Dim i As Integer
            i = cmd.ExecuteNonQuery
            Return i
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Reads on con.dupcon without any transaction, so it is independent of con1 and trans.
    ''' </summary>
    Public Function loaddetails() As DataTable
        Dim dt As New DataTable
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter("select bid,bname,accno,accdate,pdate,iamt,type,place,acHolder from bankcreation where status=0", con.dupcon)
        Try
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            da.Fill(dt)
        Finally
            ' Runs even when Fill throws, and closes dupcon even if it was already open on entry,
            ' so a caller that needs it afterwards must reopen it.
            con.dupcon.Close()
        End Try
        Return dt

    End Function
    ''' <summary>
    ''' Builds the next id as "B" followed by one more than the highest slno. An empty table gives
    ''' "B1", and a maximum slno of 7 gives "B8".
    ''' </summary>
    Public Function generateid() As String
        Dim s As String
        Dim id As Object
        Dim str As String

        Dim cmd As SqlCommand
        ' This runs on con's connection, with con.trans when one is active, because a command on a
        ' connection with a pending local transaction must be given that transaction. The
        ' connection is opened here when it is closed.
        cmd = New SqlCommand("select max(slno) from bankcreation", con.dupcon, con.trans)
        If con.dupcon.State = ConnectionState.Closed Then
            ' The connection is left open afterwards, unlike in loaddetails.
            con.dupcon.Open()
        End If
        id = cmd.ExecuteScalar
        ' MAX over no rows yields NULL, which ExecuteScalar returns as DBNull.Value.
        If id Is DBNull.Value Then
            str = "B" & 1
        Else
            s = CStr(id)
            ' The sum is a Double, so a whole-number maximum such as 41 becomes "B42" with no
            ' decimal part.
            str = "B" & (CDbl(s) + 1)
        End If
        Return str
    End Function
    ''' <summary>
    ''' Adds one balance row per call on con1 and trans, so it commits or rolls back together with
    ''' insertbank when both share trans.
    ''' </summary>
    Public Function insertintobalance(ByVal bid As String, ByVal bname As String, ByVal accno As String, ByVal place As String, ByVal mode As String, ByVal camt As Double, ByVal paidamt As Double, ByVal bankstatus As String, ByVal acHolder As String, ByVal fyear As String) As Integer
        Dim i As Integer
        Dim cmd As SqlCommand
        cmd = New SqlCommand("insert into balance(bid,bname,accno,mode,place,camt,paidamt,bankstatus,acHolder,fina_year)values(@bid,@bname,@accno,@mode,@place,@camt,@paidamt,@bankstatus,@acHolder,@fina_year)", con1, trans)
        cmd.Parameters.Add("@bid", SqlDbType.VarChar, 500).Value = bid
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 500).Value = mode
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        cmd.Parameters.Add("@camt", SqlDbType.Money, 500).Value = camt
        cmd.Parameters.Add("@paidamt", SqlDbType.Money, 500).Value = paidamt
        cmd.Parameters.Add("@bankstatus", SqlDbType.VarChar, 500).Value = bankstatus
        cmd.Parameters.Add("@acHolder", SqlDbType.VarChar, 200).Value = acHolder
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 200).Value = fyear
        i = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Hard-deletes every balance row carrying this bid and returns how many rows went.
    ''' </summary>
    Public Function deletebalance(ByVal bid As String) As Integer
        Dim cmd As SqlCommand
        cmd = New SqlCommand("delete  from balance  where bid=@bid", con1, trans)
        cmd.Parameters.Add("@bid", SqlDbType.VarChar, 500).Value = bid
        Dim i As Integer
        i = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Runs on con.dupcon with con.trans rather than con1 and trans, so this row is not part of
    ''' trans. The caller must have dupcon open.
    ''' </summary>
    Public Function addTransation(ByVal transid As String, ByVal Bid As String, ByVal Bank As String, ByVal Branch As String, ByVal TransDate As DateTime, ByVal acNo As String, ByVal WithDrawamt As Double, ByVal PayAmt As Double, ByVal TotBal As Double, ByVal payid As String, ByVal particular As String, ByVal fyear As String) As Integer
        Dim i As Integer = 0
        Dim cmd As SqlCommand
        cmd = New SqlCommand("INSERT INTO TranscationHistory (transId, Bid, Bank, Branch, transDate, AcNo,  withDraw, Invest, Balance,payid,particular,fina_year)VALUES(@transId, @Bid, @Bank, @Branch, @transDate, @AcNo,  @withDraw, @Invest, @Balance,@payid,@particular,@fina_year)", con.dupcon, con.trans)
        cmd.Parameters.Add("@transId", SqlDbType.VarChar, 50).Value = transid
        cmd.Parameters.Add("@Bid", SqlDbType.VarChar, 50).Value = Bid
        cmd.Parameters.Add("@Bank", SqlDbType.VarChar, 200).Value = Bank
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 250).Value = Branch
        cmd.Parameters.Add("@transDate", SqlDbType.DateTime, 50).Value = TransDate
        cmd.Parameters.Add("@acNo", SqlDbType.VarChar, 250).Value = acNo
        cmd.Parameters.Add("@payid", SqlDbType.VarChar, 250).Value = payid
        ' SqlClient binds parameters by name, so adding them in a different order from the column
        ' list in the SQL text is harmless.
        cmd.Parameters.Add("@withdraw", SqlDbType.Money, 250).Value = WithDrawamt
        cmd.Parameters.Add("@Invest", SqlDbType.Money, 250).Value = PayAmt
        cmd.Parameters.Add("@Balance", SqlDbType.Money, 250).Value = TotBal
        cmd.Parameters.Add("@particular", SqlDbType.VarChar, 250).Value = particular
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 200).Value = fyear
        i = cmd.ExecuteNonQuery
        Return i
    End Function

    ''' <summary>
    ''' Uses con1 and trans so that the activity row is committed or rolled back with the writes it
    ''' records.
    ''' </summary>
    Public Function insertactivitydetailsWithTrans(ByVal adate As DateTime, ByVal atime As String, ByVal who As String, ByVal purpose As String, ByVal activity As String, ByVal code As String, ByVal amount As Double, ByVal company As String) As Integer
        Dim i As Integer = 0
        Dim cmd As SqlCommand
        Dim sqlcmd As String = "INSERT INTO activity_details(adate,atime, who, purpose,activity,code,amount,company)VALUES(@adate,@atime, @who, @purpose, @activity,@code,@amount,@company)"
        cmd = New SqlCommand(sqlcmd, con1, trans)
        cmd.Parameters.Add("@adate", SqlDbType.DateTime, 100).Value = adate
        cmd.Parameters.Add("@atime", SqlDbType.VarChar, 200).Value = Date.Now
        cmd.Parameters.Add("@who", SqlDbType.VarChar, 1200).Value = who
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 1300).Value = purpose
        cmd.Parameters.Add("@activity", SqlDbType.VarChar, 1400).Value = activity
        cmd.Parameters.Add("@code", SqlDbType.VarChar, 500).Value = code
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 1500).Value = company
        i = cmd.ExecuteNonQuery
        Return i
    End Function

End Class
