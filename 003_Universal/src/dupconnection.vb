' Builds a new SqlConnection from the text of connectionduplicate.txt in the application's startup
' folder, opens it and returns it, or returns Nothing if opening raises a SqlException.
Imports System.Data.SqlClient
Imports System.IO
Public Class dupconnection
    Public Function sqlcon() As SqlConnection
        Try
            Dim con As SqlConnection
            Dim c As String
            Dim filepath As New StreamReader(Application.StartupPath & "\\connectionduplicate.txt")
            c = filepath.ReadToEnd()
            filepath.Close()
            con = New SqlConnection(c)
            con.Open()
            Return con
        Catch ex As SqlException

        End Try
    End Function

End Class
