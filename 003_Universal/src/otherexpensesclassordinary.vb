''' <summary>
''' Keeps a table of other expenses in SQL Server: it inserts rows, updates them, hands out the next
''' serial number, loads rows into DataTables for grids, and lists distinct purposes for
''' autocomplete. Every method runs the same steps on the shared connection: build SQL text into
''' qry, bind typed parameters, open the connection if closed, run the command, close it, and return
''' the result. Because con, qry and i are shared fields, calls on one instance must run one at a
''' time. Rows with status=0 are the only ones that the load and modify methods see or change, and
''' loads also skip rows whose amount is not above zero.
''' </summary>
Public Class otherexpensesclassordinary
    ''' <summary>
    ''' A single connection wrapper shared by every method; its sqlcon is opened and closed inside
    ''' each call rather than held open between calls.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Reused by every method for its SQL text, so it holds whatever the most recent call built.
    ''' </summary>
    Dim qry As String
    ''' <summary>
    ''' Reused by every method for its result: rows affected for inserts and updates, or the next
    ''' serial number from fetchcode.
    ''' </summary>
    Dim i As Integer

    ''' <summary>
    ''' Inserts one expense with otherstatus fixed at 1 and returns the rows affected, 1 on success.
    ''' The Size of 100 matters only for the VarChar parameters, where a purpose or amounttype
    ''' longer than 100 characters is cut to 100 before it is sent.
    ''' </summary>
    Public Function insertdetails(ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String) As Integer
        qry = "insert into other_expenses(pdate,purpose,amount,amounttype,otherstatus)values(@pdate,@purpose,@amount,@amounttype,1)"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)

        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        ' Opening only when Closed lets the call go ahead even if an earlier call left the
        ' connection open.
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same SQL, parameters and result as insertdetails, including otherstatus = 1.
    ''' </summary>
    Public Function insertdetails1(ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String) As Integer
        qry = "insert into other_expenses(pdate,purpose,amount,amounttype,otherstatus)values(@pdate,@purpose,@amount,@amounttype,1)"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)

        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same SQL, parameters and result as insertdetails, including otherstatus = 1.
    ''' </summary>
    Public Function insertdetails1ordinary(ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String) As Integer
        qry = "insert into other_expenses(pdate,purpose,amount,amounttype,otherstatus)values(@pdate,@purpose,@amount,@amounttype,1)"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)

        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Updates the expense matched by its string id, not by slno, and leaves amounttype as it was.
    ''' </summary>
    Public Function modifyotherexpenseswithid(ByVal id As String, ByVal purpose As String, ByVal pdate As Date, ByVal amount As Double) As Integer
        ' The status=0 filter means a matching id on a row with any other status is left alone and
        ' the function returns 0, as it also does when no id matches.
        qry = "update other_expenses  set pdate=@pdate,purpose=@purpose,amount=@amount where id=@id and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Updates date, purpose, amount and amounttype of the row with this slno and returns the rows
    ''' affected.
    ''' </summary>
    Public Function modifydetails(ByVal slno As Integer, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String) As Integer
        qry = "update other_expenses  set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype where slno=@slno and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        ' The Integer slno is sent as BigInt; the widening cannot overflow.
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Gives the serial number one above the largest slno in the table, counting rows of every
    ''' status, so a caller can show or use it before inserting.
    ''' </summary>
    Public Function fetchcode() As Integer
        qry = "select max(slno) from other_expenses"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        Dim s As Object
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        s = cmd.ExecuteScalar
        ' MAX over an empty table returns NULL, which arrives as DBNull, so the first number
        ' handed out is 1.
        If s Is DBNull.Value Then
            i = 1
        Else
            ' For example, a largest slno of 41 gives 42. The Object from ExecuteScalar is
            ' converted to a number by late binding before the addition.
            i = s + 1
        End If
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Loads every active expense with a positive amount into a DataTable for a grid, newest serial
    ''' number first.
    ''' </summary>
    Public Function loaddgv() As DataTable
        Dim dt As New DataTable
        ' Only the five columns listed come back; otherstatus and id are not in the table.
        qry = "select slno,pdate,purpose,amount,amounttype from other_expenses where status=0 and amount >0 order by slno desc"
        Dim da As New SqlClient.SqlDataAdapter(qry, con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        ' A table with no rows passes this test, so an empty DataTable is returned when nothing
        ' matches.
        If dt.Rows.Count > 0 AndAlso dt.Rows(0).Item(0) Is DBNull.Value Then
        Else
            con.sqlcon.Close()
            Return dt
        End If

    End Function
    ''' <summary>
    ''' Same as loaddgv, limited to rows whose pdate falls from fromdate to todate.
    ''' </summary>
    Public Function loaddgvbtdate(ByVal fromdate As Date, ByVal todate As Date) As DataTable

        Dim dt As New DataTable
        ' BETWEEN includes both ends, and pdate is compared as a DateTime, so a todate at midnight
        ' leaves out rows later on that same day.
        qry = "select slno,pdate,purpose,amount,amounttype from other_expenses where status=0 and (pdate between @fromdate and @todate) and amount >0 order by slno desc"
        Dim da As New SqlClient.SqlDataAdapter(qry, con.sqlcon)
        da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
        da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        If dt.Rows.Count > 0 AndAlso dt.Rows(0).Item(0) Is DBNull.Value Then
        Else
            con.sqlcon.Close()
            Return dt
        End If

    End Function
    ''' <summary>
    ''' Same as loaddgvbtdate, further limited by a LIKE match on purpose.
    ''' </summary>
    Public Function loaddgvbysearch(ByVal purpose As String, ByVal fromdate As Date, ByVal todate As Date) As DataTable
        Try
            Dim dt As New DataTable
            ' No wildcards are added here, so the caller must put them in the purpose argument;
            ' for example "fuel%" matches "fuel bill", while "fuel" alone matches only that exact
            ' text.
            qry = "select slno,pdate,purpose,amount,amounttype from other_expenses where status=0 and (pdate between @fromdate and @todate) and purpose like @purpose and amount>0 order by slno desc"
            Dim da As New SqlClient.SqlDataAdapter(qry, con.sqlcon)
            da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
            da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
            da.SelectCommand.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            da.Fill(dt)
            ' When nothing matches, Rows(0) raises IndexOutOfRangeException, which the Catch
            ' absorbs, so the function returns Nothing instead of an empty table.
            If dt.Rows(0).Item(0) Is DBNull.Value Then
            Else
                con.sqlcon.Close()
                Return dt
            End If
        Catch ex As IndexOutOfRangeException

        End Try

    End Function
    ''' <summary>
    ''' Builds the list of known purposes for a text box's autocomplete by reading each distinct
    ''' purpose one row at a time.
    ''' </summary>
    Public Function autocompletesearch() As AutoCompleteStringCollection
        Dim coll As New AutoCompleteStringCollection()
        ' The query has no status or amount filter, so purposes from every row are offered,
        ' whatever their status.
        qry = "select distinct(purpose) from other_expenses"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        Dim dr As SqlClient.SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        dr = cmd.ExecuteReader
        While dr.Read
            ' Each value is the first column of the current row, added in the order the server
            ' returns it.
            coll.Add(dr.Item(0))
        End While
        ' The reader is closed before the connection so that no open reader is left on it.
        dr.Close()
        con.sqlcon.Close()
        Return coll
    End Function
    ''' <summary>
    ''' Same query and result as autocompletesearch.
    ''' </summary>
    Public Function autocompletesearchordinary() As AutoCompleteStringCollection
        Dim coll As New AutoCompleteStringCollection()
        qry = "select distinct(purpose) from other_expenses"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        Dim dr As SqlClient.SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        dr = cmd.ExecuteReader
        While dr.Read
            coll.Add(dr.Item(0))
        End While
        dr.Close()
        con.sqlcon.Close()
        Return coll
    End Function
    ''' <summary>
    ''' Returns otherstatus as a String for the active row with this slno. It returns Nothing when
    ''' no active row matches or the value is NULL.
    ''' </summary>
    Public Function selectidfromoe(ByVal slno As Integer) As String
        Try
            qry = "select otherstatus from other_expenses where slno=@slno and status=0"
            Dim s1 As String
            Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
            cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            Dim dr As SqlClient.SqlDataReader
            dr = cmd.ExecuteReader
            While dr.Read
                ' If several rows matched, each pass overwrites s1, so the last row read wins.
                s1 = If(dr.IsDBNull(0), Nothing, dr.Item(0))
            End While
            dr.Close()
            con.sqlcon.Close()
            Return s1
        Catch ex As Exception
            con.sqlcon.Close()

        End Try

    End Function
    ''' <summary>
    ''' Inserts an expense that carries a string id, the key that modifyotherexpenseswithid later
    ''' matches on. Neither status nor otherstatus is set here.
    ''' </summary>
    Public Function insertotherexpenseswithid(ByVal id As String, ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String) As Integer
        ' The parameter names in the SQL only need to match the names added below; the order in
        ' which they are added does not matter.
        qry = "INSERT INTO other_expenses(id,pdate, amount,purpose,amounttype)vALUES(@id,@paydate, @amount,@purpose,@amounttype)"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same SQL, parameters and result as insertotherexpenseswithid.
    ''' </summary>
    Public Function insertotherexpenseswithidordinary(ByVal id As String, ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String) As Integer
        qry = "INSERT INTO other_expenses(id,pdate, amount,purpose,amounttype)vALUES(@id,@paydate, @amount,@purpose,@amounttype)"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same SQL, parameters and result as insertotherexpenseswithid.
    ''' </summary>
    Public Function insertotherexpenseswithidduplicate(ByVal id As String, ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String) As Integer
        qry = "INSERT INTO other_expenses(id,pdate, amount,purpose,amounttype)vALUES(@id,@paydate, @amount,@purpose,@amounttype)"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Inserts an expense with neither id nor otherstatus given and returns the rows affected.
    ''' </summary>
    Public Function insertotherexpenses(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String) As Integer
        qry = "INSERT INTO other_expenses(pdate, amount,purpose,amounttype)vALUES(@paydate, @amount,@purpose,@amounttype)"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same SQL, parameters and result as insertotherexpenses.
    ''' </summary>
    Public Function insertotherexpensesordinary(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String) As Integer
        qry = "INSERT INTO other_expenses(pdate, amount,purpose,amounttype)vALUES(@paydate, @amount,@purpose,@amounttype)"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same insert as insertotherexpenses, but any exception is caught, and the function then
    ''' returns 0, the same result as no row inserted.
    ''' </summary>
    Public Function insertotherexpensesduplicate(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String) As Integer
        Try
            qry = "INSERT INTO other_expenses(pdate, amount,purpose,amounttype)vALUES(@paydate, @amount,@purpose,@amounttype)"
            Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
            cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
            cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
            cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
            cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            ' If ExecuteNonQuery throws, the Close below is skipped and the connection stays open;
            ' the next call's Closed check then reuses it without reopening.
            i = cmd.ExecuteNonQuery()
            con.sqlcon.Close()
            Return i
        Catch ex As Exception

        End Try

    End Function
End Class
