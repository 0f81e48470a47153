' Wraps parameterized SQL Server reads and writes against shop rent, shop details, staff
' attendance, service engineer, settings and payment tables behind plain function calls. Every
' method builds its statement in the shared qry field, runs it on the one connection held in con,
' opening it only when it is closed and closing it afterwards, so calls must not overlap on the
' same instance. Lookups return ArrayLists, DataTables, an autocomplete collection or scalars,
' while updates return the affected row count. Rows with status 0 count as current, and the cancel
' methods hide rows by setting status to 1 instead of deleting them.
Imports System.Data.SqlClient
Public Class shoprentclass
    ''' <summary>
    ''' One connection wrapper per instance, opened and closed around every query below.
    ''' </summary>
    Dim con As New connection
    Dim qry As String
    ''' <summary>
    ''' Holds the affected row count from the last insert, modify or cancel call before it is
    ''' returned.
    ''' </summary>
    Dim i As Int32
    ''' <summary>
    ''' Returns the ExecuteNonQuery count, so 1 means the attendance row was stored.
    ''' </summary>
    Public Function insert(ByVal empname As String, ByVal pdate As Date) As Int32
        'Code
        qry = "insert into staff_attendance(empname,pdate)values(@empname,@pdate)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)

        cmd.Parameters.Add("@empname", SqlDbType.VarChar, 100).Value = empname
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        'End of Code
        Return i
    End Function
    ''' <summary>
    ''' Collects the first column of every status 0 engineer row in reader order, for example to
    ''' fill a combo box.
    ''' </summary>
    Public Function loadcombo() As ArrayList
        Dim item As New ArrayList
        qry = "select empname from service_engineer_details where status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            item.Add(dr(0))
        End While
        dr.Close()
        con.sqlcon.Close()
        Return item
    End Function

    ''' <summary>
    ''' Between is inclusive at both ends, so attendance on fromdate or todate is returned; the list
    ''' holds raw pdate values.
    ''' </summary>
    Public Function fetchattendancedetails(ByVal empname As String, ByVal fromdate As Date, ByVal todate As Date) As ArrayList
        Dim item As New ArrayList
        qry = "select pdate from staff_attendance where status=0 and empname=@empname and (pdate between @fromdate and @todate)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@empname", SqlDbType.VarChar, 100).Value = empname
        cmd.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
        cmd.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            item.Add(dr(0))
        End While
        dr.Close()
        con.sqlcon.Close()
        Return item
    End Function



    ''' <summary>
    ''' Changes pdate on every status 0 shop_rent row for that empname and returns how many rows
    ''' changed, 0 when none match.
    ''' </summary>
    Public Function modify(ByVal empname As String, ByVal pdate As Date) As Int32
        'Code
        qry = "update shop_rent set pdate=@pdate where empname=@empname and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@empname", SqlDbType.VarChar, 100).Value = empname
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        'End of Code
        Return i
    End Function

    ''' <summary>
    ''' Joins each current rent row to its current shop by shopid and orders the result by payment
    ''' date.
    ''' </summary>
    Public Function fetchbydate(ByVal fromdate As Date, ByVal todate As Date) As DataTable
        Dim dt As New DataTable
        qry = "select r.pdate,r.shopid,s.name,s.shop,s.place,s.rent from shop_rent r,shop_details s where  (r.pdate between @fromdate and @todate) and r.shopid=s.shopid and r.status=0 and s.status=0 order by r.pdate"
        Dim cmd As New SqlDataAdapter(qry, con.sqlcon)
        cmd.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
        cmd.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        cmd.Fill(dt)
        con.sqlcon.Close()
        ' Callers get Nothing, not an empty table, when no rows match or the first pdate is null,
        ' so they must check for Nothing before using the table.
        If dt.Rows.Count = 0 OrElse dt.Rows(0).Item(0) Is DBNull.Value Then
            Return Nothing
        Else

            Return dt
        End If
    End Function
    ''' <summary>
    ''' Unlike fetchbydate, this returns an empty table rather than Nothing when nothing matches.
    ''' </summary>
    Public Function fetchdetailsbyname(ByVal shop As String, ByVal fromdate As Date, ByVal todate As Date) As DataTable
        Dim dt As New DataTable
        qry = "select r.pdate,r.shopid,s.name,s.shop,s.place,s.rent from shop_rent r,shop_details s where  s.shop like @shop and  (r.pdate between @fromdate and @todate) and r.shopid=s.shopid and r.status=0 and s.status=0 order by r.pdate"
        Dim cmd As New SqlDataAdapter(qry, con.sqlcon)
        ' The value goes to LIKE unchanged, so a partial name only matches if the caller adds
        ' wildcards such as %.
        cmd.SelectCommand.Parameters.Add("@shop", SqlDbType.VarChar, 300).Value = shop
        cmd.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 300).Value = fromdate
        cmd.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 300).Value = todate

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        cmd.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Lists engineers with status 0 who joined on or before todate.
    ''' </summary>
    Public Function staffload(ByVal todate As Date) As DataTable
        Dim dt As New DataTable
        qry = "select empname from service_engineer_details where status=0 and dateofjoining <=@todate"
        Dim cmd As New SqlDataAdapter(qry, con.sqlcon)

        cmd.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        cmd.Fill(dt)

        con.sqlcon.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Returns 1 if any current rent row for the shop falls in the given month and year text,
    ''' otherwise 0.
    ''' </summary>
    Public Function shoprentcheck(ByVal shopid As String, ByVal year As String, ByVal month As String) As Int32
        qry = "select pdate from shop_rent where shopid=@shopid and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        Dim result As Int32 = 0
        cmd.Parameters.Add("@shopid", SqlDbType.VarChar, 100).Value = shopid
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            ' The match works on the date's text, which follows the current culture's format; for
            ' text shaped like dd-MMM-yyyy, positions 3 to 5 hold the month abbreviation and 7 to
            ' 10 the year, so month must be given in that form. Text shorter than 11 characters
            ' makes Substring throw.
            If dr(0).ToString.Substring(3, 3) = month And dr(0).ToString.Substring(7, 4) = year Then
                result = 1
            End If
        End While
        dr.Close()
        con.sqlcon.Close()
        Return result
    End Function

    ''' <summary>
    ''' Distinct shop names feed a text box autocomplete source.
    ''' </summary>
    Public Function autocompleteshop() As AutoCompleteStringCollection
        Dim item As New AutoCompleteStringCollection
        qry = "select distinct(shop) from shop_details where status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            item.Add(dr(0))
        End While
        dr.Close()
        con.sqlcon.Close()
        Return item
    End Function

    ''' <summary>
    ''' Reads the rent column of settings_details.
    ''' </summary>
    Public Function fetchrent() As Double
        qry = "select rent from settings_details"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        Dim rent As Double
        ' Each row overwrites rent, so the last row read wins; with no rows the result is 0, and a
        ' null rent cannot be assigned to the Double.
        While dr.Read
            rent = dr(0)
        End While
        dr.Close()
        con.sqlcon.Close()
        Return rent
    End Function


    ''' <summary>
    ''' Marks the rent row for that shop and date as cancelled by setting status to 1, and returns
    ''' the number of rows changed.
    ''' </summary>
    Public Function cancelrent(ByVal shopid As String, ByVal pdate As Date) As Int32
        qry = "update shop_rent set status=1 where  shopid=@shopid  and pdate=@pdate"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@shopid", SqlDbType.VarChar, 100).Value = shopid
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function


    ''' <summary>
    ''' Returns 1 when a current shop with this id exists, otherwise 0.
    ''' </summary>
    Public Function checkshopid(ByVal shopid As String) As Int32
        Dim result As Int32 = 0
        qry = "select * from shop_details where shopid=@shopid and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@shopid", SqlDbType.VarChar, 100).Value = shopid
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        ' HasRows is always true once Read succeeds, so result becomes 1 exactly when at least one
        ' row was read.
        While dr.Read
            If dr.HasRows Then
                result = 1
            Else
                result = 0
            End If
        End While
        dr.Close()
        con.sqlcon.Close()
        Return result
    End Function
    ''' <summary>
    ''' Gives the name of the current shop with this id; with several rows the last one wins.
    ''' </summary>
    Public Function fetchname(ByVal shopid As String) As String
        Try
            qry = "select name from shop_details where shopid=@shopid and status=0"
            Dim cmd As New SqlCommand(qry, con.sqlcon)
            cmd.Parameters.Add("@shopid", SqlDbType.VarChar, 100).Value = shopid
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            Dim dr As SqlDataReader
            Dim name As String
            dr = cmd.ExecuteReader
            While dr.Read
                name = dr(0)
            End While
            dr.Close()
            con.sqlcon.Close()
            ' If no row matched, name was never assigned and Nothing is returned.
            Return name
        Catch ex As IndexOutOfRangeException

        End Try

    End Function

    ''' <summary>
    ''' Same lookup as fetchname but for the shop column; an IndexOutOfRangeException is swallowed
    ''' and the function then returns Nothing.
    ''' </summary>
    Public Function fetchshopname(ByVal shopid As String) As String
        Try
            qry = "select shop from shop_details where shopid=@shopid and status=0"
            Dim cmd As New SqlCommand(qry, con.sqlcon)
            cmd.Parameters.Add("@shopid", SqlDbType.VarChar, 100).Value = shopid
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            Dim dr As SqlDataReader
            Dim name As String
            dr = cmd.ExecuteReader
            While dr.Read
                name = dr(0)
            End While
            dr.Close()
            con.sqlcon.Close()
            Return name
        Catch ex As IndexOutOfRangeException

        End Try
    End Function


    ''' <summary>
    ''' Returns the date, amount and balance of every current rent row for the shop, or Nothing when
    ''' there are none or the first date is null.
    ''' </summary>
    Public Function fetchaccountdetails(ByVal SHOPID As String) As DataTable
        Dim dt As New DataTable
        qry = "select pdate,amount,balance from SHOP_RENT  where SHOPID=@SHOPID and status=0"
        Dim cmd As New SqlDataAdapter(qry, con.sqlcon)
        cmd.SelectCommand.Parameters.Add("@SHOPID", SqlDbType.VarChar, 100).Value = SHOPID

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        cmd.Fill(dt)
        con.sqlcon.Close()
        ' An empty result gives Nothing, matching fetchbydate's convention.
        If dt.Rows.Count = 0 OrElse dt.Rows(0).Item(0) Is DBNull.Value Then
            Return Nothing
        Else
            con.sqlcon.Close()
            Return dt
        End If
    End Function

    ''' <summary>
    ''' Cancels every payment row matching shop, exact amount and date by setting status to 1, and
    ''' returns how many rows changed; a row is only hit when all three values agree.
    ''' </summary>
    Public Function cancelpayment(ByVal shopid As String, ByVal amount As Double, ByVal pdate As Date) As Int32
        qry = "update payment_accounts set status=1 where  shopid=@shopid and  amount=@amount and pdate=@pdate"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@shopid", SqlDbType.VarChar, 100).Value = shopid
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function

End Class
