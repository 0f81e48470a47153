' Reads the issue rate and the return rate from tin_master, each function running its own query on
' the shared connection and leaving that connection closed afterwards.
Imports System.Data.SqlClient
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form
    Function fetchissuerate() As Double
        Dim rt As Double
        Dim fetch As New SqlCommand("select issuerate from tin_master", con.sqlcon)
        Dim reader As SqlDataReader = Nothing
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Try
            reader = fetch.ExecuteReader
            ' Each row overwrites rt, so the last row read wins; with no rows the function returns
            ' 0.
            While (reader.Read())
                rt = reader.Item(0)

            End While
        Finally
            If reader IsNot Nothing Then reader.Close()
            ' Runs even if the query throws, so the connection ends closed whether or not it was
            ' open on entry.
            con.sqlcon.Close()
        End Try
        Return rt

    End Function
    Function fetchreturnrate() As Double
        Dim rt As Double
        Dim fetch As New SqlCommand("select returnrate from tin_master", con.sqlcon)
        Dim reader As SqlDataReader = Nothing
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Try
            reader = fetch.ExecuteReader
            ' Same rule as fetchissuerate: last row wins, 0 when empty.
            While (reader.Read())
                rt = reader.Item(0)

            End While
        Finally
            If reader IsNot Nothing Then reader.Close()
            con.sqlcon.Close()
        End Try
        Return rt

    End Function
End Class
