Imports System.Data.SqlClient
Imports System.IO

Public Class Connectionclass
    ''' <summary>
    ''' Each call reads Connection.txt and returns a new, already open connection. The first call
    ''' makes SolneRel's tables where the database lacks them.
    ''' </summary>
    Public Function SQLCON() As SqlConnection
        Dim reader As StreamReader = New StreamReader("Connection.txt")
        Dim s As String = reader.ReadToEnd
        reader.Close()
        SchemaClass.Create(s)
        Dim Sqlcon1 As New SqlConnection(s)
        Sqlcon1.Open()
        Return Sqlcon1
    End Function
End Class
