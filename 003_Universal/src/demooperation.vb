' Reads and writes service engineer records in SERVICE_ENGINEER_DETAILS over the single connection
' held in con. Each method opens that connection if it is closed, runs one parameterised command,
' then closes it, so calls may come in any order but must not overlap. Rows are never removed:
' sqldelete sets status to 1, and the lookups in sqlselect, loadcombo and autocomplete read only
' rows with status 0. getcode proposes the next serial number from the highest SLNO.
Imports System.Data
Imports System.Data.SqlClient

Public Class demooperation
    Dim con As New connection
    ''' <summary>
    ''' Returns the number of rows inserted, normally 1. On any exception the Catch closes the
    ''' connection and the function ends without a Return, so VB yields the Integer default 0.
    ''' </summary>
    Public Function sqlinsert(ByVal empcode As String, ByVal doj As Date, ByVal name As String, ByVal address As String, ByVal phone As String, ByVal mobile As String, ByVal desig As String, ByVal salary As Double) As Integer
        Try
            Dim cmd As New SqlCommand("insert into SERVICE_ENGINEER_DETAILS(EmpCode,Dateofjoining,EmpName,Address,Phone,Mob,Designation,salary) values(@empcode,@doj,@name,@address,@phone,@mobile,@desig,@salary)", con.sqlcon)

            Dim his1 As SqlParameter = cmd.Parameters.Add("@empcode", SqlDbType.Char, 100)
            his1.Value = empcode
            Dim his2 As SqlParameter = cmd.Parameters.Add("@doj", SqlDbType.DateTime, 100)
            his2.Value = doj
            Dim his3 As SqlParameter = cmd.Parameters.Add("@name", SqlDbType.Char, 400)
            his3.Value = name
            Dim his7 As SqlParameter = cmd.Parameters.Add("@address", SqlDbType.Char, 400)
            his7.Value = address
            Dim his4 As SqlParameter = cmd.Parameters.Add("@phone", SqlDbType.Char, 400)
            his4.Value = phone
            Dim his8 As SqlParameter = cmd.Parameters.Add("@mobile", SqlDbType.Char, 150)
            his8.Value = mobile
            Dim his9 As SqlParameter = cmd.Parameters.Add("@desig", SqlDbType.Char, 200)
            his9.Value = desig
            ' The Double salary is sent as a Money parameter and converted to the column's
            ' currency type.
            cmd.Parameters.Add("@salary", SqlDbType.Money, 100).Value = salary


            Dim rowaffected As Integer
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            rowaffected = cmd.ExecuteNonQuery()
            con.sqlcon.Close()
            Return rowaffected
        Catch ex As Exception
            ' Closing here as well keeps the shared connection from staying open after a failed
            ' insert.
            con.sqlcon.Close()

        End Try

    End Function
    ''' <summary>
    ''' Marks the engineer inactive instead of removing the row, and returns how many rows matched
    ''' the code, 0 when none did.
    ''' </summary>
    Public Function sqldelete(ByVal code As String) As Integer
        Dim cmd As New SqlCommand("update SERVICE_ENGINEER_DETAILS set status=1 where EmpCode=@code", con.sqlcon)
        Dim his1 As SqlParameter = cmd.Parameters.Add("@code", SqlDbType.Char, 300)
        his1.Value = code

        Dim rowaffected As Integer = 0
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        rowaffected = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return rowaffected
    End Function
    Public Function sqlmodify(ByVal empcode As String, ByVal doj As Date, ByVal name As String, ByVal address As String, ByVal phone As String, ByVal mobile As String, ByVal desig As String, ByVal salary As Double) As Integer
        Dim cmd As New SqlCommand("update SERVICE_ENGINEER_DETAILS set EmpCode=@code,EmpName=@name,Dateofjoining=@doj,Address=@address,Phone=@phone,Mob=@mobile,Designation=@desig,salary=@salary where EmpCode=@code", con.sqlcon)
        Dim his1 As SqlParameter = cmd.Parameters.Add("@code", SqlDbType.Char, 300)
        his1.Value = empcode
        Dim his2 As SqlParameter = cmd.Parameters.Add("@doj", SqlDbType.DateTime, 200)
        his2.Value = doj
        Dim his3 As SqlParameter = cmd.Parameters.Add("@name", SqlDbType.Char, 200)
        his3.Value = name
        Dim his7 As SqlParameter = cmd.Parameters.Add("@address", SqlDbType.Char, 400)
        his7.Value = address
        Dim his4 As SqlParameter = cmd.Parameters.Add("@phone", SqlDbType.Char, 300)
        his4.Value = phone
        Dim his8 As SqlParameter = cmd.Parameters.Add("@mobile", SqlDbType.Char, 300)
        his8.Value = mobile
        Dim his9 As SqlParameter = cmd.Parameters.Add("@desig", SqlDbType.Char, 300)
        his9.Value = desig
        cmd.Parameters.Add("@salary", SqlDbType.Money, 100).Value = salary

        Dim rowaffected As Integer = 0

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        rowaffected = cmd.ExecuteNonQuery()

        con.sqlcon.Close()
        Return rowaffected
    End Function
    ''' <summary>
    ''' Returns the eight selected columns as one flat list: code, joining date, name, address,
    ''' phone, mobile, designation and salary at indexes 0 to 7. A second matching row would add
    ''' indexes 8 to 15.
    ''' </summary>
    Public Function sqlselect(ByVal empcode As String) As ArrayList
        Dim arr As New ArrayList
        arr.Clear()
        Dim cmd As New SqlCommand("SELECT EmpCode, Dateofjoining, EmpName, Address, Phone, Mob, Designation,salary FROm SERVICE_ENGINEER_DETAILS where EmpCode=@code and status=0", con.sqlcon)
        Dim his1 As SqlParameter = cmd.Parameters.Add("@code", SqlDbType.Char, 300)
        his1.Value = empcode
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader()
        If dr.HasRows Then
            While dr.Read()
                arr.Add(dr(0))
                arr.Add(dr(1))
                arr.Add(dr(2))
                arr.Add(dr(3))
                arr.Add(dr(4))
                arr.Add(dr(5))
                arr.Add(dr(6))
                arr.Add(dr(7))
            End While
        Else
            ' With no active match, the user sees this message and the caller gets an empty list.
            MsgBox("Please Enter a Valid Code")
        End If
        dr.Close()
        con.sqlcon.Close()
        Return arr
    End Function
    ''' <summary>
    ''' Lists the codes of active engineers for a combo box; the list is empty when there are none.
    ''' </summary>
    Public Function loadcombo() As ArrayList
        Dim arr As New ArrayList
        arr.Clear()
        Dim cmd As New SqlCommand("select EmpCode from SERVICE_ENGINEER_DETAILS  where status=0", con.sqlcon)
        Dim dr As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        dr = cmd.ExecuteReader
        If dr.HasRows Then
            While dr.Read
                arr.Add(dr(0))
            End While

        End If
        dr.Close()
        con.sqlcon.Close()
        Return arr
    End Function
    ''' <summary>
    ''' Returns the next serial number as text. With a highest SLNO of 41 it returns "42". On an
    ''' empty table MAX yields DBNull, so it returns "1". Deleted rows count too, since the query
    ''' ignores status.
    ''' </summary>
    Public Function getcode() As String
        Dim cmd As New SqlCommand("select max(SLNO) from SERVICE_ENGINEER_DETAILS", con.sqlcon)
        Dim id As Integer
        Dim str As Object
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        str = cmd.ExecuteScalar
        If str Is DBNull.Value Then
            id = 1
        Else
            id = str + 1
        End If
        con.sqlcon.Close()
        ' The Integer id is converted to String on return.
        Return id
    End Function
    ''' <summary>
    ''' Collects distinct designations of active engineers as suggestions for an autocomplete text
    ''' box.
    ''' </summary>
    Public Function autocomplete() As AutoCompleteStringCollection
        Dim auto As New AutoCompleteStringCollection
        auto.Clear()
        Dim cmd As New SqlCommand("select distinct(Designation) from SERVICE_ENGINEER_DETAILS where status=0", con.sqlcon)
        Dim dr As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        dr = cmd.ExecuteReader
        While dr.Read
            auto.Add(dr(0))
        End While
        dr.Close()
        con.sqlcon.Close()
        Return auto
    End Function
End Class
