' Fetches the issue rate and the return rate from tin_master for the mango sales form. Each
' function opens the shared connection if it is closed and runs its query. The reader and the
' connection are always closed afterwards, whatever state the connection was in before.
Imports System.Data.SqlClient
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Imports OnBarcode.Barcode.WinForms


Partial Public Class Form8SalesEntryMango
    Inherits System.Windows.Forms.Form

    Function fetchissuerate() As Double
        Dim flrte As Double
        Dim cmd As New SqlCommand("select issuerate from tin_master", con.sqlcon)
        Dim dr As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        dr = cmd.ExecuteReader
        Try
            ' Every row is read, and each one overwrites flrte, so the last row's issuerate is
            ' returned; with no rows the function returns 0.
            While dr.Read
                flrte = dr(0)
            End While
        Finally
            dr.Close()
            con.sqlcon.Close()
        End Try
        Return flrte
    End Function

    Function fetchreturnrate() As Double
        Dim flrte As Double
        Dim cmd As New SqlCommand("select returnrate from tin_master", con.sqlcon)
        Dim dr As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        dr = cmd.ExecuteReader
        Try
            ' This uses the same last-row-wins loop as fetchissuerate, here over returnrate.
            While dr.Read
                flrte = dr(0)
            End While
        Finally
            dr.Close()
            con.sqlcon.Close()
        End Try
        Return flrte
    End Function

End Class
