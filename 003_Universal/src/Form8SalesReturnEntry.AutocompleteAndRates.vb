' Fills the item and company combo boxes of the sales-return form, and reads issue and return
' rates from tin_master over the shared SQL Server connection. A setting on the current company
' decides which list lookup feeds each box. The item list is keyed on the company box text, so
' companies should be filled first.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Partial Public Class Form8SalesReturnEntry
    Inherits System.Windows.Forms.Form

    Public Sub autocompleteitemduplicate()
        Dim mylist As New ArrayList
        mylist.Clear()
        cboitem.Items.Clear()
        Dim da As New DataTable
        da = op.selecttype(com.fetch_company)
        ' Column 19 of the first row for the current company picks the lookup; an empty result
        ' throws here.
        If da.Rows(0)(19) = "NO" Then
            mylist = op.getitemduplicateforsales(cbocompany.Text.Trim.ToUpper)
        Else
            mylist = op.getitemduplicateforsales1(cbocompany.Text.Trim.ToUpper)

        End If

        For i = 0 To mylist.Count - 1
            cboitem.Items.Add(mylist(i))
        Next
        ' With an empty list, index 0 is out of range; the swallowed exception leaves no
        ' selection.
        Try
            cboitem.SelectedIndex = 0
        Catch ex As Exception
        End Try

    End Sub
    Public Sub autocompletecompanyduplicate()
        Dim mylist As New ArrayList
        mylist.Clear()
        cbocompany.Items.Clear()
        Dim da As New DataTable
        da = op.selecttype(com.fetch_company)
        If da.Rows(0)(19) = "NO" Then
            mylist = op.getitemcompanyduplicate1()
        Else
            mylist = op.getitemcompanyduplicate11()
        End If
        For i = 0 To mylist.Count - 1
            cbocompany.Items.Add(mylist(i))
        Next
        Try
            cbocompany.SelectedIndex = 0
        Catch ex As Exception
        End Try

    End Sub

    Function fetchissuerate() As Double
        Dim da As New SqlCommand("select issuerate from tin_master", con.sqlcon)
        Dim dr As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Try
            dr = da.ExecuteReader
            ' Each row overwrites the result, so the last row wins; with no rows the function
            ' returns 0.
            While dr.Read
                fetchissuerate = dr(0)
            End While
        Finally
            If dr IsNot Nothing Then dr.Close()
            ' The shared connection is closed even if it was open before the call.
            con.sqlcon.Close()
        End Try

    End Function
    Function fetchreturnrate() As Double
        Dim da As New SqlCommand("select returnrate from tin_master", con.sqlcon)
        Dim dr As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Try
            dr = da.ExecuteReader
            While dr.Read
                fetchreturnrate = dr(0)
            End While
        Finally
            If dr IsNot Nothing Then dr.Close()
            con.sqlcon.Close()
        End Try
    End Function

End Class
