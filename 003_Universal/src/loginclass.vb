Imports System.Data.SqlClient
Imports Universal.connection
''' <summary>
''' Parameterized SQL for staff credentials, logins, sundry and company lookups. Each method opens
''' its connection only when closed and closes it before returning. dupcon serves staff_userdetails,
''' login inserts and one sundry check; sqlcon serves login updates, roles, company and the other
''' sundry check.
''' </summary>
Public Class loginclass
    ''' <summary>
    ''' One connection holder per instance. Its two connections are reused across calls, which is
    ''' why every method tests State before opening.
    ''' </summary>
    Dim con As New connection
    Dim qry As String
    ''' <summary>
    ''' Shared result slot, overwritten by whichever method ran last; callers should use return
    ''' values, not this field.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Inserts one staff credential row and returns the affected-row count, 1 for a normal insert.
    ''' Parameters are added in a different order from the SQL, which works because SqlClient binds
    ''' them by name.
    ''' </summary>
    Public Function insertuserdetails(ByVal staff As String, ByVal username As String, ByVal password As String) As Integer
        qry = "insert into staff_userdetails(staff,username,password)values(@staff,@username,@password)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@username", SqlDbType.VarChar, 100).Value = username
        cmd.Parameters.Add("@password", SqlDbType.VarChar, 100).Value = password
        cmd.Parameters.Add("@staff", SqlDbType.VarChar, 100).Value = staff
        ' A connection already open is reused rather than reopened. It is closed right after
        ' executing either way.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same pattern for the login table, but username here allows 300 characters against 100 in the
    ''' staff inserts.
    ''' </summary>
    Public Function insertlogin(ByVal username As String, ByVal password As String, ByVal role As String) As Integer
        qry = "insert into login(username,password,role)values(@username,@password,@role)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@username", SqlDbType.VarChar, 300).Value = username
        cmd.Parameters.Add("@password", SqlDbType.VarChar, 100).Value = password
        cmd.Parameters.Add("@role", SqlDbType.VarChar, 100).Value = role
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Returns the staff value for an active (status=0) username, or "" when nothing matches. If
    ''' several rows match, each read overwrites s, so the last row wins.
    ''' </summary>
    Public Function fetchstaffbyusername(ByVal username As String) As String
        Dim s As String = ""
        qry = "select staff from staff_userdetails where status=0 and username=@username"
        ' This read goes through sqlcon, while staff_userdetails writes in this class go through
        ' dupcon.
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@username", SqlDbType.VarChar, 100).Value = username
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim R As SqlDataReader
        R = cmd.ExecuteReader
        Do While R.Read
            s = R(0)
        Loop
        R.Close()
        con.sqlcon.Close()
        Return s
    End Function
    ''' <summary>
    ''' Changes credentials only on active rows for that staff value. Returns the rows changed, 0
    ''' when no active row matches.
    ''' </summary>
    Public Function updatelogin(ByVal staff As String, ByVal username As String, ByVal password As String) As Integer
        qry = "update staff_userdetails set username=@username,password=@password where staff=@staff and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@username", SqlDbType.VarChar, 300).Value = username
        cmd.Parameters.Add("@password", SqlDbType.VarChar, 100).Value = password
        cmd.Parameters.Add("@staff", SqlDbType.VarChar, 100).Value = staff
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Every login row sharing this role and company gets the same username and password. The
    ''' return is how many rows that was.
    ''' </summary>
    Public Function updatelogin1(ByVal username As String, ByVal password As String, ByVal role As String, ByVal company As String) As Integer
        qry = "update login set username=@username,password=@password where role=@role and company=@company"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@username", SqlDbType.VarChar, 100).Value = username
        cmd.Parameters.Add("@password", SqlDbType.VarChar, 100).Value = password
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@role", SqlDbType.VarChar, 100).Value = role
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Yields 1 if any active sundry_details row of this type exists, else 0. Only HasRows is
    ''' tested; the name and bal columns are never read.
    ''' </summary>
    Public Function selectsundrydetails(ByVal type As String) As Integer
        Dim status As Integer = 0
        qry = "select name,bal from sundry_details where status=0 and type=@type"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim R As SqlDataReader
        R = cmd.ExecuteReader
        If R.HasRows Then
            status = 1
        Else
            status = 0
        End If
        R.Close()
        con.sqlcon.Close()
        Return status
    End Function
    ''' <summary>
    ''' Same existence test, run on dupcon. The two methods answer for whichever database each
    ''' connection reaches.
    ''' </summary>
    Public Function selectsundrydetailsduplicate(ByVal type As String) As Integer
        Dim status As Integer = 0
        qry = "select name,bal from sundry_details where status=0 and type=@type"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim R As SqlDataReader
        R = cmd.ExecuteReader
        If R.HasRows Then
            status = 1
        Else
            status = 0
        End If
        R.Close()
        con.dupcon.Close()
        Return status
    End Function
    ''' <summary>
    ''' Returns 1 when the first companymaster row has a non-null company and 0 when it is null.
    ''' Only row 0 is inspected.
    ''' </summary>
    Public Function selectcompany() As Integer
        Try
            Dim dt As New DataTable
            qry = "select company,address from companymaster"
            Dim sda As New SqlDataAdapter(qry, con.sqlcon)
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            sda.Fill(dt)
            ' With an empty table, Rows(0) throws IndexOutOfRangeException, which the handler
            ' below catches.
            If dt.Rows(0)(0) Is DBNull.Value Then
                i = 0
            Else
                i = 1
            End If
            con.sqlcon.Close()
            Return i
        Catch ex As IndexOutOfRangeException
            i = 0
            con.sqlcon.Close()
        End Try
    End Function
    ''' <summary>
    ''' Distinct roles for one company, in reader order, stored as Objects. No match gives an empty
    ''' list, never Nothing.
    ''' </summary>
    Public Function fetchroles(ByVal company As String) As ArrayList
        qry = "select distinct(role) from login where company=@company"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        Dim AL As New ArrayList
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim R As SqlDataReader
        R = cmd.ExecuteReader
        Do While R.Read
            AL.Add(R(0))
        Loop
        R.Close()
        con.sqlcon.Close()
        Return AL
    End Function
    ''' <summary>
    ''' Every active staff row, with staff, username and password columns, read from dupcon into a
    ''' new DataTable.
    ''' </summary>
    Public Function loaddgv() As DataTable
        Dim dt As New DataTable
        qry = "select staff,username,password from staff_userdetails where status=0"
        Dim sda As New SqlDataAdapter(qry, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        sda.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' 1 if an active row exists for this staff value, else 0, using the same HasRows test as the
    ''' sundry checks.
    ''' </summary>
    Public Function Checkstaff(ByVal staff As String) As Integer
        qry = "select * from staff_userdetails where status=0 and staff=@staff"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@staff", SqlDbType.VarChar, 100).Value = staff
        Dim status As Integer
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim R As SqlDataReader
        R = cmd.ExecuteReader
        If R.HasRows Then
            status = 1
        Else
            status = 0
        End If
        R.Close()
        con.dupcon.Close()
        Return status
    End Function
End Class
