' Manages the company record in companymaster, plus a presence check on terms_and_conditions, all
' through the connection object's dupcon. Each method opens dupcon only when it is closed, runs
' one query and closes it again, so the methods can be called in any order. The methods that read
' single values keep the value from the last row read, so with several matching rows the last one
' wins; the insert and update report affected row counts, and the loads return filled DataTables.
Imports System.Data.SqlClient
Public Class companyregisteration
    Dim con As New connection
    Dim qry As String
    Dim i As Integer
    Dim dr As SqlDataReader

    ''' <summary>
    ''' Gives 1 when the last row read has a non-null first column and 0 when it is null. With no
    ''' rows it gives 0.
    ''' </summary>
    Public Function checknulldbcompany() As Integer
        qry = "select * from companymaster"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader
        i = 0
        While (dr.Read())
            If dr(0) Is DBNull.Value Then
                i = 0
            Else
                i = 1
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Works like checknulldbcompany for terms_and_conditions: the function's own variable starts
    ''' at 0 on each call, so no rows gives 0, and each row read overwrites it with 1 or 0 from its
    ''' first column.
    ''' </summary>
    Public Function checknulldbterms() As Integer
        qry = "select * from terms_and_conditions"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader
        While (dr.Read())
            If dr(0) Is DBNull.Value Then
                checknulldbterms = 0
            Else
                checknulldbterms = 1
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return checknulldbterms
    End Function
    ''' <summary>
    ''' No return type is given, so the affected count comes back as Object; i is reset first so a
    ''' failed insert cannot return a count left from an earlier call.
    ''' </summary>
    Public Function insertcompanyregisteration(ByVal company As String, ByVal address As String, ByVal phone As String, ByVal mobile As String, ByVal email As String, ByVal tin As String, ByVal cst As String)
        i = 0
        Try
            qry = "insert into companymaster(company,address,phone,mobile,email,tin,cst)values(@company,@address,@phone,@mobile,@email,@tin,@cst)"
            Dim cmd As New SqlCommand(qry, con.dupcon)
            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
            cmd.Parameters.Add("@address", SqlDbType.VarChar, 500).Value = address
            cmd.Parameters.Add("@phone", SqlDbType.VarChar, 500).Value = phone
            cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 500).Value = mobile
            cmd.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = email
            cmd.Parameters.Add("@tin", SqlDbType.VarChar, 500).Value = tin
            cmd.Parameters.Add("@cst", SqlDbType.VarChar, 500).Value = cst
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            i = cmd.ExecuteNonQuery
            con.dupcon.Close()
        Catch ex As SqlException
            ' Closes dupcon on failure too, so the next call finds it closed and reopens it.
            con.dupcon.Close()
        End Try
        ' This runs after a caught SqlException too, returning 0 in that case.
        Return i
    End Function
    ''' <summary>
    ''' Sets these values on every row whose status is 0 and returns the number of rows changed, as
    ''' Object since no return type is given; the parameters are bound by name, so the order they
    ''' are added in does not matter.
    ''' </summary>
    Public Function updatecompanyregisteration(ByVal company As String, ByVal address As String, ByVal phone As String, ByVal mobile As String, ByVal email As String, ByVal tin As String, ByVal cst As String)
        qry = "update companymaster set  company=@company,address=@address,phone=@phone,mobile=@mobile,email=@email,tin=@tin,cst=@cst where status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@address", SqlDbType.VarChar, 500).Value = address
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@phone", SqlDbType.VarChar, 500).Value = phone
        cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 500).Value = mobile
        cmd.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = email
        cmd.Parameters.Add("@tin", SqlDbType.VarChar, 500).Value = tin
        cmd.Parameters.Add("@cst", SqlDbType.VarChar, 500).Value = cst
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    Public Function fetchcompanydetails() As DataTable
        Dim dt As New DataTable
        qry = "select company,address,phone,mobile,email,cst,tin,caption,gsd_no,state,state_code,gsd_no from companymaster where status=0"
        Dim da As New SqlDataAdapter(qry, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        ' dupcon is already open here, so Fill leaves it open and the Close below is what releases
        ' it.
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Returns each distinct company name, including a null one if present, and warns only when the
    ''' first row's name is null.
    ''' </summary>
    Public Function loadcombo() As DataTable
        Dim dt As New DataTable
        Try
            qry = "select distinct(company) from companymaster"
            Dim da As New SqlDataAdapter(qry, con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            da.Fill(dt)
            ' With no rows, Rows(0) throws IndexOutOfRangeException, which this inner Catch
            ' swallows, so an empty table gives no message and the connection is still closed
            ' below.
            Try
                If dt.Rows(0)(0) Is DBNull.Value Then
                    MsgBox("Company not entered", MsgBoxStyle.Information, "No entry")
                End If
            Catch ex As IndexOutOfRangeException

            End Try

            con.dupcon.Close()
        Catch ex As NullReferenceException
        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Returns the company of the last status-0 row read, or an empty string when there is none.
    ''' </summary>
    Public Function fetch_company() As String
        Dim cmd As New SqlCommand("select company from companymaster where status=0", con.dupcon)
        Dim company As String = ""
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While (dr.Read())
            company = dr(0)
        End While
        dr.Close()
        con.dupcon.Close()
        Return company
    End Function
    ''' <summary>
    ''' Returns the phone for the named status-0 company; with several matches the last row read
    ''' wins, and with none the result is an empty string.
    ''' </summary>
    Public Function fetch_phone(ByVal company As String) As String
        Dim cmd As New SqlCommand("select phone from companymaster where status=0 and company=@company ", con.dupcon)
        ' Size 500 here, the same as when saving, so the whole name is compared.
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        Dim phone As String = ""
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While (dr.Read())
            phone = dr(0)
        End While
        dr.Close()
        con.dupcon.Close()
        Return phone
    End Function
    ''' <summary>
    ''' Reads databasename rather than company, although the local variable is named company; the
    ''' result is an empty string when no status-0 row exists.
    ''' </summary>
    Public Function fetch_dbname() As String
        Dim cmd As New SqlCommand("select databasename from companymaster where status=0", con.dupcon)
        Dim company As String = ""
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While (dr.Read())
            company = dr(0)
        End While
        dr.Close()
        con.dupcon.Close()
        Return company
    End Function
    ''' <summary>
    ''' Same pattern as fetch_company, for the address column.
    ''' </summary>
    Public Function fetch_address() As String
        Dim cmd As New SqlCommand("select address from companymaster where status=0", con.dupcon)
        Dim address As String = ""
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While (dr.Read())
            address = dr(0)
        End While
        dr.Close()
        con.dupcon.Close()
        Return address
    End Function
End Class
