Imports System.Data.SqlClient

''' <summary>
''' Reads of settings_details may return an empty table.
''' </summary>
Public Class settingsclass
    Dim con As New connection
    Dim qry As String
    Public Function checksettings() As DataTable
        Dim dt As New DataTable
        qry = "select setting1,setting2 from settings_details"
        Dim da As New SqlDataAdapter(qry, con.sqlcon)

        Dim openedHere As Boolean = False
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
            openedHere = True
        End If

        Try
            da.Fill(dt)
        Finally
            If openedHere Then
                con.sqlcon.Close()
            End If
        End Try
        ' Rows(0) is only read when settings_details has rows, so an empty table returns an
        ' empty result.
        If dt.Rows.Count > 0 AndAlso dt.Rows(0).Item(0) Is DBNull.Value Then

        Else

        End If
        Return dt
    End Function
    Public Function fetchsettings() As DataTable
        Dim dt As New DataTable
        qry = "select setting1,setting2 from settings_details"
        Dim da As New SqlDataAdapter(qry, con.sqlcon)

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        Return dt
    End Function




End Class
