Imports System.Data.SqlClient

Partial Public Class salesaccountsnew
    Inherits System.Windows.Forms.Form


    'Trans
    Public Function addTransation(ByVal transid As String, ByVal Bid As String, ByVal Bank As String, ByVal Branch As String, ByVal TransDate As Date, ByVal acNo As String, ByVal WithDrawamt As Double, ByVal PayAmt As Double, ByVal TotBal As Double, ByVal payid As String, ByVal particular As String, ByVal fyear As String) As Integer
        Dim isSuccess As Integer = 0
        ' Balance is stored exactly as passed; this method does not compute it from the withdrawal
        ' and investment amounts.
        Dim command As New SqlCommand("INSERT INTO TranscationHistory (transId, Bid, Bank, Branch, transDate, AcNo,  withDraw, Invest, Balance,payid,particular,fina_year)VALUES(@transId, @Bid, @Bank, @Branch, @transDate, @AcNo,  @withDraw, @Invest, @Balance,@payid,@particular,@fina_year)", con.dupcon)
        command.Parameters.Add("@transId", SqlDbType.VarChar, 50).Value = transid
        command.Parameters.Add("@Bid", SqlDbType.VarChar, 50).Value = Bid
        command.Parameters.Add("@Bank", SqlDbType.VarChar, 200).Value = Bank
        command.Parameters.Add("@branch", SqlDbType.VarChar, 250).Value = Branch
        command.Parameters.Add("@transDate", SqlDbType.DateTime, 50).Value = TransDate
        command.Parameters.Add("@acNo", SqlDbType.VarChar, 250).Value = acNo
        command.Parameters.Add("@payid", SqlDbType.VarChar, 250).Value = payid
        command.Parameters.Add("@withdraw", SqlDbType.Money, 250).Value = WithDrawamt
        command.Parameters.Add("@Invest", SqlDbType.Money, 250).Value = PayAmt
        command.Parameters.Add("@Balance", SqlDbType.Money, 250).Value = TotBal
        command.Parameters.Add("@particular", SqlDbType.VarChar, 250).Value = particular
        command.Parameters.Add("@fina_year", SqlDbType.VarChar, 250).Value = fyear
        ' Opens the shared connection only when closed; every method here closes it again after
        ' its command runs, so it is left closed after each call.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        isSuccess = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return isSuccess
    End Function
    Public Function getBankId(ByVal bank As String, ByVal branch As String) As String
        Dim Bid As String = ""
        Dim command As New SqlCommand("Select Bid from BankCreation where Bname=@bname and place=@place and status=0", con.dupcon)
        command.Parameters.Add("@bname", SqlDbType.VarChar, 200).Value = bank
        command.Parameters.Add("@place", SqlDbType.VarChar, 200).Value = branch
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim reader As SqlDataReader
        reader = command.ExecuteReader
        ' Only active banks (status=0) match; when several rows match, the last one read wins, and
        ' no match returns "".
        While reader.Read
            Bid = reader(0)
        End While
        ' The reader must be closed before the connection is closed or reused for another command.
        reader.Close()
        con.dupcon.Close()
        Return Bid
    End Function
    Public Function generate_otherexp_Id() As String
        Dim command As New SqlCommand("select max(slno) from other_expenses where type='Purchase Account'", con.dupcon)
        Dim ID As String
        Dim count As Object
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        count = command.ExecuteScalar()
        ' MAX over no matching rows returns DBNull rather than Nothing, so an empty set starts
        ' numbering at 1.
        If count Is DBNull.Value Then
            ID = CStr(1)
        Else
            Dim max As String = count
            ' max is a String, so + 1 converts it to a number and adds; the highest slno 41 gives
            ' "42". Only rows of type 'Purchase Account' are counted.
            ID = CStr(max + 1)
        End If
        Dim id1 As String = ID.ToString
        con.dupcon.Close()
        Return id1
    End Function
    Public Function generate_cashTrasaction_Id() As String
        Dim command As New SqlCommand("select max(slno) from cashtransactionhistory", con.dupcon)
        Dim ID As String
        Dim count As Object
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        count = command.ExecuteScalar()
        If count Is DBNull.Value Then
            ID = "cash" + CStr(1)
        Else
            Dim max As String = count
            ' The suffix comes from the highest slno, not from existing cashid values; a highest
            ' slno of 41 gives "cash42".
            ID = "cash" + CStr(max + 1)
        End If
        Dim id1 As String = ID.ToString
        con.dupcon.Close()
        Return id1
    End Function
    Public Function updatecashstatus(ByVal company As String, ByVal cashinhand As Double) As Integer
        ' Adds a signed delta to the running cash balance instead of setting it; a negative amount
        ' lowers it. Returns the number of rows changed, so 0 means the company has no active
        ' cashstatus row.
        Dim command As New SqlCommand("update cashstatus set cashinhand=cashinhand+@cashinhand where company=@company and status=0", con.dupcon)
        command.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        command.Parameters.Add("@cashinhand", SqlDbType.Money, 500).Value = cashinhand

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim a As Integer = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    Public Function addcashtransaction(ByVal cashid As String, ByVal cashdate As Date, ByVal cashinc As Double, ByVal cashexp As Double, ByVal payid As String, ByVal particular As String, ByVal fyear As String) As Integer
        Dim isSuccess As Integer = 0
        Dim command As New SqlCommand("INSERT INTO cashtransactionhistory (cashid, cashdate, cashinc, cashexp,payid,particular,fina_year)VALUES(@cashid, @cashdate, @cashinc, @cashexp,@payid,@particular,@fina_year)", con.dupcon)
        command.Parameters.Add("@cashid", SqlDbType.VarChar, 50).Value = cashid
        command.Parameters.Add("@cashdate", SqlDbType.DateTime, 50).Value = cashdate
        command.Parameters.Add("@payid", SqlDbType.VarChar, 250).Value = payid
        command.Parameters.Add("@cashinc", SqlDbType.Money, 250).Value = cashinc
        command.Parameters.Add("@cashexp", SqlDbType.Money, 250).Value = cashexp
        command.Parameters.Add("@fina_year", SqlDbType.VarChar, 250).Value = fyear
        command.Parameters.Add("@particular", SqlDbType.VarChar, 250).Value = particular

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        isSuccess = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return isSuccess
    End Function
    Public Function generate_Trasaction_Id() As String
        Dim command As New SqlCommand("select max(slno) from TranscationHistory", con.dupcon)
        Dim ID As String
        Dim count As Object
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        count = command.ExecuteScalar()
        If count Is DBNull.Value Then
            ID = "Trans" + CStr(1)
        Else
            Dim max As String = count
            ' Built the same way with the "Trans" prefix; a highest slno of 9 gives "Trans10", and
            ' an empty table gives "Trans1".
            ID = "Trans" + CStr(max + 1)
        End If
        Dim id1 As String = ID.ToString
        con.dupcon.Close()
        Return id1
    End Function
    Public Function updatecashstatusfordelete_formodify(ByVal company As String, ByVal cashinhand As Double) As Integer
        ' Subtracts the amount that updatecashstatus added, so passing the same company and amount
        ' reverses an earlier entry.
        Dim command As New SqlCommand("update cashstatus set cashinhand=cashinhand-@cashinhand where company=@company and status=0", con.dupcon)
        command.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        command.Parameters.Add("@cashinhand", SqlDbType.Money, 500).Value = cashinhand

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim a As Integer = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    Public Function deletetrans(ByVal transid As String) As Integer
        ' Soft delete: the row stays in TranscationHistory with status=1, so later lookups that
        ' filter on status=0 skip it.
        Dim command As New SqlCommand("update TranscationHistory set status=1 where transid=@transid", con.dupcon)
        command.Parameters.Add("@transId", SqlDbType.VarChar, 50).Value = transid
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim a As Integer = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    Public Function gettransid(ByVal payid As String) As String
        Dim Bid As String = ""
        Dim command As New SqlCommand("select transid from TranscationHistory where  status=0 and payid=@payid", con.dupcon)
        command.Parameters.Add("@payid", SqlDbType.VarChar, 200).Value = payid
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim reader As SqlDataReader
        reader = command.ExecuteReader
        ' Returns the transid of the last active row for this payid, or "" when none matches; rows
        ' marked deleted by deletetrans are not found.
        While reader.Read
            Bid = reader(0)
        End While
        reader.Close()
        con.dupcon.Close()
        Return Bid
    End Function
    Public Function modifybalance_formodify(ByVal accno As String, ByVal camt As Double) As Integer
        ' Adds to the balance matching on account number alone, while updatebalance subtracts and
        ' also needs bank name and place to match.
        Dim command As New SqlCommand("update balance set camt=camt+@camt where status=0 and accno=@accno", con.dupcon)
        command.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        command.Parameters.Add("@camt", SqlDbType.Money, 500).Value = camt

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim a As Integer = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    Public Function updatebalance(ByVal bname As String, ByVal place As String, ByVal accno As String, ByVal camt As Double) As Integer
        ' Subtracts camt from the active balance row for this bank, place and account; a return of
        ' 0 means no row matched.
        Dim command As New SqlCommand("update balance set camt=camt-@camt where bname=@bname and place=@place and accno=@accno and status=0", con.dupcon)
        command.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        command.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        command.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        command.Parameters.Add("@camt", SqlDbType.Money, 500).Value = camt

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim a As Integer = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    Public Function updatecashstatus_formodify(ByVal company As String, ByVal cashinhand As Double) As Integer
        ' Same delta as updatecashstatus, but it also sets the cashstatus flag to 1 on the row.
        Dim command As New SqlCommand("update cashstatus set cashinhand=cashinhand+@cashinhand,cashstatus=1 where company=@company and status=0", con.dupcon)
        command.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        command.Parameters.Add("@cashinhand", SqlDbType.Money, 500).Value = cashinhand

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim a As Integer = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    Public Function deletecashtrans(ByVal payid As String) As Integer
        ' Hard delete of every cash row carrying this payid, whatever its fina_year.
        Dim command As New SqlCommand("delete from cashtransactionhistory where payid=@payid ", con.dupcon)
        command.Parameters.Add("@payid", SqlDbType.VarChar, 50).Value = payid
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim a As Integer = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    Public Function modifyotherexpenseswithidordinary(ByVal pid As String, ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal type As String, ByVal oeid As String) As Integer
        ' pid is matched against the sid column, and only an active row matching both sid and oeid
        ' is updated.
        Dim cmdstring As String = "update other_expenses set pdate=@pdate,amount=@amount,purpose=@purpose,amounttype=@amounttype where status=0 and sid=@sid and oeid=@oeid"
        Dim command As New SqlCommand(cmdstring, con.dupcon)
        command.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = paydate
        command.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        command.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        command.Parameters.Add("@sid", SqlDbType.VarChar, 100).Value = pid
        command.Parameters.Add("@amounttype", SqlDbType.VarChar, 500).Value = amounttype
        command.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = type
        command.Parameters.Add("@oeid", SqlDbType.VarChar, 500).Value = oeid
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim a As Integer = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    Public Function getchequestatus(ByVal bankname As String, ByVal branch As String, ByVal accno As String, ByVal chno As String) As String
        Dim Bid As String = ""
        Dim command As New SqlCommand("select chequestatus from bank_details where status=0 and bankname=@bankname and branch=@branch and accno=@accno and chno=@chno", con.dupcon)
        command.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bankname
        command.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        command.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        command.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim reader As SqlDataReader
        reader = command.ExecuteReader
        While reader.Read
            ' A NULL chequestatus leaves the result at "", the same as when no cheque matches.
            If reader(0) Is DBNull.Value Then
            Else
                Bid = reader(0)
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return Bid
    End Function
    Public Function deleteotherexpreport(ByVal sid As Integer) As Integer
        ' Deletes every row with this sid, active or not; the Integer is widened to BigInt.
        Dim command As New SqlCommand("delete from other_expenses where sid=@sid", con.dupcon)
        command.Parameters.Add("@sid", SqlDbType.BigInt, 500).Value = sid
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim a As Integer = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    Public Function changecancelstate(ByVal id As String) As Integer
        ' Resets cancelstate to 0 only on an active bank_details row with this id.
        Dim command As New SqlCommand("update bank_details set cancelstate=0 where status=0 and id=@id", con.dupcon)
        command.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim a As Integer = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    Public Function getcancelstatus(ByVal bankname As String, ByVal branch As String, ByVal accno As String, ByVal chno As String) As String
        Dim Bid As String = ""
        Dim command As New SqlCommand("select cancelstate from bank_details where status=0 and bankname=@bankname and branch=@branch and accno=@accno and chno=@chno", con.dupcon)
        command.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bankname
        command.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        command.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        command.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim reader As SqlDataReader
        reader = command.ExecuteReader
        While reader.Read
            ' A NULL cancelstate also yields "", so callers cannot tell it apart from a missing
            ' cheque.
            If reader(0) Is DBNull.Value Then
            Else
                Bid = reader(0)
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return Bid
    End Function

End Class
