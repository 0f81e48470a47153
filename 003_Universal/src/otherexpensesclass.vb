' Reads and writes rows of other_expenses, and updates matching rows of SALESACCOUNTS,
' PURCHASEACCOUNTS and bank_details, through parameterised SqlClient commands. Each method builds
' its SQL, binds the caller's values as typed parameters and runs the statement in one of two
' ways. Some use a connection held by con, dupcon or sqlcon, opening it when it is Closed and
' closing it afterwards. Others use a caller-supplied connection and SqlTransaction, which the
' method never opens, commits or closes. Paired methods often send the same statement to dupcon
' and to sqlcon, and the dupcon form usually also writes or filters fina_year. Writes return the
' ExecuteNonQuery row count (0 where a Catch swallows a failure), grid loaders return a DataTable
' or Nothing, and the duplication checks return "exist" or an empty string.
Imports System.Data.SqlClient
Public Class otherexpensesclass
    ''' <summary>
    ''' Holds dupcon and sqlcon, the two connections used by every method that does not take con1
    ''' and trans. Methods that do take con1 and trans never touch it. Each open step runs only when
    ''' State is Closed, so a connection that is already Open is reused as it stands.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Scratch holder for the SQL text of the current method. Each method that uses it assigns it
    ''' before building its command, so no text carries over from one call to the next. The
    ''' SALESACCOUNTS, PURCHASEACCOUNTS and duplication methods pass their SQL inline instead.
    ''' </summary>
    Dim qry As String
    ''' <summary>
    ''' Scratch result shared by the insert, update and fetchcode methods. It holds the latest row
    ''' count or computed number and is returned straight away, so any value it keeps between calls
    ''' carries no meaning.
    ''' </summary>
    Dim i As Integer
    Public Function insertdetails(ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal fyear As String) As Integer
        ' otherstatus is fixed at 1 for rows written here; selectidfromoe and selectidfromoriginal
        ' read that column back. @pdate is sent as DateTime, as in the update methods.
        qry = "insert into other_expenses(pdate,purpose,amount,amounttype,otherstatus,fina_year)values(@pdate,@purpose,@amount,@amounttype,1,@fina_year)"
        ' Runs on dupcon. SqlClient binds parameters by name, so the order of the Add calls does
        ' not have to follow the column order in the insert text.
        Dim cmd As New SqlCommand(qry, con.dupcon)
        ' The size argument is ignored for fixed-length types such as DateTime, Money, BigInt and
        ' Bit. For VarChar it is the longest value transmitted, so a longer string is cut to that
        ' length before it reaches the server.
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        ' amount arrives as a Double and is stored as Money, which holds four decimal places, so
        ' any finer fraction in the Double is not kept.
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        ' fina_year is stored exactly as given. The dupcon readers compare it with = against their
        ' own fyear argument, so the same text must be passed when the rows are read back.
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
        ' Opening is skipped when the connection is already Open, because calling Open on an open
        ' SqlConnection throws.
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        ' Returns 1 when the row is inserted. A failing insert throws to the caller and skips the
        ' Close below.
        i = cmd.ExecuteNonQuery()
        ' Close returns dupcon to Closed, so the next method's open-if-closed test opens it again.
        ' With pooling enabled, this hands the physical connection back to the pool.
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Sends the same insert as insertdetails on dupcon. Only the declared sizes differ: purpose
    ''' and amounttype accept up to 300 characters here instead of 100.
    ''' </summary>
    Public Function insertdetails1(ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal fyear As String) As Integer
        qry = "insert into other_expenses(pdate,purpose,amount,amounttype,otherstatus,fina_year)values(@pdate,@purpose,@amount,@amounttype,1,@fina_year)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 300).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 300).Value = purpose
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 300).Value = amounttype
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        i = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Writes the same row as insertdetails, but on sqlcon and without fina_year, so that column is
    ''' left to the table's default or NULL.
    ''' </summary>
    Public Function insertdetails1ordinary(ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String) As Integer
        qry = "insert into other_expenses(pdate,purpose,amount,amounttype,otherstatus)values(@pdate,@purpose,@amount,@amounttype,1)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Rewrites the date, purpose, amount and fina_year of every status-0 row on dupcon whose id
    ''' equals the given text, and leaves amounttype alone. The return is the number of rows
    ''' changed: 0 means no live row has that id, and 2 means two live rows share it.
    ''' </summary>
    Public Function modifyotherexpenseswithid(ByVal id As String, ByVal purpose As String, ByVal pdate As Date, ByVal amount As Double, ByVal fyear As String) As Integer
        qry = "update other_expenses  set pdate=@pdate,purpose=@purpose,amount=@amount,fina_year=@fina_year where id=@id and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        ' id is a text key here, bound as VarChar, whereas modifydetails selects its row by the
        ' integer slno.
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        i = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same update as modifyotherexpenseswithid, but on sqlcon and without touching fina_year.
    ''' </summary>
    Public Function modifyotherexpenseswithidordinary(ByVal id As String, ByVal purpose As String, ByVal pdate As Date, ByVal amount As Double) As Integer
        qry = "update other_expenses  set pdate=@pdate,purpose=@purpose,amount=@amount where id=@id and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Updates the row chosen by slno on dupcon, including amounttype and fina_year. Only rows with
    ''' status 0 can change, so a return of 0 covers both an unknown slno and a row whose status is
    ''' not 0.
    ''' </summary>
    Public Function modifydetails(ByVal slno As Integer, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal fyear As String) As Integer
        qry = "update other_expenses  set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype,fina_year=@fina_year where slno=@slno and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        ' slno is an Integer sent as BigInt, so every Integer value fits the parameter.
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        i = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same change as modifydetails, but on sqlcon and with fina_year kept as it was.
    ''' </summary>
    Public Function modifydetails_in_original(ByVal slno As Integer, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String) As Integer
        qry = "update other_expenses  set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype where slno=@slno and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Computes the next serial number as one more than the largest slno visible on dupcon. Nothing
    ''' is written, and the insert methods here do not set slno themselves.
    ''' </summary>
    Public Function fetchcode() As Integer
        qry = "select max(slno) from other_expenses"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        Dim j As Object
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        ' ExecuteScalar returns the first column of the first row. MAX without GROUP BY always
        ' yields exactly one row, so j is either a number or DBNull.Value, and never Nothing.
        j = cmd.ExecuteScalar
        ' An empty table makes MAX return NULL, which arrives as DBNull.Value, so the first code
        ' is 1.
        If j Is DBNull.Value Then
            i = 1
        Else
            ' j is an Object, so the addition is resolved at run time and the result is converted
            ' to Integer. A largest slno of 41 gives 42, while a largest slno of 2147483647
            ' overflows the Integer and throws OverflowException.
            i = j + 1
        End If
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same computation as fetchcode, but against sqlcon. The two results agree only when both
    ''' connections see the same rows.
    ''' </summary>
    Public Function fetchcode_origin() As Integer
        qry = "select max(slno) from other_expenses"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        Dim j As Object
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        j = cmd.ExecuteScalar
        If j Is DBNull.Value Then
            i = 1
        Else
            i = j + 1
        End If
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Fills a grid table from dupcon for one financial year. It keeps only rows with status 0 and
    ''' a positive amount, highest slno first. A row whose amount is 0 or negative is filtered out
    ''' by the query, even though it stays in the table.
    ''' </summary>
    Public Function loaddgv(ByVal fyear As String) As DataTable
        Dim dt As New DataTable
        qry = "select slno,pdate,purpose,amount,amounttype from other_expenses where status=0 and fina_year=@fina_year and amount >0 order by slno desc"
        ' The adapter runs the query through its SelectCommand, so the fina_year parameter is
        ' added to that command rather than to a separate SqlCommand.
        Dim da As New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        ' Fill leaves a connection open if it found it open, which is why the explicit Close below
        ' is what releases dupcon. The five selected columns are added to dt even when no row
        ' matches.
        da.Fill(dt)
        ' When the year has no matching rows, the empty table is returned after the Close below.
        If dt.Rows.Count > 0 AndAlso dt.Rows(0)(0) Is DBNull.Value Then
        End If
        ' Close runs whether or not any rows came back.
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Same listing as loaddgv, but from sqlcon and across every financial year, since no fina_year
    ''' filter is applied.
    ''' </summary>
    Public Function loadorginal() As DataTable
        Dim dt As New DataTable
        qry = "select slno,pdate,purpose,amount,amounttype from other_expenses where status=0 and amount >0 order by slno desc"
        Dim da As New SqlDataAdapter(qry, con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        da.Fill(dt)
        ' The table is returned when it is empty or its first slno is not null. With a null first
        ' slno the function runs to its end and returns Nothing.
        If dt.Rows.Count > 0 AndAlso dt.Rows(0)(0) Is DBNull.Value Then
        Else
            con.sqlcon.Close()
            Return dt
        End If
    End Function
    ''' <summary>
    ''' Lists rows on dupcon with status 0, a positive amount and a pdate inside a date range,
    ''' limited to one financial year and one type value. As in loaddgv, an empty result is not
    ''' treated as an error.
    ''' </summary>
    Public Function loaddgvbtdate(ByVal fromdate As Date, ByVal todate As Date, ByVal type As String, ByVal fyear As String) As DataTable
        Dim dt As New DataTable
        ' BETWEEN includes both limits. Because the limits are DateTime, a todate at midnight
        ' admits rows on that day only if their pdate carries no later time of day.
        qry = "select slno,pdate,purpose,amount,amounttype from other_expenses where status=0 and (pdate between @fromdate and @todate) and fina_year=@fina_year and type=@type and amount >0 order by slno desc"
        Dim da As New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
        da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
        ' type is compared with =, so it has to equal the stored value; no pattern matching is
        ' applied.
        da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 200).Value = type
        da.SelectCommand.Parameters.Add("@fina_year", SqlDbType.VarChar, 200).Value = fyear

        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        ' Fill found dupcon open, so it leaves it open; the Close in the Else branch is what
        ' releases it.
        da.Fill(dt)
        ' An empty result is returned as an empty table.
        If dt.Rows.Count > 0 AndAlso dt.Rows(0)(0) Is DBNull.Value Then
        Else
            con.dupcon.Close()
            Return dt
        End If
    End Function
    ''' <summary>
    ''' Date-range listing on sqlcon with no fina_year or type filter. As in loaddgvbtdate, an empty
    ''' result skips the first branch and comes back as an empty table.
    ''' </summary>
    Public Function loaddgvbtdate_orign(ByVal fromdate As Date, ByVal todate As Date) As DataTable
        Dim dt As New DataTable
        qry = "select slno,pdate,purpose,amount,amounttype from other_expenses where status=0 and (pdate between @fromdate and @todate) and amount >0 order by slno desc"
        Dim da As New SqlDataAdapter(qry, con.sqlcon)
        da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
        da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        da.Fill(dt)
        ' Rows.Count is tested first, and AndAlso stops there on an empty table, so Rows(0) is
        ' read only when at least one row exists.
        If dt.Rows.Count > 0 AndAlso dt.Rows(0)(0) Is DBNull.Value Then
        Else
            con.sqlcon.Close()
            Return dt
        End If
    End Function
    ''' <summary>
    ''' Sends the same filtered query as loaddgvbtdate on dupcon, with the fina_year parameter
    ''' declared at size 300 instead of 200.
    ''' </summary>
    Public Function loaddgvbtdate_orign_dup(ByVal fromdate As Date, ByVal todate As Date, ByVal type As String, ByVal fyear As String) As DataTable
        Dim dt As New DataTable
        qry = "select slno,pdate,purpose,amount,amounttype from other_expenses where status=0 and (pdate between @fromdate and @todate) and fina_year=@fina_year and type=@type and amount >0 order by slno desc"
        Dim da As New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
        da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
        da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 200).Value = type
        da.SelectCommand.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        da.Fill(dt)
        ' Rows(0) is read without a Rows.Count test. With no matching rows it raises
        ' IndexOutOfRangeException, and this method has no Catch, so the exception reaches the
        ' caller.
        If dt.Rows(0)(0) Is DBNull.Value Then
        Else
            con.dupcon.Close()
            Return dt
        End If
    End Function
    ''' <summary>
    ''' Searches dupcon for rows with status 0 and a positive amount by date range, financial year
    ''' and a LIKE pattern on purpose. It returns the table when rows match and Nothing when none
    ''' do.
    ''' </summary>
    Public Function loaddgvbysearch(ByVal purpose As String, ByVal fromdate As Date, ByVal todate As Date, ByVal fyear As String) As DataTable
        Try
            Dim dt As New DataTable

            ' The pattern is used exactly as passed, and this method adds no wildcards. A value of
            ' rent matches only purposes equal to rent, while %rent% matches any purpose
            ' containing it.
            qry = "select slno,pdate,purpose,amount,amounttype from other_expenses where status=0 and (pdate between @fromdate and @todate) and fina_year=@fina_year and purpose like @purpose and amount>0 order by slno desc"
            Dim da As New SqlDataAdapter(qry, con.dupcon)
            da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
            da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
            ' The pattern is limited to 100 characters before it is matched.
            da.SelectCommand.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
            da.SelectCommand.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            da.Fill(dt)
            ' With no rows, Rows(0) throws IndexOutOfRangeException. The Catch below swallows it
            ' and the function ends without a Return, which yields Nothing, so callers must test
            ' for Nothing rather than for an empty table.
            If dt.Rows(0)(0) Is DBNull.Value Then
            Else
                con.dupcon.Close()
                Return dt
            End If
        Catch ex As System.IndexOutOfRangeException

        End Try
    End Function
    ''' <summary>
    ''' Adds an equality filter on type to the loaddgvbysearch query. The empty result is handled
    ''' the same way: the caught IndexOutOfRangeException makes the function return Nothing.
    ''' </summary>
    Public Function loaddgvbysearch_type(ByVal purpose As String, ByVal fromdate As Date, ByVal todate As Date, ByVal type As String, ByVal fyear As String) As DataTable
        Try
            Dim dt As New DataTable

            qry = "select slno,pdate,purpose,amount,amounttype from other_expenses where status=0 and type=@type and (pdate between @fromdate and @todate) and fina_year=@fina_year and purpose like @purpose and amount>0 order by slno desc"
            Dim da As New SqlDataAdapter(qry, con.dupcon)
            ' The 500 sizes have no effect on the DateTime parameters. For @purpose and @type they
            ' allow values of up to 500 characters, and @fina_year is limited to 200.
            da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 500).Value = fromdate
            da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 500).Value = todate
            da.SelectCommand.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
            da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = type
            da.SelectCommand.Parameters.Add("@fina_year", SqlDbType.VarChar, 200).Value = fyear
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            da.Fill(dt)
            If dt.Rows(0)(0) Is DBNull.Value Then
            Else
                con.dupcon.Close()
                Return dt
            End If
        Catch ex As System.IndexOutOfRangeException

        End Try
    End Function
    ''' <summary>
    ''' Purpose search on sqlcon across all financial years. Like loaddgvbysearch, it returns the
    ''' table when rows match and Nothing when none do.
    ''' </summary>
    Public Function loaddgvbysearchordinary(ByVal purpose As String, ByVal fromdate As Date, ByVal todate As Date) As DataTable
        Try
            Dim dt As New DataTable

            qry = "select slno,pdate,purpose,amount,amounttype from other_expenses where status=0 and (pdate between @fromdate and @todate) and purpose like @purpose and amount>0 order by slno desc"
            Dim da As New SqlDataAdapter(qry, con.sqlcon)
            da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
            da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
            da.SelectCommand.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
            If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
            da.Fill(dt)
            If dt.Rows(0)(0) Is DBNull.Value Then
            Else
                con.sqlcon.Close()
                Return dt
            End If
        Catch ex As System.IndexOutOfRangeException

        End Try
    End Function
    ''' <summary>
    ''' Lists rows on dupcon for one financial year and date range, keeping status 0 and positive
    ''' amounts. dt is declared before the Try and returned after it, so an empty result still
    ''' reaches the final Return as an empty table, not Nothing as in loaddgvbysearch.
    ''' </summary>
    Public Function loaddgvbysearchcurrentrecord(ByVal fromdate As Date, ByVal todate As Date, ByVal fyear As String) As DataTable
        Dim dt As New DataTable
        Try

            qry = "select slno,pdate,purpose,amount,amounttype from other_expenses where status=0 and fina_year=@fina_year and (pdate between @fromdate and @todate) and amount>0 order by slno desc"
            Dim da As New SqlDataAdapter(qry, con.dupcon)
            da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
            da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
            da.SelectCommand.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            da.Fill(dt)
            ' The empty If exists only to read Rows(0). On an empty table that read throws and
            ' jumps straight to the Catch; otherwise it does nothing and execution continues to
            ' Close.
            If dt.Rows(0)(0) Is DBNull.Value Then
            End If
            con.dupcon.Close()
        Catch ex As System.IndexOutOfRangeException

        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Date-range listing on sqlcon with no fina_year filter. An empty result is returned as an
    ''' empty table, the same way as loaddgvbysearchcurrentrecord.
    ''' </summary>
    Public Function loaddgvbysearchcurrentrecordordinary(ByVal fromdate As Date, ByVal todate As Date) As DataTable
        Dim dt As New DataTable
        Try

            qry = "select slno,pdate,purpose,amount,amounttype from other_expenses where status=0 and (pdate between @fromdate and @todate) and amount>0 order by slno desc"
            Dim da As New SqlDataAdapter(qry, con.sqlcon)
            da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
            da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate

            If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
            da.Fill(dt)
            If dt.Rows(0)(0) Is DBNull.Value Then
            End If
            con.sqlcon.Close()
        Catch ex As System.IndexOutOfRangeException

        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Same as loaddgvbysearchcurrentrecordordinary, still on sqlcon, plus an equality filter on
    ''' type.
    ''' </summary>
    Public Function loaddgvbysearchcurrentrecordordinary_dup(ByVal fromdate As Date, ByVal todate As Date, ByVal type As String) As DataTable
        Dim dt As New DataTable
        Try

            qry = "select slno,pdate,purpose,amount,amounttype from other_expenses where status=0 and (pdate between @fromdate and @todate) and type=@type and amount>0 order by slno desc"
            Dim da As New SqlDataAdapter(qry, con.sqlcon)
            da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
            da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
            da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 200).Value = type

            If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
            da.Fill(dt)
            If dt.Rows(0)(0) Is DBNull.Value Then
            End If
            con.sqlcon.Close()
        Catch ex As System.IndexOutOfRangeException

        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Builds a suggestion list from every distinct purpose on dupcon. There is no status or
    ''' financial-year filter, so purposes from rows of any status or year are offered.
    ''' </summary>
    Public Function autocompletesearch() As AutoCompleteStringCollection
        Dim str As New AutoCompleteStringCollection
        qry = "select distinct(purpose) from other_expenses"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            ' DISTINCT in the query means each purpose text, as the server's collation compares
            ' them, is added only once.
            str.Add(dr.Item(0))
        End While
        ' The reader is closed before the connection. A later ExecuteReader on a connection that
        ' still has an open reader fails unless multiple active result sets are enabled.
        dr.Close()
        con.dupcon.Close()
        Return str
    End Function
    ''' <summary>
    ''' Returns an empty collection without running any query, so a control given this list offers
    ''' no suggestions.
    ''' </summary>
    Public Function autocompletesearchordinary() As AutoCompleteStringCollection
        Dim str As New AutoCompleteStringCollection
        Return str
    End Function
    ''' <summary>
    ''' Returns, as a String, the otherstatus of the status-0 row with this slno on dupcon. It
    ''' returns Nothing when no row matches or when any exception occurs. If several live rows share
    ''' the slno, the loop keeps the value of the last one read.
    ''' </summary>
    Public Function selectidfromoe(ByVal slno As Integer) As String
        Try
            Dim id As String
            qry = "select otherstatus from other_expenses where slno=@slno and status=0"
            Dim cmd As New SqlCommand(qry, con.dupcon)
            cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            While dr.Read
                ' A null otherstatus cannot be converted to String; the resulting exception lands
                ' in the Catch, and the method then returns Nothing.
                id = dr(0)
            End While
            dr.Close()
            con.dupcon.Close()
            Return id
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Same lookup as selectidfromoe, but on sqlcon. Here id starts as an empty string and the
    ''' Return sits after the Try, so both "no row" and a caught exception give an empty string
    ''' instead of Nothing.
    ''' </summary>
    Public Function selectidfromoriginal(ByVal slno As Integer) As String
        Dim id As String = ""
        Try
            qry = "select otherstatus from other_expenses where slno=@slno and status=0"
            Dim cmd As New SqlCommand(qry, con.sqlcon)
            cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
            If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            While dr.Read
                id = dr(0)
            End While
            dr.Close()
            con.sqlcon.Close()

        Catch ex As Exception

        End Try
        Return id
    End Function
    ''' <summary>
    ''' Inserts a row keyed by the caller's id text on dupcon. Unlike insertdetails, it names
    ''' neither otherstatus nor fina_year, so both are left to the table's defaults or NULL.
    ''' </summary>
    Public Function insertotherexpenseswithid(ByVal id As String, ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String) As Integer
        qry = "INSERT INTO other_expenses(id,pdate, amount,purpose,amounttype)vALUES(@id,@paydate, @amount,@purpose,@amounttype)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        ' The @paydate parameter fills the pdate column. A parameter name only has to match its
        ' placeholder in qry, not the column name.
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        i = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same insert as insertotherexpenseswithid, sent on sqlcon.
    ''' </summary>
    Public Function insertotherexpenseswithidordinary(ByVal id As String, ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String) As Integer
        qry = "INSERT INTO other_expenses(id,pdate, amount,purpose,amounttype)vALUES(@id,@paydate, @amount,@purpose,@amounttype)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Inserts a row on the caller's connection inside the caller's transaction, recording pid,
    ''' oeid, type and fina_year along with the id. It never opens con1 and never commits or rolls
    ''' back trans, so the caller must open con1, begin trans on it, and finish the transaction
    ''' afterwards. The argument order is trans before con1, which is the reverse of
    ''' insertotherexpenseswithidduplicate1.
    ''' </summary>
    Public Function insertotherexpenseswithidduplicate(ByVal id As String, ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal type As String, ByVal pid As Integer, ByVal oeid As String, ByVal fyear As String, ByVal trans As SqlTransaction, ByVal con1 As SqlConnection) As Integer

        qry = "INSERT INTO other_expenses(id,pdate, amount,purpose,amounttype,pid,oeid,type,fina_year)vALUES(@id,@paydate, @amount,@purpose,@amounttype,@pid,@oeid,@type,@fina_year)"
        ' Passing trans into the command enlists it in the transaction. SqlClient refuses to run a
        ' command on a connection with a pending local transaction unless the command carries that
        ' transaction.
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@oeid", SqlDbType.VarChar, 100).Value = oeid
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 300).Value = type
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        ' A failing insert throws to the caller while trans is still open, leaving the caller to
        ' roll it back.
        i = cmd.ExecuteNonQuery()

        Return i

    End Function
    ''' <summary>
    ''' Same transactional insert as insertotherexpenseswithidduplicate, except that the value
    ''' passed as pid is written to the sid column. Here con1 comes before trans in the argument
    ''' list.
    ''' </summary>
    Public Function insertotherexpenseswithidduplicate1(ByVal id As String, ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal type As String, ByVal pid As Integer, ByVal oeid As String, ByVal fyear As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer

        qry = "INSERT INTO other_expenses(id,pdate, amount,purpose,amounttype,sid,oeid,type,fina_year)vALUES(@id,@paydate, @amount,@purpose,@amounttype,@sid,@oeid,@type,@fina_year)"

        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        ' The pid argument is bound to @sid. With pid = 57, the new row gets sid 57, and this
        ' insert does not set the pid column.
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@oeid", SqlDbType.VarChar, 100).Value = oeid
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 300).Value = type
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        i = cmd.ExecuteNonQuery()

        Return i

    End Function

    ''' <summary>
    ''' Inserts on dupcon with pid and fina_year but without id. duplication_dup_in_otherexp and
    ''' duplication_orign_in_otherexp1 look up other_expenses rows by this pid.
    ''' </summary>
    Public Function insertotherexpenses(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal pid As Integer, ByVal fyear As String) As Integer
        qry = "INSERT INTO other_expenses(pdate, amount,purpose,amounttype,pid,fina_year)vALUES(@paydate, @amount,@purpose,@amounttype,@pid,@fina_year)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        i = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' The smallest insert variant: only date, amount, purpose and amounttype, on sqlcon. Every
    ''' other column is left to the table.
    ''' </summary>
    Public Function insertotherexpenses_orginal(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String) As Integer
        qry = "INSERT INTO other_expenses(pdate, amount,purpose,amounttype)vALUES(@paydate, @amount,@purpose,@amounttype)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Adds pid to the columns written by insertotherexpenses_orginal, still on sqlcon and still
    ''' without fina_year.
    ''' </summary>
    Public Function insertotherexpensesordinary(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal pid As Integer) As Integer
        qry = "INSERT INTO other_expenses(pdate, amount,purpose,amounttype,pid)vALUES(@paydate, @amount,@purpose,@amounttype,@pid)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Full insert on dupcon carrying pid, id, type, oeid and fina_year. It opens and closes dupcon
    ''' itself instead of joining a caller's transaction.
    ''' </summary>
    Public Function insertotherexpensesordinary1(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal pid As Integer, ByVal id As String, ByVal type As String, ByVal oeid As String, ByVal fyear As String) As Integer
        qry = "INSERT INTO other_expenses(pdate, amount,purpose,amounttype,pid,id,type,oeid,fina_year)vALUES(@paydate, @amount,@purpose,@amounttype,@pid,@id,@type,@oeid,@fina_year)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 300).Value = purpose
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = type
        cmd.Parameters.Add("@oeid", SqlDbType.VarChar, 100).Value = oeid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        i = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Transactional form of insertotherexpensesordinary1. pid comes in as a String and is bound as
    ''' VarChar. If the pid column is numeric, the server converts the text on insert, so 57 is
    ''' stored as a number and text that is not a number makes the statement fail.
    ''' </summary>
    Public Function insertotherexpensesordinaryPA(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal pid As String, ByVal id As String, ByVal type As String, ByVal oeid As String, ByVal fyear As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        qry = "INSERT INTO other_expenses(pdate, amount,purpose,amounttype,pid,id,type,oeid,fina_year)VALUES(@paydate, @amount,@purpose,@amounttype,@pid,@id,@type,@oeid,@fina_year)"
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@pid", SqlDbType.VarChar, 100).Value = pid
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        cmd.Parameters.Add("@oeid", SqlDbType.VarChar, 100).Value = oeid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        i = cmd.ExecuteNonQuery()

        Return i
    End Function
    ''' <summary>
    ''' Same columns and connection handling as insertotherexpensesordinary1. Only the declared
    ''' sizes differ; for example, purpose is limited to 100 characters here instead of 300.
    ''' </summary>
    Public Function insertotherexpensesordinary2(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal pid As Integer, ByVal id As String, ByVal type As String, ByVal oeid As String, ByVal fyear As String) As Integer
        qry = "INSERT INTO other_expenses(pdate, amount,purpose,amounttype,pid,id,type,oeid,fina_year)VALUES(@paydate, @amount,@purpose,@amounttype,@pid,@id,@type,@oeid,@fina_year)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        cmd.Parameters.Add("@oeid", SqlDbType.VarChar, 100).Value = oeid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        i = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Transactional insert that writes its pid argument to the sid column as VarChar; otherwise it
    ''' matches insertotherexpensesordinaryPA. The caller opens con1 and ends trans.
    ''' </summary>
    Public Function insertotherexpensesordinary3(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal pid As String, ByVal id As String, ByVal type As String, ByVal oeid As String, ByVal fyear As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        qry = "INSERT INTO other_expenses(pdate, amount,purpose,amounttype,sid,id,type,oeid,fina_year)VALUES(@paydate, @amount,@purpose,@amounttype,@sid,@id,@type,@oeid,@fina_year)"
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 300).Value = purpose
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 300).Value = amounttype
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 100).Value = pid
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 300).Value = type
        cmd.Parameters.Add("@oeid", SqlDbType.VarChar, 300).Value = oeid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        i = cmd.ExecuteNonQuery()
        Return i
    End Function
    Public Function insertotherexpensesordinary5(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal pid As Integer, ByVal id As String, ByVal type As String, ByVal oeid As String, ByVal fyear As String) As Integer
        qry = "INSERT INTO other_expenses(pdate, amount,purpose,amounttype,sid,id,type,oeid,fina_year)VALUES(@paydate, @amount,@purpose,@amounttype,@sid,@id,@type,@oeid,@fina_year)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 300).Value = purpose
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 300).Value = amounttype
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 100).Value = pid
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 300).Value = type
        cmd.Parameters.Add("@oeid", SqlDbType.VarChar, 300).Value = oeid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        i = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Transactional insert of a row tied to sid, with id set to NULL. Any exception is swallowed
    ''' and the function falls off its end, which returns 0. A 0 result is therefore the caller's
    ''' only sign of failure, and the caller decides whether to roll trans back.
    ''' </summary>
    Public Function insertotherexpensesduplicate(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal sid As Integer, ByVal fyear As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Try
            qry = "INSERT INTO other_expenses(pdate, amount,purpose,amounttype,sid,fina_year,id)vALUES(@paydate, @amount,@purpose,@amounttype,@sid,@fina_year,@id)"
            Dim cmd As New SqlCommand(qry, con1, trans)
            cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
            cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
            cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
            cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
            ' sid is an Integer bound as VarChar, so it is sent as its decimal text.
            cmd.Parameters.Add("@sid", SqlDbType.VarChar, 100).Value = sid
            cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
            ' DBNull.Value sends SQL NULL. Because id is named in the column list, the row gets
            ' NULL there rather than any default the column has.
            cmd.Parameters.Add("@id", SqlDbType.VarChar, 50).Value = DBNull.Value
            i = cmd.ExecuteNonQuery()

            Return i
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Same transactional insert as insertotherexpensesduplicate, except that id is built from the
    ''' invoice number: invoiceno 1203 gives id K1203. A swallowed failure again returns 0.
    ''' </summary>
    Public Function insertotherexpensesduplicatesales(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal sid As Integer, ByVal fyear As String, ByVal invoiceno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Try
            qry = "INSERT INTO other_expenses(pdate, amount,purpose,amounttype,sid,fina_year,id)vALUES(@paydate, @amount,@purpose,@amounttype,@sid,@fina_year,@id)"
            Dim cmd As New SqlCommand(qry, con1, trans)
            cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
            cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
            cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
            cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
            cmd.Parameters.Add("@sid", SqlDbType.VarChar, 100).Value = sid
            cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
            ' @id is limited to 50 characters. With the one-letter prefix, an invoice number
            ' longer than 49 characters loses its tail.
            cmd.Parameters.Add("@id", SqlDbType.VarChar, 50).Value = "K" + invoiceno
            i = cmd.ExecuteNonQuery()

            Return i
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Inserts a sid-tied row on sqlcon, opening and closing the connection itself. The Catch
    ''' covers every exception, after which the function returns 0.
    ''' </summary>
    Public Function insertotherexpensesOrginal(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal sid As String) As Integer
        Try
            qry = "INSERT INTO other_expenses(pdate, amount,purpose,amounttype,sid)vALUES(@paydate, @amount,@purpose,@amounttype,@sid)"
            Dim cmd As New SqlCommand(qry, con.sqlcon)
            cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
            cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
            cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
            cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
            cmd.Parameters.Add("@sid", SqlDbType.VarChar, 100).Value = sid
            If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
            i = cmd.ExecuteNonQuery()
            con.sqlcon.Close()
            Return i
        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Updates the payment fields of the SALESACCOUNTS row for one customer and sid on dupcon,
    ''' where status is 0 and sstate is 1. It returns the number of rows changed, so 0 means the
    ''' customer, sid or flags did not match.
    ''' </summary>
    Public Function update_salesaccount(ByVal dealer As String, ByVal balamt As Double, ByVal paidamt As Double, ByVal camt As Double, ByVal dop As Date, ByVal sid As Integer, ByVal chno As String, ByVal bank As String, ByVal mode As String, ByVal fyear As String) As Integer

        Dim cmd As New SqlCommand("Update  SALESACCOUNTS set  dop=@dop, Paidamt=@Paidamt,BalAmt=@BalAmt,camt=@camt,Chno=@chno,Bankname=@Bankname,mode=@mode,fina_year=@fina_year where Customer=@Customer and sid=@sid and status=0 and sstate=@sstate", con.dupcon)
        cmd.Parameters.Add("@Customer", SqlDbType.VarChar, 100).Value = dealer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balamt
        cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = paidamt
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@dop", SqlDbType.DateTime, 100).Value = dop
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 100).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 500).Value = mode
        ' @sstate is a Bit with value 1, so only rows whose sstate is 1 match; rows with sstate 0
        ' or NULL are never updated here.
        cmd.Parameters.Add("@sstate", SqlDbType.Bit, 10).Value = 1
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 100).Value = sid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim j As Integer
        j = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return j
    End Function
    ''' <summary>
    ''' Extends update_salesaccount with branch, accno and chdate; the matching rule is unchanged.
    ''' </summary>
    Public Function update_salesaccount1(ByVal dealer As String, ByVal balamt As Double, ByVal paidamt As Double, ByVal camt As Double, ByVal dop As Date, ByVal sid As Integer, ByVal chno As String, ByVal bank As String, ByVal mode As String, ByVal branch As String, ByVal accno As String, ByVal chdate As Date, ByVal fyear As String) As Integer
        Dim cmd As New SqlCommand("Update  SALESACCOUNTS set  dop=@dop, Paidamt=@Paidamt,BalAmt=@BalAmt,camt=@camt,Chno=@chno,Bankname=@Bankname,mode=@mode,branch=@branch,accno=@accno,chdate=@chdate,fina_year=@fina_year where Customer=@Customer and sid=@sid and status=0 and sstate=@sstate", con.dupcon)
        cmd.Parameters.Add("@Customer", SqlDbType.VarChar, 500).Value = dealer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balamt
        cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = paidamt
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@dop", SqlDbType.DateTime, 100).Value = dop
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 500).Value = mode
        cmd.Parameters.Add("@sstate", SqlDbType.Bit, 10).Value = 1
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 100).Value = sid
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 500).Value = chdate
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim j As Integer
        j = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return j
    End Function
    ''' <summary>
    ''' Transactional version of update_salesaccount1 that also writes narration and Ref_NO. con1
    ''' sits in the middle of the argument list and trans comes last. The caller opens con1 and
    ''' commits or rolls back trans.
    ''' </summary>
    Public Function update_salesaccount2(ByVal dealer As String, ByVal balamt As Double, ByVal paidamt As Double, ByVal camt As Double, ByVal dop As Date, ByVal sid As Integer, ByVal chno As String, ByVal bank As String, ByVal mode As String, ByVal branch As String, ByVal accno As String, ByVal chdate As Date, ByVal fyear As String, ByVal con1 As SqlConnection, byVal Narration as string ,byVal RefNO as String, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("Update  SALESACCOUNTS set  dop=@dop, Paidamt=@Paidamt,BalAmt=@BalAmt,camt=@camt,Chno=@chno,Bankname=@Bankname,mode=@mode,branch=@branch,accno=@accno,chdate=@chdate,fina_year=@fina_year,narration=@narration, Ref_NO=@Ref_NO  where Customer=@Customer and sid=@sid and status=0 and sstate=@sstate ", con1, trans)
        cmd.Parameters.Add("@Customer", SqlDbType.VarChar, 500).Value = dealer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balamt
        cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = paidamt
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@dop", SqlDbType.DateTime, 100).Value = dop
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 500).Value = mode
        cmd.Parameters.Add("@sstate", SqlDbType.Bit, 10).Value = 1
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 100).Value = sid
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 500).Value = chdate
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        ' narration and Ref_NO are each limited to 1000 characters by their declared size.
        cmd.Parameters.Add("@narration", SqlDbType.VarChar, 1000).Value = Narration
        cmd.Parameters.Add("@Ref_NO", SqlDbType.VarChar, 1000).Value = RefNO
        Dim j As Integer
        j = cmd.ExecuteNonQuery()

        Return j
    End Function
    ''' <summary>
    ''' Rewrites every status-0 other_expenses row tied to sid on dupcon, fina_year included. If
    ''' several rows share the sid, they all receive the same date, amount, purpose and amounttype,
    ''' and the return counts them.
    ''' </summary>
    Public Function update_other_expenses(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal sid As String, ByVal fyear As String) As Integer
        qry = "Update other_expenses set pdate=@paydate, amount=@amount,purpose=@purpose,amounttype=@amounttype,fina_year=@fina_year where   sid=@sid and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 100).Value = sid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        i = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Updates the status-0 bank_details row that matches both id and sid on dupcon. Both keys must
    ''' match, so the right sid with a different id changes nothing and returns 0.
    ''' </summary>
    Public Function update_bank_details(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal sid As Integer, ByVal chno As String, ByVal bank As String, ByVal chdate As Date, ByVal fyear As String) As Integer
        qry = "update bank_details set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype,Chno=@chno,Bankname=@Bankname,chdate=@chdate,fina_year=@fina_year where id=@id  and  sid=@sid and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 500).Value = amounttype
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 100).Value = sid
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        i = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' A wider bank_details update than update_bank_details: it also sets cashstate, checkstate,
    ''' branch and accno. The pid argument is matched against the sid column.
    ''' </summary>
    Public Function update_bank_details_orig_sales1(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal pid As Integer, ByVal chno As String, ByVal bank As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal chdate As Date, ByVal branch As String, ByVal accno As String, ByVal fyear As String) As Integer
        qry = "update bank_details set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype,Chno=@chno,Bankname=@Bankname,cashstate=@cashstate,checkstate=@checkstate,chdate=@chdate ,branch=@branch,accno=@accno,fina_year=@fina_year where id=@id  and sid=@sid and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 300).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 300).Value = amounttype
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 300).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 300).Value = bank
        ' cashstate and checkstate are Integers bound as Bit, so 0 stores 0 and 1 stores 1.
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 300).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 300).Value = accno
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        i = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function
    Public Function update_bank_details_orig_sales2(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal pid As String, ByVal chno As String, ByVal bank As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal chdate As Date, ByVal branch As String, ByVal accno As String, ByVal fyear As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        qry = "update bank_details set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype,Chno=@chno,Bankname=@Bankname,cashstate=@cashstate,checkstate=@checkstate,chdate=@chdate ,branch=@branch,accno=@accno,fina_year=@fina_year where id=@id  and sid=@sid and status=0"

        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 300).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 300).Value = amounttype
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 100).Value = pid
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 300).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 300).Value = bank
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 300).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 300).Value = accno
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        i = cmd.ExecuteNonQuery()

        Return i
    End Function

    ''' <summary>
    ''' update_salesaccount on sqlcon without fina_year. Its WHERE has no status = 0 test, so a row
    ''' matching customer, sid and sstate 1 is updated whatever its status.
    ''' </summary>
    Public Function update_salesaccount_orig(ByVal dealer As String, ByVal balamt As Double, ByVal paidamt As Double, ByVal camt As Double, ByVal dop As Date, ByVal sid As Integer, ByVal chno As String, ByVal bank As String, ByVal mode As String) As Integer
        Dim cmd As New SqlCommand("Update  SALESACCOUNTS set  dop=@dop, Paidamt=@Paidamt,BalAmt=@BalAmt,camt=@camt,Chno=@chno,Bankname=@Bankname,mode=@mode where Customer=@Customer and sid=@sid and sstate=@sstate", con.sqlcon)
        cmd.Parameters.Add("@Customer", SqlDbType.VarChar, 100).Value = dealer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balamt
        cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = paidamt
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@dop", SqlDbType.DateTime, 100).Value = dop
        cmd.Parameters.Add("@sstate", SqlDbType.Bit, 10).Value = 1
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 100).Value = sid
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 100).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 100).Value = bank
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = mode
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        Dim j As Integer
        j = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return j
    End Function
    ''' <summary>
    ''' Same update as update_other_expenses, but on sqlcon and leaving fina_year untouched.
    ''' </summary>
    Public Function update_other_expenses_orig(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal sid As String) As Integer
        qry = "Update other_expenses set pdate=@paydate, amount=@amount,purpose=@purpose,amounttype=@amounttype where  sid=@sid and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 100).Value = sid
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' update_bank_details on sqlcon without fina_year; rows are still matched on id, sid and
    ''' status 0.
    ''' </summary>
    Public Function update_bank_details_orig(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal sid As Integer, ByVal chno As String, ByVal bank As String, ByVal chdate As Date) As Integer
        qry = "update bank_details set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype,Chno=@chno,Bankname=@Bankname,chdate=@chdate where id=@id  and sid=@sid and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 100).Value = sid
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 100).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 100).Value = bank
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Purchase-side counterpart of update_salesaccount. It updates PURCHASEACCOUNTS by Dealer and
    ''' pid where status is 0 and pstate is 1, on dupcon. The cheque number goes to column Cno, not
    ''' Chno as on the sales side.
    ''' </summary>
    Public Function update_purchseaccount(ByVal dealer As String, ByVal balamt As Double, ByVal paidamt As Double, ByVal camt As Double, ByVal dop As Date, ByVal pid As Integer, ByVal chno As String, ByVal bank As String, ByVal mode As String, ByVal fyear As String) As Integer

        Dim cmd As New SqlCommand("Update  PURCHASEACCOUNTS set  dop=@dop, Paidamt=@Paidamt,BalAmt=@BalAmt,camt=@camt,Cno=@cno,Bankname=@Bankname,mode=@mode,fina_year=@fina_year where Dealer=@Dealer and pid=@pid and status=0 and pstate=@pstate", con.dupcon)
        cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 100).Value = dealer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balamt
        cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = paidamt
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@dop", SqlDbType.DateTime, 100).Value = dop
        cmd.Parameters.Add("@cno", SqlDbType.VarChar, 100).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 500).Value = mode
        cmd.Parameters.Add("@pstate", SqlDbType.Bit, 10).Value = 1
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear

        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim j As Integer
        j = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return j
    End Function
    ''' <summary>
    ''' Rewrites every status-0 other_expenses row tied to pid on dupcon, fina_year included, and
    ''' returns how many rows changed.
    ''' </summary>
    Public Function update_other_expenses_purchse(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal pid As Integer, ByVal fyear As String) As Integer
        qry = "Update other_expenses set pdate=@paydate, amount=@amount,purpose=@purpose,amounttype=@amounttype,fina_year=@fina_year where  pid=@pid and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 10).Value = pid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        i = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Updates the status-0 bank_details row matched by both id and pid on dupcon. It sets
    ''' cashstate and checkstate along with the cheque data and fina_year.
    ''' </summary>
    Public Function update_bank_details_purchse(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal pid As Integer, ByVal chno As String, ByVal bank As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal chdate As Date, ByVal fyear As String) As Integer
        qry = "update bank_details set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype,Chno=@chno,Bankname=@Bankname,cashstate=@cashstate,checkstate=@checkstate,chdate=@chdate,fina_year=@fina_year where id=@id  and pid=@pid and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 100).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 100).Value = bank
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        i = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' update_purchseaccount on sqlcon without fina_year. Like update_salesaccount_orig, it has no
    ''' status test and matches only on Dealer, pid and pstate 1.
    ''' </summary>
    Public Function update_purchseaccount_orig(ByVal dealer As String, ByVal balamt As Double, ByVal paidamt As Double, ByVal camt As Double, ByVal dop As Date, ByVal pid As Integer, ByVal chno As String, ByVal bank As String, ByVal mode As String) As Integer

        Dim cmd As New SqlCommand("Update  PURCHASEACCOUNTS set  dop=@dop, Paidamt=@Paidamt,BalAmt=@BalAmt,camt=@camt,Cno=@cno,Bankname=@Bankname,mode=@mode where Dealer=@Dealer and pid=@pid and pstate=@pstate", con.sqlcon)
        cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 100).Value = dealer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balamt
        cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = paidamt
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@dop", SqlDbType.DateTime, 100).Value = dop
        cmd.Parameters.Add("@pstate", SqlDbType.Bit, 10).Value = 1
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@cno", SqlDbType.VarChar, 100).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 100).Value = bank
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = mode

        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        Dim j As Integer
        j = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return j
    End Function
    ''' <summary>
    ''' Transactional PURCHASEACCOUNTS update that adds branch, accno, chdate, refno and a
    ''' MANGOLEASE value, run on con1 inside trans; the caller opens con1 and finishes trans. The
    ''' MANGOLEASE value is read from PurchaseAccountNew, not from the arguments.
    ''' </summary>
    Public Function update_purchseaccount_orig1(ByVal dealer As String, ByVal balamt As Double, ByVal paidamt As Double, ByVal camt As Double, ByVal dop As Date, ByVal pid As Integer, ByVal chno As String, ByVal bank As String, ByVal mode As String, ByVal branch As String, ByVal accno As String, ByVal chdate As Date, ByVal fyear As String, ByVal refno As String, ByVal LeaseEntry As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer

        Dim cmd As New SqlCommand("Update  PURCHASEACCOUNTS set  dop=@dop, Paidamt=@Paidamt,BalAmt=@BalAmt,camt=@camt,Cno=@cno,Bankname=@Bankname,mode=@mode,branch=@branch,accno=@accno,chdate=@chdate,fina_year=@fina_year,refno=@refno,MANGOLEASE=@MANGOLEASE where Dealer=@Dealer and pid=@pid and pstate=@pstate", con1, trans)
        cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 100).Value = dealer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balamt
        cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = paidamt
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@dop", SqlDbType.DateTime, 100).Value = dop
        cmd.Parameters.Add("@pstate", SqlDbType.Bit, 10).Value = 1
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@cno", SqlDbType.VarChar, 100).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 100).Value = bank
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = mode
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 100).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 100).Value = accno
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@refno", SqlDbType.VarChar, 500).Value = refno
        Dim j As Integer
        Dim obj As New PurchaseAccountNew
        ' A checked chkLease stores that check box's Text. Otherwise, a leaseOrNot that equals
        ' Party after Trim stores Party, and anything else stores NO. Equals is case-sensitive, so
        ' " Party " gives Party while "party" gives NO.
        If PurchaseAccountNew.chkLease.Checked = True Then
            cmd.Parameters.Add("@MANGOLEASE", SqlDbType.VarChar, 50).Value = PurchaseAccountNew.chkLease.Text
        ElseIf PurchaseAccountNew.leaseOrNot.Trim.Equals("Party") Then
            cmd.Parameters.Add("@MANGOLEASE", SqlDbType.VarChar, 50).Value = "Party"
        Else
            cmd.Parameters.Add("@MANGOLEASE", SqlDbType.VarChar, 50).Value = "NO"
        End If
        ' Each branch adds @MANGOLEASE exactly once. The statement refers to it, so it must be
        ' present before ExecuteNonQuery runs.
        j = cmd.ExecuteNonQuery()
        Return j
    End Function
    ''' <summary>
    ''' update_other_expenses_purchse on sqlcon, leaving fina_year as it is.
    ''' </summary>
    Public Function update_other_expenses_orig_purchse(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal pid As Integer) As Integer
        qry = "Update other_expenses set pdate=@paydate, amount=@amount,purpose=@purpose,amounttype=@amounttype where  pid=@pid and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' update_bank_details_purchse on sqlcon without fina_year; rows are still matched on id, pid
    ''' and status 0.
    ''' </summary>
    Public Function update_bank_details_orig_purchse(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal pid As Integer, ByVal chno As String, ByVal bank As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal chdate As Date) As Integer
        qry = "update bank_details set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype,Chno=@chno,Bankname=@Bankname,cashstate=@cashstate,checkstate=@checkstate,chdate=@chdate where id=@id  and pid=@pid and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 100).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 100).Value = bank
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' The widest pid-based bank_details update. It runs on dupcon and adds branch and accno to
    ''' what update_bank_details_purchse writes.
    ''' </summary>
    Public Function update_bank_details_orig_purchse1(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal pid As Integer, ByVal chno As String, ByVal bank As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal chdate As Date, ByVal branch As String, ByVal accno As String, ByVal fyear As String) As Integer
        qry = "update bank_details set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype,Chno=@chno,Bankname=@Bankname,cashstate=@cashstate,checkstate=@checkstate,chdate=@chdate ,branch=@branch,accno=@accno,fina_year=@fina_year where id=@id  and pid=@pid and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 300).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 300).Value = amounttype
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 300).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 300).Value = bank
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 300).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 300).Value = accno
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        i = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Reports whether bank_details on dupcon has a status-0 row for this pid, returning "exist" or
    ''' an empty string. The WHERE already limits the rows to this pid, so one row read is enough to
    ''' set the result.
    ''' </summary>
    Public Function duplication_dup(ByVal pid As Integer) As String
        Dim cmd As New SqlCommand("Select pid from bank_details where pid=@pid and status=0", con.dupcon)
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 200).Value = pid
        Dim str As String = ""
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            ' dr(0) is an Object compared with the Integer pid at run time, so a numeric column
            ' value of 57 equals a pid of 57.
            If pid = dr(0) Then
                str = "exist"
            End If
        End While
        ' The reader is closed before the connection, so no open reader is left on dupcon for the
        ' next command.
        dr.Close()
        con.dupcon.Close()
        Return str
    End Function
    ''' <summary>
    ''' Same check as duplication_dup, against sqlcon.
    ''' </summary>
    Public Function duplication_orign(ByVal pid As Integer) As String
        Dim cmd As New SqlCommand("Select pid from bank_details where pid=@pid and status=0", con.sqlcon)
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 200).Value = pid
        Dim str As String = ""
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If pid = dr(0) Then
                str = "exist"
            End If
        End While
        dr.Close()
        con.sqlcon.Close()
        Return str
    End Function
    ''' <summary>
    ''' Same query and connection as duplication_dup, so both give the same answer for the same pid.
    ''' </summary>
    Public Function duplication_orign1(ByVal pid As Integer) As String
        Dim cmd As New SqlCommand("Select pid from bank_details where pid=@pid and status=0", con.dupcon)
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 200).Value = pid
        Dim str As String = ""
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If pid = dr(0) Then
                str = "exist"
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return str
    End Function
    ''' <summary>
    ''' Checks bank_details on dupcon for a status-0 row with this sid, using the same "exist" or
    ''' empty-string convention as duplication_dup.
    ''' </summary>
    Public Function duplication_orign2(ByVal sid As Integer) As String
        Dim cmd As New SqlCommand("Select sid from bank_details where sid=@sid and status=0", con.dupcon)
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 200).Value = sid
        Dim str As String = ""
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If sid = dr(0) Then
                str = "exist"
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return str
    End Function
    ''' <summary>
    ''' Checks other_expenses on dupcon for a status-0 row with this sid text. The loop also
    ''' compares sid with dr(0) on the client. A row the server matched under its collation, for
    ''' example one differing only in letter case, sets the result only when that client comparison
    ''' also finds the two strings equal.
    ''' </summary>
    Public Function duplication_orign_other(ByVal sid As String) As String
        Dim cmd As New SqlCommand("Select sid from other_expenses where sid=@sid and status=0", con.dupcon)
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 200).Value = sid
        Dim str As String = ""
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If sid = dr(0) Then
                str = "exist"
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return str
    End Function
    ''' <summary>
    ''' Checks other_expenses on dupcon for a status-0 row with this pid, returning "exist" or an
    ''' empty string.
    ''' </summary>
    Public Function duplication_dup_in_otherexp(ByVal pid As Integer) As String
        Dim cmd As New SqlCommand("Select pid from other_expenses where pid=@pid and status=0", con.dupcon)
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 200).Value = pid
        Dim str As String = ""
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If pid = dr(0) Then
                str = "exist"
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return str
    End Function
    ''' <summary>
    ''' Same check as duplication_dup_in_otherexp, against sqlcon.
    ''' </summary>
    Public Function duplication_orign_in_otherexp(ByVal pid As Integer) As String
        Dim cmd As New SqlCommand("Select pid from other_expenses where pid=@pid and status=0", con.sqlcon)
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 200).Value = pid
        Dim str As String = ""
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If pid = dr(0) Then
                str = "exist"
            End If
        End While
        dr.Close()
        con.sqlcon.Close()
        Return str
    End Function
    ''' <summary>
    ''' Same query and connection as duplication_dup_in_otherexp.
    ''' </summary>
    Public Function duplication_orign_in_otherexp1(ByVal pid As Integer) As String
        Dim cmd As New SqlCommand("Select pid from other_expenses where pid=@pid and status=0", con.dupcon)
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 200).Value = pid
        Dim str As String = ""
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If pid = dr(0) Then
                str = "exist"
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return str
    End Function
    ''' <summary>
    ''' Same query and connection as duplication_orign2: status-0 bank_details rows by sid on
    ''' dupcon.
    ''' </summary>
    Public Function duplication_dup_sales(ByVal sid As Integer) As String
        Dim cmd As New SqlCommand("Select sid from bank_details where sid=@sid and status=0", con.dupcon)
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 200).Value = sid
        Dim str As String = ""
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If sid = dr(0) Then
                str = "exist"
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return str
    End Function
    ''' <summary>
    ''' bank_details sid check on sqlcon; duplication_dup_sales runs the same query on dupcon.
    ''' </summary>
    Public Function duplication_orign_sales(ByVal sid As Integer) As String
        Dim cmd As New SqlCommand("Select sid from bank_details where sid=@sid and status=0", con.sqlcon)
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 200).Value = sid
        Dim str As String = ""
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If sid = dr(0) Then
                str = "exist"
            End If
        End While
        dr.Close()
        con.sqlcon.Close()
        Return str
    End Function
    ''' <summary>
    ''' Same check as duplication_orign_other, including the client-side comparison of the sid text.
    ''' </summary>
    Public Function duplication_dup_in_otherexp_sales(ByVal sid As String) As String
        Dim cmd As New SqlCommand("Select sid from other_expenses where sid=@sid and status=0", con.dupcon)
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 200).Value = sid
        Dim str As String = ""
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If sid = dr(0) Then
                str = "exist"
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return str
    End Function
    ''' <summary>
    ''' sqlcon form of duplication_dup_in_otherexp_sales, with the same client-side comparison of
    ''' sid.
    ''' </summary>
    Public Function duplication_orign_in_otherexp_sales(ByVal sid As String) As String
        Dim cmd As New SqlCommand("Select sid from other_expenses where sid=@sid and status=0", con.sqlcon)
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 200).Value = sid
        Dim str As String = ""
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If sid = dr(0) Then
                str = "exist"
            End If
        End While
        dr.Close()
        con.sqlcon.Close()
        Return str
    End Function

End Class
