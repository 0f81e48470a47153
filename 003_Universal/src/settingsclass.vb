Imports System.Data.SqlClient

''' <summary>
''' Every read assumes settings_details holds at least one row.
''' </summary>
Public Class settingsclass
    Dim con As New connection
    Dim qry As String
    Public Function checksettings() As DataTable
        Dim dt As New DataTable
        qry = "select setting1,setting2 from settings_details"
        Dim da As New SqlDataAdapter(qry, con.sqlcon)

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        da.Fill(dt)
        ' Rows(0) throws when settings_details is empty, so an empty table fails here instead of
        ' returning an empty result.
        If dt.Rows(0).Item(0) Is DBNull.Value Then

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
