Imports System.Data.SqlClient

Partial Public Class salesaccountsnew
    Inherits System.Windows.Forms.Form


    'Trans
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

End Class
