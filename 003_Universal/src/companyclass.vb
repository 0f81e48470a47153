' Inserts one companymaster row from seven text values through the connection object's sqlcon and
' reports how many rows the insert affected.
Imports System.Data.SqlClient
Public Class companyclass
    Dim con As New connection
    Dim qry As String
    Dim i As Integer
    Public Function insertcompanyregisteration(ByVal company As String, ByVal address As String, ByVal phone As String, ByVal mobile As String, ByVal email As String, ByVal tin As String, ByVal cst As String) As Integer
        Try
            qry = "insert into companymaster(company,address,phone,mobile,email,tin,cst)values(@company,@address,@phone,@mobile,@email,@tin,@cst)"

            Dim cmd As New SqlCommand(qry, con.sqlcon)
            ' Each value is sent as VarChar with size 500, so longer text is cut to 500 characters
            ' before it reaches the server.
            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
            cmd.Parameters.Add("@address", SqlDbType.VarChar, 500).Value = address
            cmd.Parameters.Add("@phone", SqlDbType.VarChar, 500).Value = phone
            cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 500).Value = mobile
            cmd.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = email
            cmd.Parameters.Add("@tin", SqlDbType.VarChar, 500).Value = tin
            cmd.Parameters.Add("@cst", SqlDbType.VarChar, 500).Value = cst
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            ' ExecuteNonQuery gives 1 for a single inserted row; if a SqlException is raised, the
            ' empty Catch falls through and the function returns its Integer default of 0.
            i = cmd.ExecuteNonQuery
            con.sqlcon.Close()
            Return i

        Catch ex As SqlException

        End Try
    End Function
End Class
