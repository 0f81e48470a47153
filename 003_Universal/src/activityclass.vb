' Writes rows to the activity_details table and reads them back, either all rows in a date range
' or one user's rows, plus the list of distinct users. Standalone inserts use the connection
' object's dupcon, while all reads use its sqlcon. Each of these methods opens its connection only
' if it is closed and closes it afterwards, so the calls need no set order. The SQL text lives in
' the shared qry field, which every method overwrites before building its command.
Imports System.Data.SqlClient

Public Class activityclass
    Dim con As New connection
    Dim trans As SqlTransaction
    Dim con1 As New SqlClient.SqlConnection(con.dupconstr)
    Dim qry As String
    Dim i As Integer

    ''' <summary>
    ''' Returns the affected-row count from ExecuteNonQuery, which is 1 after a successful insert.
    ''' The connection is closed at the end even if it was already open when the method started.
    ''' </summary>
    Function insertactivitydetails(ByVal adate As Date, ByVal atime As String, ByVal who As String, ByVal purpose As String, ByVal activity As String, ByVal code As String, ByVal amount As Double, ByVal company As String) As Integer
        Dim cmd As SqlCommand
        Dim a As Integer = 0
        qry = "INSERT INTO activity_details(adate,atime, who, purpose,activity,code,amount,company)VALUES(@adate,@atime, @who, @purpose, @activity,@code,@amount,@company)"
        cmd = New SqlCommand(qry, con.dupcon)

        cmd.Parameters.Add("@adate", SqlDbType.DateTime, 100).Value = adate
        cmd.Parameters.Add("@atime", SqlDbType.VarChar, 200).Value = Date.Now
        cmd.Parameters.Add("@who", SqlDbType.VarChar, 1200).Value = who
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 1300).Value = purpose
        cmd.Parameters.Add("@activity", SqlDbType.VarChar, 1400).Value = activity
        cmd.Parameters.Add("@code", SqlDbType.VarChar, 500).Value = code
        ' The amount is sent as SQL money, a fixed-point type with four decimal places.
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 1500).Value = company
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        a = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    Function fetchactivity(ByVal fromdate As Date, ByVal todate As Date) As DataTable
        Dim dt As New DataTable
        Dim da As SqlDataAdapter
        Try
            ' BETWEEN is inclusive at both ends and compares full DateTime values, so a todate at
            ' midnight leaves out rows dated later that same day. Rows come back ordered by
            ' descending slno.
            qry = "select adate,atime,who,purpose,activity,code,company,amount from activity_details where (adate between @fromdate and @todate) order by slno desc"
            da = New SqlDataAdapter(qry, con.sqlcon)
            da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
            da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            da.Fill(dt)
            ' When no row matches, Rows(0) throws IndexOutOfRangeException; the catch closes the
            ' connection and the empty DataTable is returned. Other exceptions are not caught
            ' here.
            If dt.Rows(0)(0) Is DBNull.Value Then
            End If
            con.sqlcon.Close()
        Catch ex As IndexOutOfRangeException
            con.sqlcon.Close()
        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Runs the same query and uses the same empty-result handling as fetchactivity, but also
    ''' requires an exact match on who.
    ''' </summary>
    Function fetchactivitybyuser(ByVal who As String, ByVal fromdate As Date, ByVal todate As Date) As DataTable
        Dim dt As New DataTable
        Dim da As SqlDataAdapter
        Try
            ' The @who parameter is declared as VarChar(100), so values longer than 100 characters
            ' are cut to that length before the comparison.
            qry = "select adate,atime,who,purpose,activity,code,company,amount from activity_details where who=@who and (adate between @fromdate and @todate)order by slno desc"
            da = New SqlDataAdapter(qry, con.sqlcon)
            da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
            da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
            da.SelectCommand.Parameters.Add("@who", SqlDbType.VarChar, 100).Value = who
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            da.Fill(dt)
            If dt.Rows(0)(0) Is DBNull.Value Then
            End If
            con.sqlcon.Close()
        Catch ex As IndexOutOfRangeException
            con.sqlcon.Close()
        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Returns each distinct non-null who value once, skipping the NULL row that DISTINCT can
    ''' produce. The order is not defined because the query has no ORDER BY.
    ''' </summary>
    Function loadusers() As ArrayList
        Dim smk As New ArrayList
        qry = "select distinct(who) from activity_details"
        Dim Mcom As New SqlCommand(qry, con.sqlcon)
        Dim reader As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        reader = Mcom.ExecuteReader()
        While reader.Read()
            If reader(0) Is DBNull.Value Then
            Else
                smk.Add(reader(0))
            End If
        End While
        reader.Close()
        con.sqlcon.Close()
        Return smk
    End Function

    ''' <summary>
    ''' Performs the same insert as insertactivitydetails, but lets the row commit or roll back
    ''' together with the caller's other work in trans, and returns the same affected-row count.
    ''' </summary>
    Public Function insertactivitydetailsWithTrans(ByVal adate As Date, ByVal atime As String, ByVal who As String, ByVal purpose As String, ByVal activity As String, ByVal code As String, ByVal amount As Double, ByVal company As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As SqlCommand
        Dim a As Integer = 0
        qry = "INSERT INTO activity_details(adate,atime, who, purpose,activity,code,amount,company)VALUES(@adate,@atime, @who, @purpose, @activity,@code,@amount,@company)"
        ' This command runs on the caller's con1 inside its trans and never opens or closes the
        ' connection, so the caller must have con1 open and the transaction begun.
        cmd = New SqlCommand(qry, con1, trans)

        cmd.Parameters.Add("@adate", SqlDbType.DateTime, 100).Value = adate
        cmd.Parameters.Add("@atime", SqlDbType.VarChar, 200).Value = Date.Now
        cmd.Parameters.Add("@who", SqlDbType.VarChar, 1200).Value = who
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 1300).Value = purpose
        cmd.Parameters.Add("@activity", SqlDbType.VarChar, 1400).Value = activity
        cmd.Parameters.Add("@code", SqlDbType.VarChar, 500).Value = code
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 1500).Value = company
        a = cmd.ExecuteNonQuery()
        Return a
    End Function
End Class
