' Writes voucher-payment changes to the bank_details and other_expenses tables through con1 inside
' the shared transaction trans, so callers must open both first and then commit or roll back. Each
' function returns the affected-row count, so a caller can tell when no row matched.
Partial Class VoucherPayment
    Inherits System.Windows.Forms.Form

    Function changecancelstate(ByVal id As String) As Integer
        ' Rows whose status is not 0 are left untouched, so the result is 0 when the id matches
        ' only such rows.
        Dim cmd As New SqlClient.SqlCommand("update bank_details set cancelstate=0 where status=0 and id=@id", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        Dim i As Integer = cmd.ExecuteNonQuery
        Return i
    End Function

    Function deleteotherexpreport(ByVal pid As String) As Integer
        ' Unlike the update below, this has no status filter and removes every row for pid.
        Dim cmd As New SqlClient.SqlCommand("delete from other_expenses where pid=@pid", con1, trans)
        cmd.Parameters.Add("@pid", SqlDbType.VarChar, 500).Value = pid
        Dim i As Integer = cmd.ExecuteNonQuery
        Return i
    End Function

    Function modifyotherexpenseswithidordinary(ByVal pid As String, ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal type As String, ByVal oeid As String) As Integer
        Dim SQLstr As String
        ' A row changes only if pid, oeid and status=0 all match; otherwise nothing changes and 0
        ' is returned.
        SQLstr = "update other_expenses set pdate=@pdate,amount=@amount,purpose=@purpose,amounttype=@amounttype,type=@type where status=0 and pid=@pid and oeid=@oeid"
        Dim cmd As New SqlClient.SqlCommand(SQLstr, con1, trans)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@pid", SqlDbType.VarChar, 100).Value = pid
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        cmd.Parameters.Add("@oeid", SqlDbType.VarChar, 100).Value = oeid
        Dim i As Integer = cmd.ExecuteNonQuery
        Return i
    End Function
End Class
