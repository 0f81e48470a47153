''' <summary>
''' On load, fills a table from USER_MENUS and adds one checkbox per row to tblCtrlHolder.
''' </summary>
Public Class MenuSettings
    Dim con As New connection
    Private Sub MenuSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        Dim da As New SqlClient.SqlDataAdapter("SELECT  menu_id, menu_name, description FROM USER_MENUS", con.dupcon)
        da.Fill(dt)
        For i = 0 To dt.Rows.Count - 1

            Dim cB As CheckBox = New CheckBox
            tblCtrlHolder.Controls.Add(cB)
            ' Column indexes follow the SELECT order, so the tag holds menu_name and the visible
            ' text holds description.
            cB.Tag = dt.Rows(i).Item(1)
            cB.Text = dt.Rows(i).Item(2)
            cB.Width = 1000
        Next
    End Sub
    Friend Sub chkBox_CheckedChanged(sender As Object, e As EventArgs)
        MsgBox("fdsfd")
    End Sub
End Class
