''' <summary>
''' Reads and writes rows of the bank_details and other_expenses tables in SQL Server through the
''' sqlcon connection of a connection object that each instance creates. Every method builds a
''' parameterized command, opens the connection only if it is closed, runs the command, and closes
''' the connection before a normal return. Rows are never removed: deletion sets status to 1, and
''' every update, existence check, grid query and total counts only rows with status 0. Write
''' methods return the affected row count, the checks return 1 or 0, the grid queries return a
''' DataTable for display, and the totals add amount by amounttype.
''' </summary>
Public Class bankdetailsclassordinary

    ''' <summary>
    ''' Each method opens this connection when it is closed and closes it once its command finishes,
    ''' so no call depends on an earlier call having left it open.
    ''' </summary>
    Private con As New connection
    ''' <summary>
    ''' Scratch field for the SQL text of whichever method ran last; each method overwrites it
    ''' before building its command, so no value carries over between calls.
    ''' </summary>
    Private qry As String
    ''' <summary>
    ''' Result holder for the write methods and fetchcode; checkinvoicenoexists, the totals and
    ''' selectidfromoe declare a local i that hides it.
    ''' </summary>
    Dim i As Integer

    'inserting
    Function insertdetails(ByVal id As String, ByVal pdate As DateTime, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String) As Integer
        ' Parameters are bound by name, so the order of the Add calls need not match the column
        ' list; on success ExecuteNonQuery reports one inserted row, so the result is 1.
        qry = "insert into bank_details(id,pdate,purpose,amount,amounttype)values(@id,@pdate,@purpose,@amount,@amounttype)"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        ' The size argument 100 matters only for variable-length types such as VarChar; it does
        ' not change DateTime or Money values.
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        ' The Double amount is sent as SQL money, which keeps four decimal places.
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        ' Opening only when Closed avoids the exception a second Open would raise on an already
        ' open connection.
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    'inserting
    Function insertdetailsordinary(ByVal id As String, ByVal pdate As DateTime, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String) As Integer
        ' Runs the same insert into bank_details as insertdetails, with the same parameters and
        ' the same result.
        qry = "insert into bank_details(id,pdate,purpose,amount,amounttype)values(@id,@pdate,@purpose,@amount,@amounttype)"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function

    'modification
    Function modifybankdetailsusingid(ByVal id As String, ByVal pdate As DateTime, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String) As Integer
        ' Matches on the caller's id rather than slno, and only among live rows: the result is 0
        ' when the id is absent or its row has status 1, and above 1 when several live rows share
        ' the id.
        qry = "update bank_details set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype where id = @id and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function


    'inserting
    Function insertotherexpenses(ByVal id As String, ByVal pdate As DateTime, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String) As Integer
        ' Writes the same five columns as insertdetails, but into other_expenses instead of
        ' bank_details.
        qry = "insert into other_expenses(id,pdate,purpose,amount,amounttype)values(@id,@pdate,@purpose,@amount,@amounttype)"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function

    'inserting
    Function insertdetailsduplicate(ByVal pdate As DateTime, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String) As Integer
        ' No id is supplied, so the new bank_details row takes the table's default or NULL for
        ' that column.
        qry = "insert into bank_details(pdate,purpose,amount,amounttype)values(@pdate,@purpose,@amount,@amounttype)"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose

        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function

    Function insertdetails1(ByVal pdate As DateTime, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String) As Integer
        ' Like insertdetailsduplicate, but also writes the literal 1 into otherstatus; the other
        ' inserts leave that column to the table.
        qry = "insert into bank_details(pdate,purpose,amount,amounttype,otherstatus)values(@pdate,@purpose,@amount,@amounttype,1)"

        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose

        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    'modification
    Function modifydetails(ByVal slno As Integer, ByVal pdate As DateTime, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String) As Integer
        ' Targets a single row by slno, the first column returned by the grid queries; a row
        ' already marked deleted is left alone and the result is 0.
        qry = "update bank_details  set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype where slno=@slno and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        ' slno arrives as Integer and is bound as BigInt, a widening that loses nothing.
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function

    'modification
    Function modifybankdetails(ByVal id As String, ByVal pdate As DateTime, ByVal amount As Double) As Integer
        ' Changes only date and amount, leaving purpose and amounttype as stored, on every live
        ' row carrying this id.
        qry = "update bank_details  set pdate=@pdate,amount=@amount where id=@id and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    'modification
    Function modifybankdetailsordinary(ByVal id As String, ByVal pdate As DateTime, ByVal amount As Double) As Integer
        ' Same statement, parameters and result as modifybankdetails.
        qry = "update bank_details  set pdate=@pdate,amount=@amount where id=@id and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function


    Function modifyotherexpensesdetails(ByVal id As String, ByVal pdate As DateTime, ByVal amount As Double) As Integer
        ' Applies the date and amount change to live other_expenses rows with this id and returns
        ' how many matched.
        qry = "update other_expenses  set pdate=@pdate,amount=@amount where id=@id and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    'modification
    Function modifyotherexpensesdetailsordinary(ByVal id As String, ByVal pdate As DateTime, ByVal amount As Double) As Integer
        ' Same statement, parameters and result as modifyotherexpensesdetails.
        qry = "update other_expenses  set pdate=@pdate,amount=@amount where id=@id and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function


    'validation
    Function checkinvoicenoexists(ByVal id As String) As Integer
        Dim cmd As SqlClient.SqlCommand
        Dim dtr As SqlClient.SqlDataReader
        Dim i As Integer = 0
        ' Only whether a row exists matters: HasRows is read without calling Read, so no column
        ' values are consumed. A row marked deleted does not count, so the id of a deleted row
        ' reports 0.
        qry = "select * from bank_details where id=@id and status=0"
        cmd = New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        dtr = cmd.ExecuteReader
        If dtr.HasRows Then
            i = 1
        Else
            i = 0
        End If
        ' The reader is closed before the connection; while a reader is open, no other command can
        ' run on this connection.
        dtr.Close()
        con.sqlcon.Close()
        Return i
    End Function
    'validation
    Function checkinvoicenoexistsother(ByVal id As String) As Integer
        Dim cmd As SqlClient.SqlCommand
        Dim dtr As SqlClient.SqlDataReader
        Dim i As Integer = 0
        ' Same existence check, made against live other_expenses rows.
        qry = "select * from other_expenses where id=@id and status=0"
        cmd = New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        dtr = cmd.ExecuteReader
        If dtr.HasRows Then
            i = 1
        Else
            i = 0
        End If
        dtr.Close()
        con.sqlcon.Close()
        Return i
    End Function

    'fetch
    Function fetchcode() As Integer
        ' Next serial number is the largest slno ever used plus one, deleted rows included; for
        ' example slno values 3, 7 and 9 give 10. On an empty table MAX returns NULL and the
        ' result is 1.
        qry = ("select max(slno) from bank_details")
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim k As Object = cmd.ExecuteScalar
        If k Is DBNull.Value Then
            i = 1
        Else
            ' k is an Object, so the addition is late bound; the sum is then narrowed to the
            ' Integer field.
            i = k + 1
        End If
        con.sqlcon.Close()
        Return i
    End Function

    'Fill Datagridview
    Function loaddgv() As DataTable
        Dim da As SqlClient.SqlDataAdapter
        Dim dt As New DataTable
        ' Lists live rows with a positive amount, newest slno first; rows with zero or negative
        ' amounts are hidden here, but the totals still count them.
        qry = "select slno,pdate,purpose,amount,amounttype from bank_details where status=0 and amount >0 order by slno desc"
        da = New SqlClient.SqlDataAdapter(qry, con.sqlcon)

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        ' Fill opens a closed connection itself and leaves an open one open, so after the explicit
        ' Open above, the Close below is needed.
        da.Fill(dt)
        ' The empty Then branch covers a first row whose slno is NULL; that path reaches the end
        ' of the function without a Return and gives Nothing. An empty result or a normal first
        ' row goes through the Else branch and returns the table.
        If dt.Rows.Count > 0 AndAlso dt.Rows(0)(0) Is DBNull.Value Then
        Else
            con.sqlcon.Close()
            Return dt
        End If

    End Function

    'Fill Datagridview
    Function loaddgvbtdate(ByVal fromdate As DateTime, ByVal todate As DateTime) As DataTable
        Dim da As SqlClient.SqlDataAdapter
        Dim dt As New DataTable
        ' BETWEEN includes both ends, so a todate at midnight keeps rows stamped exactly at that
        ' instant but drops rows later that day, for example one at 10:30.
        qry = "select slno,pdate,purpose,amount,amounttype from bank_details where status=0 and (pdate between @fromdate and @todate) and amount >0 order by slno desc"
        da = New SqlClient.SqlDataAdapter(qry, con.sqlcon)
        da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
        da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        da.Fill(dt)
        ' Same NULL-first-row handling as loaddgv.
        If dt.Rows.Count > 0 AndAlso dt.Rows(0)(0) Is DBNull.Value Then
        Else
            con.sqlcon.Close()
            Return dt
        End If

    End Function
    Function loaddgvbysearch(ByVal purpose As String, ByVal fromdate As DateTime, ByVal todate As DateTime) As DataTable
        Dim da As SqlClient.SqlDataAdapter
        Dim dt As DataTable
        Try
            dt = New DataTable
            ' purpose reaches LIKE unchanged, so only a caller that adds % wildcards gets partial
            ' matches; plain text matches whole values only.
            qry = "select slno,pdate,purpose,amount,amounttype from bank_details where status=0 and (pdate between @fromdate and @todate) and purpose like @purpose and amount>0 order by slno desc"
            da = New SqlClient.SqlDataAdapter(qry, con.sqlcon)
            da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
            da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
            da.SelectCommand.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If

            da.Fill(dt)
            ' With no matching rows, Rows(0) throws IndexOutOfRangeException, which the Catch
            ' absorbs, so the function returns Nothing instead of an empty table; a NULL first
            ' slno also returns Nothing.
            If dt.Rows(0)(0) Is DBNull.Value Then
            Else
                con.sqlcon.Close()
                Return dt
            End If
        Catch ex As IndexOutOfRangeException

        End Try
    End Function


    ''' <summary>
    ''' Suggestion list built from each distinct purpose in bank_details; without a status filter,
    ''' purposes of deleted rows appear too.
    ''' </summary>
    Function autocompletesearch() As AutoCompleteStringCollection
        Dim completedname As String
        Dim col As New AutoCompleteStringCollection
        qry = "select distinct(purpose) from bank_details"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        Dim dtr As SqlClient.SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        dtr = cmd.ExecuteReader
        While dtr.Read
            ' CStr raises an exception on a NULL purpose, so every purpose read must hold a value.
            completedname = CStr(dtr.Item(0))
            col.Add(completedname)
        End While
        dtr.Close()
        con.sqlcon.Close()
        Return col
    End Function
    Function deletedetails(ByVal slno As Integer) As Integer
        ' Soft delete: status becomes 1 and every status=0 query then ignores the row. The result
        ' is 0 when slno is unknown or already deleted, so a repeated call changes nothing.
        qry = "update bank_details  set status=1 where slno=@slno and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function


    Function fetchdebitamount() As Double
        Dim cmd As SqlClient.SqlCommand
        Dim i As Double = 0
        ' Reads every live row on the client and adds the amount wherever amounttype equals the
        ' text Debit exactly.
        qry = "select amounttype,amount from bank_details where status=0"
        cmd = New SqlClient.SqlCommand(qry, con.sqlcon)
        Dim dtr As SqlClient.SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        dtr = cmd.ExecuteReader
        While dtr.Read
            If dtr.Item(0).ToString = "Debit" Then
                ' Late-bound Object addition into a Double; for example live rows Debit 100,
                ' Credit 40 and Debit 25.5 give 125.5.
                i += dtr.Item(1)
            End If
        End While
        dtr.Close()
        con.sqlcon.Close()

        Return i
    End Function


    Function fetchdebitamountduplicatewithoutslno(ByVal slno As Integer) As Double
        Dim cmd As SqlClient.SqlCommand
        Dim i As Double = 0
        ' Sums the Expense rows, not the Debit rows, over live rows other than the given slno; for
        ' example Expense rows with slno 1 = 50 and slno 2 = 30, called with slno 2, give 50.
        qry = "select sum(amount) from bank_details  where status=0 and amounttype=@type and slno<>@slno"
        cmd = New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = "Expense"
        ' slno is sent as VarChar, and the server converts it for the comparison with the slno
        ' column.
        cmd.Parameters.Add("@slno", SqlDbType.VarChar, 100).Value = slno
        Dim dtr As SqlClient.SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        dtr = cmd.ExecuteReader
        While dtr.Read
            ' SUM returns one row, holding NULL when nothing matches, in which case i stays 0.
            If Not dtr.IsDBNull(0) Then i = dtr.Item(0)
        End While
        dtr.Close()
        con.sqlcon.Close()
        Return i
    End Function
    Function fetchdebitamountduplicate() As Double
        Dim cmd As SqlClient.SqlCommand
        Dim i As Double = 0
        ' SUM over no matching rows returns NULL, which is skipped below so the result stays
        ' 0; a failed open or query also ends as 0.
        qry = "select sum(amount) from bank_details  where status=0 and amounttype=@type"
        cmd = New SqlClient.SqlCommand(qry, con.sqlcon)
        ' Same query as fetchdebitamountduplicatewithoutslno, but over all live Expense rows with
        ' no row excluded.
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = "Expense"
        Dim dtr As SqlClient.SqlDataReader
        Try
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            dtr = cmd.ExecuteReader
            While dtr.Read
                If Not dtr.IsDBNull(0) Then i = dtr.Item(0)
            End While
            dtr.Close()
            con.sqlcon.Close()
        Catch ex As Exception
            i = 0
            ' The throw leaves the reader open; closing the connection closes it too.
            con.sqlcon.Close()
        End Try

        Return i
    End Function

    Function fetchcreditamount() As Double
        Dim cmd As SqlClient.SqlCommand
        Dim i As Double = 0
        ' Mirrors fetchdebitamount, adding amounts whose amounttype is exactly Credit.
        qry = "select amounttype,amount from bank_details where status=0"
        cmd = New SqlClient.SqlCommand(qry, con.sqlcon)
        Dim dtr As SqlClient.SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        dtr = cmd.ExecuteReader
        While dtr.Read
            If dtr.Item(0).ToString = "Credit" Then
                i += dtr.Item(1)
            End If
        End While
        dtr.Close()
        con.sqlcon.Close()

        Return i
    End Function
    Function fetchcreditamountduplicate() As Double
        Dim cmd As SqlClient.SqlCommand
        Dim i As Double = 0
        ' SUM over no matching rows returns NULL, which is skipped below so the result stays
        ' 0; a failed open or query also ends as 0.
        qry = "select sum(amount) from bank_details  where status=0 and amounttype=@type"
        cmd = New SqlClient.SqlCommand(qry, con.sqlcon)
        ' Matches Income, whereas fetchcreditamount matches Credit, so the two credit totals read
        ' different amounttype values.
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = "Income"
        Dim dtr As SqlClient.SqlDataReader
        Try
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If

            dtr = cmd.ExecuteReader
            While dtr.Read
                If Not dtr.IsDBNull(0) Then i = dtr.Item(0)
            End While
            dtr.Close()
            con.sqlcon.Close()

        Catch ex As Exception
            i = 0
            ' The throw leaves the reader open; closing the connection closes it too.
            con.sqlcon.Close()
        End Try

        Return i
    End Function
    Function selectidfromoe(ByVal slno As Integer) As String
        Dim reti As String
        Dim i As String
        Dim cmd As SqlClient.SqlCommand
        Dim dtr As SqlClient.SqlDataReader
        Try
            ' Reads otherstatus, not id, of the live other_expenses row with this slno; if several
            ' rows match, the value from the last row read is kept.
            qry = "select otherstatus from other_expenses where slno=@slno and status=0"
            cmd = New SqlClient.SqlCommand(qry, con.sqlcon)
            cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            dtr = cmd.ExecuteReader
            While dtr.Read
                ' The Object is converted to String on assignment; a NULL otherstatus raises an
                ' exception here.
                i = dtr.Item(0)
            End While
            dtr.Close()
            con.sqlcon.Close()
            reti = i
        Catch ex As Exception
        End Try
        ' Any exception, including one from a NULL value, is absorbed and Nothing is returned;
        ' reti is also Nothing when no row matches.
        Return reti
    End Function
End Class
