' Keeps the same company and terms operations as the dupcon-based class but runs them on the
' connection object's sqlcon, with parameters sized at 100 instead of 500. The check methods scan
' every row and let the last row decide between 1 and 0; the insert, update and detail load each
' open sqlcon only if it is closed and close it when done.
Imports System.Data.SqlClient
Public Class companyregisterationclass
    Dim con As New connection
    Dim qry As String
    Dim i As Integer
    Dim dr As SqlDataReader

    ''' <summary>
    ''' Returns 1 if the last companymaster row has a non-null first column, and 0 if it is null or
    ''' the table is empty, since i is reset before reading.
    ''' </summary>
    Public Function checknulldbcompany() As Integer
        qry = "select * from companymaster"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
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
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same scan over terms_and_conditions; the function's own variable starts at 0 on each call,
    ''' so an empty table yields 0.
    ''' </summary>
    Public Function checknulldbterms() As Integer
        qry = "select * from terms_and_conditions"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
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
        con.sqlcon.Close()
        Return checknulldbterms
    End Function
    ''' <summary>
    ''' Opens sqlcon before building the command; the Finally block closes it whether the insert
    ''' succeeds, returns or raises a SqlException, and in that last case the function returns 0.
    ''' </summary>
    Public Function insertcompanyregisteration(ByVal company As String, ByVal address As String, ByVal phone As String, ByVal mobile As String, ByVal email As String, ByVal tin As String, ByVal cst As String) As Integer
        Try
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            qry = "insert into companymaster(company,address,phone,mobile,email,tin,cst)values(@company,@address,@phone,@mobile,@email,@tin,@cst)"
            Dim cmd As New SqlCommand(qry, con.sqlcon)
            ' Values longer than 100 characters are cut to 100 by the parameter size, unlike the
            ' 500 used in the dupcon class.
            cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
            cmd.Parameters.Add("@address", SqlDbType.VarChar, 100).Value = address
            cmd.Parameters.Add("@phone", SqlDbType.VarChar, 100).Value = phone
            cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = mobile
            cmd.Parameters.Add("@email", SqlDbType.VarChar, 100).Value = email
            cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = tin
            cmd.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = cst
            ' The connection is closed in Finally once the insert has run or failed.
            Dim i As Integer = cmd.ExecuteNonQuery
            Return i
        Catch ex As SqlException

        Finally
            con.sqlcon.Close()
        End Try
    End Function
    ''' <summary>
    ''' There is no WHERE clause, so every companymaster row gets these values. The count returns as
    ''' Object and the connection is closed after the update.
    ''' </summary>
    Public Function updatecompanyregisteration(ByVal company As String, ByVal address As String, ByVal phone As String, ByVal mobile As String, ByVal email As String, ByVal tin As String, ByVal cst As String)
        qry = "update companymaster set  company=@company,address=@address,phone=@phone,mobile=@mobile,email=@email,tin=@tin,cst=@cst"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@address", SqlDbType.VarChar, 100).Value = address
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@phone", SqlDbType.VarChar, 100).Value = phone
        cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = mobile
        cmd.Parameters.Add("@email", SqlDbType.VarChar, 100).Value = email
        cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = tin
        cmd.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = cst
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        ' i holds the changed-row count, so with three companymaster rows it is 3.
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Returns the status-0 company rows with nineteen columns, more than the dupcon version,
    ''' including Turnover, billing_mode, printingoption, no_of_copies and fina_year.
    ''' </summary>
    Public Function fetchcompanydetails() As DataTable
        Dim dt As New DataTable
        qry = "select company,address,phone,mobile,email,cst,tin,caption,gsd_no,Turnover,addPrefix_In_print,state,state_code,billing_mode,cpmpo_type,printingoption,adv_print,no_of_copies,fina_year from companymaster where status=0"
        Dim da As New SqlDataAdapter(qry, con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
End Class
