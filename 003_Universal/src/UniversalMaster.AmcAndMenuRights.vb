' Opens child forms from the main window's menu and keeps the menu-rights tables USER_MENUS and
' USER_ROLES matched to the menu strip. Each menu handler parents a form to this window, adds it
' to Panel1 at (0,25) and brings it to the front. Refreshing menus rebuilds USER_MENUS from the
' menu tree five levels deep, passes it through the companyregistration updates, then selects the
' rows for the installed package and sub-package and rewrites USER_ROLES for user -1. ShowMenu
' reads those roles back to decide which entries the current user sees. The refresh work shares
' the con1 connection and Trans transaction fields.
Imports Universal.connection
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data
Imports CrystalDecisions.Shared

Partial Public Class UniversalMaster
    Inherits DevComponents.DotNetBar.Office2007Form


    Private Sub TermsConditionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TermsConditionsToolStripMenuItem.Click
        ' Setting MdiParent first makes the form a non-top-level window, and Panel1.Controls.Add
        ' refuses a top-level form, so this order must hold here and in the handlers below that
        ' repeat it.
        TermsAndConditions.MdiParent = Me
        TermsAndConditions.MaximizeBox = False
        TermsAndConditions.Show()
        Me.Panel1.Controls.Add(TermsAndConditions)
        TermsAndConditions.BringToFront()
        ' Shortcuts goes to the back of the z-order so it cannot cover the form just brought
        ' forward in the panel.
        Shortcuts.SendToBack()
        TermsAndConditions.Location = New Point(0, 25)
    End Sub

    Private Sub AMCEntryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AMCEntryToolStripMenuItem.Click
        Staff_Attendance.MdiParent = Me
        Staff_Attendance.Show()
        Me.Panel1.Controls.Add(Staff_Attendance)
        Staff_Attendance.BringToFront()
        Shortcuts.SendToBack()
        Staff_Attendance.Location = New Point(0, 25)
    End Sub

    Private Sub AMCCustomerListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AMCCustomerListToolStripMenuItem.Click
        Staff_AttendanceReport.MdiParent = Me
        Staff_AttendanceReport.Show()
        Me.Panel1.Controls.Add(Staff_AttendanceReport)
        Staff_AttendanceReport.BringToFront()
        Shortcuts.SendToBack()
        Staff_AttendanceReport.Location = New Point(0, 25)
        ' Normal window state makes a form left maximized or minimized from an earlier opening
        ' take the Location set just above.
        Staff_AttendanceReport.WindowState = FormWindowState.Normal

    End Sub

    Private Sub DueListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DueListToolStripMenuItem.Click
        Staff_cheque.MdiParent = Me
        Staff_cheque.Show()
        Me.Panel1.Controls.Add(Staff_cheque)
        Staff_cheque.BringToFront()
        Shortcuts.SendToBack()
        Staff_cheque.Location = New Point(0, 25)
    End Sub

    Private Sub ServiceReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Serv_cheque.MdiParent = Me
        Serv_cheque.Show()
        Me.Panel1.Controls.Add(Serv_cheque)
        Serv_cheque.BringToFront()
        Shortcuts.SendToBack()
        Serv_cheque.Location = New Point(0, 25)
    End Sub

    Private Sub ToolStripMenuItem5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Staff_Details.MdiParent = Me
        Staff_Details.Show()
        Me.Panel1.Controls.Add(Staff_Details)
        Staff_Details.BringToFront()
        Shortcuts.SendToBack()
        Staff_Details.Location = New Point(0, 25)
    End Sub

    Private Sub OldCustomerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OldCustomerToolStripMenuItem.Click
        OLD_CUSTOMER_ENTRY.MdiParent = Me
        OLD_CUSTOMER_ENTRY.Show()
        Me.Panel1.Controls.Add(OLD_CUSTOMER_ENTRY)
        OLD_CUSTOMER_ENTRY.BringToFront()
        Shortcuts.SendToBack()
        OLD_CUSTOMER_ENTRY.Location = New Point(0, 25)
    End Sub

    Private Sub RefreshMenusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshMenusToolStripMenuItem.Click
        ' The main window and Activation1 outlive a change of company (Settings > SelectCompany), so
        ' the connections and the package are taken anew from the company in use.
        con = New connection
        ' con1 must be assigned before RefreshMenuItems runs, because that method opens and closes
        ' con1 but never creates it.
        con1 = New SqlConnection(con.dupconstr())
        ' Answering No skips only the USER_MENUS rebuild; the code below still rebuilds USER_ROLES
        ' from whatever USER_MENUS holds now.
        Dim prompt As Boolean = MsgBox("Do you want to refresh menu items ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes
        If prompt = True Then
            RefreshMenuItems()
        End If

        Dim dt As New DataTable
        Dim arlist As New ArrayList

        ' Item(0) holds the package name and Item(1) is optional; reading past the end of the
        ' ArrayList throws, which the Catch turns into an empty sub-package.
        arlist = New Activation1().IsAddAnySubPackageSystem
        Dim Package As String = arlist.Item(0)
        Dim SubPackage As String
        Try
            SubPackage = arlist.Item(1)
        Catch ex As Exception
            SubPackage = ""
        End Try

        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If


        ' The select and insert here go through MenuUpdation, handed con1 first, not through the
        ' methods of the same names in this class.
        MenuUpdation.con1 = con1
        dt = MenuUpdation.SelectUserMenusPackage(Package, SubPackage)

        If con1.State = ConnectionState.Closed Then
            con1.Open()
        End If
        Dim menuTrans As SqlTransaction
        menuTrans = con1.BeginTransaction
        ' A failure also rolls back the truncate, which leaves USER_ROLES as it was, and the error
        ' message is shown.
        Try
            MenuUpdation.Insert_Superadmin_Menus(dt, con1, menuTrans)
            menuTrans.Commit()
            con1.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            menuTrans.Rollback()
            con1.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Runs three transactions on con1 in turn: rebuild USER_MENUS from the menu tree, apply the
    ''' companyregistration menu updates, then rewrite USER_ROLES from the package selection. Each
    ''' commits on its own, so a failure in a later step leaves the earlier steps in place.
    ''' </summary>
    Private Sub RefreshMenuItems()
        Try

            If con1.State = ConnectionState.Closed Then
                con1.Open()
            End If
            Trans = con1.BeginTransaction

            Dim s As String

            ' The truncate runs inside Trans, so a rollback after a failed insert restores the old
            ' USER_MENUS rows.
            s = "truncate table USER_MENUS"
            Dim command As SqlClient.SqlCommand
            command = New SqlClient.SqlCommand(s, con1, Trans)
            command.ExecuteNonQuery()

            ' Every entry on each of the five levels must be a ToolStripMenuItem, because each For
            ' Each casts to that type; any other entry raises an error and rolls this rebuild
            ' back. Each row gets master_form=1, the filter ShowMenu reads with.
            For Each item As ToolStripMenuItem In Me.MenuStrip.Items
                s = " insert into user_menus(menu_name,description,master_form) values(@menu_name,@description,1)"
                Dim command1 As SqlClient.SqlCommand
                command1 = New SqlClient.SqlCommand(s, con1, Trans)
                ' Name is the key ShowMenu matches on later; Text only fills description.
                command1.Parameters.AddWithValue("@menu_name", item.Name.Trim)
                command1.Parameters.AddWithValue("@description", item.Text.Trim)
                command1.ExecuteNonQuery()
                For Each subitem As ToolStripMenuItem In item.DropDown.Items
                    s = " insert into user_menus (menu_name,description,master_form) values(@menu_name,@description,1)"
                    Dim command2 As SqlClient.SqlCommand
                    command2 = New SqlClient.SqlCommand(s, con1, Trans)
                    command2.Parameters.AddWithValue("@menu_name", subitem.Name.Trim)
                    command2.Parameters.AddWithValue("@description", subitem.Text.Trim)
                    command2.ExecuteNonQuery()
                    For Each subitem1 As ToolStripMenuItem In subitem.DropDown.Items
                        s = " insert into user_menus (menu_name,description,master_form) values(@menu_name,@description,1)"
                        Dim command11 As SqlClient.SqlCommand
                        command11 = New SqlClient.SqlCommand(s, con1, Trans)
                        command11.Parameters.AddWithValue("@menu_name", subitem1.Name.Trim)
                        command11.Parameters.AddWithValue("@description", subitem1.Text.Trim)
                        command11.ExecuteNonQuery()

                        For Each subitem2 As ToolStripMenuItem In subitem1.DropDown.Items
                            s = " insert into user_menus (menu_name,description,master_form) values(@menu_name,@description,1)"
                            Dim command12 As SqlClient.SqlCommand
                            command12 = New SqlClient.SqlCommand(s, con1, Trans)
                            command12.Parameters.AddWithValue("@menu_name", subitem2.Name.Trim)
                            command12.Parameters.AddWithValue("@description", subitem2.Text.Trim)
                            command12.ExecuteNonQuery()

                            For Each subitem3 As ToolStripMenuItem In subitem2.DropDown.Items
                                s = " insert into user_menus (menu_name,description,master_form) values(@menu_name,@description,1)"
                                Dim command13 As SqlClient.SqlCommand
                                command13 = New SqlClient.SqlCommand(s, con1, Trans)
                                command13.Parameters.AddWithValue("@menu_name", subitem3.Name.Trim)
                                command13.Parameters.AddWithValue("@description", subitem3.Text.Trim)
                                command13.ExecuteNonQuery()
                            Next
                        Next
                    Next
                Next
            Next
            ' Committed before the next step, which opens a fresh transaction on the same
            ' connection.
            Trans.Commit()
            con1.Close()

            If con1.State = ConnectionState.Closed Then
                con1.Open()
            End If
            Trans = con1.BeginTransaction

            ' This method's inserts write only name, description and master_form; these six calls
            ' work on those new rows in the second transaction.
            companyregistration.UpdateBronesMenus(con1, Trans)
            companyregistration.UpdateSilverMenus(con1, Trans)
            companyregistration.UpdateServiceMenus(con1, Trans)
            companyregistration.UpdateManuFactMenus(con1, Trans)
            companyregistration.UpdateGoldMenus(con1, Trans)
            companyregistration.UpdateDiamondMenus(con1, Trans)

            Trans.Commit()
            con1.Close()

            Dim arlist As New ArrayList
            Dim prod As String
            Dim subprod As String
            arlist = New Activation1().IsAddAnySubPackageSystem
            prod = arlist.Item(0)
            Try
                subprod = arlist.Item(1)
            Catch ex As Exception
                subprod = ""
            End Try

            Dim dt As New DataTable

            ' The read goes through con.dupcon, a connection object separate from con1, so it must
            ' follow the commit above to see the updated rows.
            dt = SelectUserMenusPackage(prod, subprod)

            If con1.State = ConnectionState.Closed Then
                con1.Open()
            End If
            Trans = con1.BeginTransaction
            Insert_Superadmin_Menus(dt, con1, Trans)
            Trans.Commit()
            con1.Close()

            MsgBox("Completed", MsgBoxStyle.Information)

        Catch ex As Exception
            MsgBox(ex.Message)
            ' After Commit or Rollback, SqlTransaction.Connection is Nothing, so only a
            ' transaction still open is rolled back; a failure after a commit, for instance in the
            ' package select, rolls back nothing.
            If Trans IsNot Nothing AndAlso Trans.Connection IsNot Nothing Then
                Trans.Rollback()
            End If
            con1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Replaces all of USER_ROLES with one row per dt row for user_id -1, taking form_no from
    ''' column 0 and menu_id from column 1, the order SelectUserMenusPackage selects them in. Values
    ''' are concatenated into the SQL, so both columns must hold numbers. Returns the count of the
    ''' last insert only: three rows give 1, while an empty table gives 0 and leaves USER_ROLES
    ''' empty.
    ''' </summary>
    Public Function Insert_Superadmin_Menus(ByVal dt As DataTable, ByVal c As SqlConnection, ByVal t As SqlTransaction) As Integer
        Dim Row_Effected As Integer = 0
        Dim drop As New SqlCommand("truncate table USER_ROLES", c, t)
        drop.ExecuteNonQuery()

        If dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim Command As New SqlCommand("insert into USER_ROLES(user_id,form_no,menu_id) " & _
                                                   " values(" & -1 & "," & dt.Rows(i).Item(0) & "," & _
                                                   dt.Rows(i).Item(1) & ")   ", c, t)
                Row_Effected = Command.ExecuteNonQuery
            Next
        End If

        Return Row_Effected
    End Function


    ''' <summary>
    ''' Selects master_form and menu_id for the menus flagged for the package, then appends the
    ''' sub-package menus with UNION ALL, so a menu flagged in both sets comes back twice and later
    ''' gets two USER_ROLES rows.
    ''' </summary>
    Public Function SelectUserMenusPackage(ByVal package As String, ByVal subpackage As String) As DataTable
        Dim Dt As New DataTable
        Dim packagecomm As String
        Dim subpackagecomm As String = ""
        Dim commandstring As String

        ' Package is compared case-sensitively; any other value, lowercase names included, falls
        ' back to gold=1.
        If package = "BRONZE" Then
            packagecomm = " bronze=1 "
        ElseIf package = "SILVER" Then
            packagecomm = " silver=1 "
        ElseIf package = "GOLD" Then
            packagecomm = " gold=1 "
        ElseIf package = "DIAMOND" Then
            packagecomm = " diamond=1 "
        Else
            packagecomm = " gold=1 "
        End If
        commandstring = "select master_form,menu_id from user_menus where " + packagecomm

        ' Comparing a String with Nothing in VB treats Nothing as an empty string, so Nothing and
        ' an empty string both skip the sub-package part, and an unrecognised sub-package adds
        ' nothing.
        If subpackage <> Nothing Then
            If subpackage.ToUpper = "BOTH" Then
                ' For example SILVER with both gives: select ... where silver=1 union all ...
                ' where manufacturing=1 union all ... where service=1.
                subpackagecomm = " union all select master_form,menu_id from user_menus where manufacturing=1 union all select master_form,menu_id from user_menus where  service=1 "
            ElseIf subpackage.ToUpper = "SERVICE" Then
                subpackagecomm = " union all select master_form,menu_id from user_menus where service=1 "
            ElseIf subpackage.ToUpper = "MANUFACT" Then
                subpackagecomm = " union all select master_form,menu_id from user_menus where manufacturing=1 "
            End If
        End If

        ' SqlDataAdapter.Fill opens a closed connection itself and closes it again afterwards, so
        ' the caller need not open con.dupcon.
        Dim sa As New SqlDataAdapter(commandstring + subpackagecomm, con.dupcon)
        sa.Fill(Dt)
        Return Dt
    End Function

    ''' <summary>
    ''' Sets package=1 on menu ids 1 to 8 inside the caller's transaction and returns how many rows
    ''' were updated, at most 8.
    ''' </summary>
    Public Function Update_Admin_Menus_By_Package(ByVal C As SqlConnection, ByVal T As SqlTransaction) As Integer
        Dim Row_Effected As Integer = 0
        Dim com As New SqlCommand("UPDATE USER_MENUS SET package = 1 WHERE   (menu_id IN (1,2,3,4,5,6,7,8))", C, T)
        Row_Effected = com.ExecuteNonQuery()
        Return Row_Effected
    End Function

    ''' <summary>
    ''' Hides every menu down to the fifth level, then shows each one whose Name matches, ignoring
    ''' case, a menu the current user holds a role for. Any error is shown in a message, and the
    ''' menus stay hidden as far as the first loop got.
    ''' </summary>
    Private Sub ShowMenu()
        Try

            For Each item As ToolStripMenuItem In Me.MenuStrip.Items
                item.Visible = False
                For Each subitem As ToolStripMenuItem In item.DropDown.Items
                    subitem.Visible = False
                    For Each subitem1 As ToolStripMenuItem In subitem.DropDown.Items
                        subitem1.Visible = False
                        For Each subitem2 As ToolStripMenuItem In subitem1.DropDown.Items
                            subitem2.Visible = False
                            For Each subitem3 As ToolStripMenuItem In subitem2.DropDown.Items
                                subitem3.Visible = False
                            Next
                        Next
                    Next
                Next
            Next
            If con1.State = ConnectionState.Closed Then
                con1.Open()
            End If
            Dim cmd As SqlClient.SqlCommand
            Dim rw As SqlClient.SqlDataReader
            Dim st As String

            ' Val turns User.UserID into a number, so a non-numeric id becomes 0; roles written by
            ' Insert_Superadmin_Menus carry user_id -1 and match only when the id reads as -1.
            st = "select menu_name from user_menus m inner join user_roles r on r.menu_id=m.menu_id where master_form=1 and user_id=" & Val(User.UserID)
            cmd = New SqlClient.SqlCommand(st, con1)

            rw = cmd.ExecuteReader

            ' Each row read walks the whole tree, since a menu name may sit at any level; a child
            ' made visible stays out of reach while any parent above it remains hidden.
            While rw.Read = True

                For Each item As ToolStripMenuItem In Me.MenuStrip.Items
                    ' ToUpper on the Name and UCase on the reader value make the match
                    ' case-insensitive.
                    If item.Name.ToUpper = UCase(rw.Item(0)) Then
                        item.Visible = True
                    End If

                    For Each subitem As ToolStripMenuItem In item.DropDown.Items

                        If subitem.Name.ToUpper = UCase(rw.Item(0)) Then
                            subitem.Visible = True
                        End If

                        For Each subitem1 As ToolStripMenuItem In subitem.DropDown.Items

                            If subitem1.Name.ToUpper = UCase(rw.Item(0)) Then
                                subitem1.Visible = True
                            End If

                            ' Matching continues down to the fifth level, the same depth
                            ' hidden above.
                            For Each subitem2 As ToolStripMenuItem In subitem1.DropDown.Items

                                If subitem2.Name.ToUpper = UCase(rw.Item(0)) Then
                                    subitem2.Visible = True
                                End If

                                For Each subitem3 As ToolStripMenuItem In subitem2.DropDown.Items
                                    If subitem3.Name.ToUpper = UCase(rw.Item(0)) Then
                                        subitem3.Visible = True
                                    End If
                                Next

                            Next
                        Next
                    Next
                Next

            End While
            rw.Close()
            con1.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub UserCreationToolStripMenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserCreationToolStripMenuItem2.Click
        UserRights.MdiParent = Me
        UserRights.Show()
        ' Unlike most handlers here, this one leaves Shortcuts where it is and clears MaximizeBox
        ' only after the form is shown.
        UserRights.MaximizeBox = False
        Me.Panel1.Controls.Add(UserRights)
        UserRights.BringToFront()
        UserRights.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Hides the same five levels as ShowMenu's first loop, with no database access; any error is
    ''' swallowed silently, leaving items hidden up to where it stopped.
    ''' </summary>
    Private Sub HideMenu()
        Try

            For Each item As ToolStripMenuItem In Me.MenuStrip.Items
                item.Visible = False
                For Each subitem As ToolStripMenuItem In item.DropDown.Items
                    subitem.Visible = False
                    For Each subitem1 As ToolStripMenuItem In subitem.DropDown.Items
                        subitem1.Visible = False
                        For Each subitem2 As ToolStripMenuItem In subitem1.DropDown.Items
                            subitem2.Visible = False
                            For Each subitem3 As ToolStripMenuItem In subitem2.DropDown.Items
                                subitem3.Visible = False
                            Next
                        Next
                    Next
                Next
            Next

        Catch ex As Exception

        End Try
    End Sub


    Private Sub CreateDBWithoutTableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateDBWithoutTableToolStripMenuItem.Click
        ' Leaves Shortcuts in its place, like the user-rights handler above.
        DbcreationwithoutTable.MdiParent = Me
        DbcreationwithoutTable.Show()
        Me.Panel1.Controls.Add(DbcreationwithoutTable)
        DbcreationwithoutTable.BringToFront()
        DbcreationwithoutTable.Location = New Point(0, 25)
    End Sub

    Private Sub PurchaseOrderToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseOrderToolStripMenuItem.Click
        PurchaseSaleOrder.MdiParent = Me
        ' TrnType is set before Show, so it is already in place when the form loads for the first
        ' time; the watermark is set only after the form is showing.
        PurchaseSaleOrder.TrnType = "PUR"
        PurchaseSaleOrder.Show()
        Me.Panel1.Controls.Add(PurchaseSaleOrder)
        PurchaseSaleOrder.BringToFront()
        Shortcuts.SendToBack()
        PurchaseSaleOrder.txtName.WatermarkText = "Distributor Name"
        PurchaseSaleOrder.Location = New Point(0, 25)
    End Sub
End Class
