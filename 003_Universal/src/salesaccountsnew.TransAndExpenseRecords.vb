' Reads and updates transaction, other-expense and bank rows through the shared connection
' con.dupcon. Each method opens that connection only when it is closed, runs one parameterized
' command, and then closes it, so the calls run one after another and none leaves the connection
' open after it succeeds. The update, delete and cancel methods return the affected row count,
' which lets callers check whether any row matched.
Imports System.Data.SqlClient

Partial Public Class salesaccountsnew
    Inherits System.Windows.Forms.Form


    'Trans
    Public Function gettransid(ByVal payid As String) As String
        ' Stays empty when no active row matches the payid; if several rows match, the loop keeps
        ' the transid of the last row read.
        Dim Bid As String = ""
        Dim command As New SqlCommand("select transid from TranscationHistory where  status=0 and payid=@payid", con.dupcon)
        command.Parameters.Add("@payid", SqlDbType.VarChar, 200).Value = payid
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim reader As SqlDataReader
        reader = command.ExecuteReader
        While reader.Read
            Bid = reader(0)
        End While
        reader.Close()
        ' Closes the connection even if a caller had it open before this call.
        con.dupcon.Close()
        Return Bid
    End Function
    Public Function modifyotherexpenseswithidordinary(ByVal pid As String, ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal type As String, ByVal oeid As String) As Integer
        ' Changes only active (status=0) rows that match both sid and oeid; the pid argument is
        ' bound to sid.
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
        ' Removes every row for this sid whatever its status, unlike the other statements here,
        ' which keep to status=0.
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
        ' Resets cancelstate to 0 only on active rows; the result is 0 when the id matches no
        ' active row.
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
