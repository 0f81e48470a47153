Imports System.Data.SqlClient

''' <summary>
''' Rebuilds the super-admin's menu rights (USER_ROLES, user -1) for a package and sub-package
''' from the package flags of USER_MENUS, as the package activation does. Refresh Menus in the
''' main window calls SelectUserMenusPackage and Insert_Superadmin_Menus on its own connection
''' and transaction; shown as a form, it lists the menus a package gives and Update writes them.
''' </summary>
Public Class MenuUpdation
    Dim con As New connection
    Dim act As New Activation1
    ''' <summary>
    ''' The connection that Update writes on; Refresh Menus hands in its own.
    ''' </summary>
    Public con1 As New SqlConnection(con.dupconstr)

    Private Sub MenuUpdation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbPackage.Items.Clear()
        cmbPackage.Items.AddRange(New Object() {"BRONZE", "SILVER", "GOLD", "DIAMOND"})
        cmbSubPackage.Items.Clear()
        cmbSubPackage.Items.AddRange(New Object() {"", "SERVICE", "MANUFACT", "BOTH"})
        ' The company's own package, stored as "GOLD" or "GOLD,SERVICE".
        Dim arlist As ArrayList = act.IsAddAnySubPackageSystem
        cmbPackage.SelectedIndex = Math.Max(0, cmbPackage.Items.IndexOf(("" & arlist(0)).ToUpper))
        cmbSubPackage.SelectedIndex = 0
        If arlist.Count > 1 Then cmbSubPackage.SelectedIndex = Math.Max(0, cmbSubPackage.Items.IndexOf(("" & arlist(1)).ToUpper))
        btnShow_Click(sender, e)
    End Sub

    Private Sub MenuUpdation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' master_form and menu_id of the menus the package and sub-package give, in the company in
    ''' use: Refresh Menus calls this on the default instance, which outlives a change of company.
    ''' </summary>
    Public Function SelectUserMenusPackage(ByVal Package As String, ByVal SubPackage As String) As DataTable
        Return New Activation1().SelectUserMenusPackage(Package, SubPackage)
    End Function

    ''' <summary>
    ''' Empties USER_ROLES and gives user -1 the menus of dt, inside the caller's transaction, so a
    ''' failure rolls the emptying back as well. Returns the count of the last insert.
    ''' </summary>
    Public Function Insert_Superadmin_Menus(ByVal dt As DataTable, ByVal c As SqlConnection, ByVal t As SqlTransaction) As Integer
        act.DeleteUserMenus(c, t)
        Return act.Insert_Superadmin_Menus(dt, c, t)
    End Function

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Dim dt As DataTable = SelectUserMenusPackage(cmbPackage.Text, cmbSubPackage.Text)
        Dim da As New SqlDataAdapter("select menu_id, menu_name, description from user_menus order by menu_id", con.dupcon)
        Dim menus As New DataTable
        da.Fill(menus)
        dgv.Rows.Clear()
        For Each m As DataRow In menus.Rows
            If dt.Select("menu_id=" & m("menu_id")).Length > 0 Then dgv.Rows.Add(m("menu_id"), m("menu_name"), m("description"))
        Next
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        If MsgBox("Give the super admin the menus of " & cmbPackage.Text & " " & cmbSubPackage.Text & " ?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim dt As DataTable = SelectUserMenusPackage(cmbPackage.Text, cmbSubPackage.Text)
        If con1.State = ConnectionState.Closed Then con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            Insert_Superadmin_Menus(dt, con1, trans)
            trans.Commit()
            con1.Close()
            MsgBox("Menus Updated", MsgBoxStyle.Information)
        Catch ex As Exception
            trans.Rollback()
            con1.Close()
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
