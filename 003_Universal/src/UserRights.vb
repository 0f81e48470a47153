Imports System.Data.SqlClient
Public Class UserRights
    ''' <summary>
    ''' con is the project's connection helper and con1 a separate SqlConnection built from its
    ''' dupconstr string. LoadGrid, ShowGrid, FindEntry, ShowEntry and the save and delete buttons
    ''' use con1, while gen_id and the role buttons use con.sqlcon.
    ''' </summary>
    Dim con As New connection
    Dim con1 As New SqlConnection(con.dupconstr)

    ''' <summary>
    ''' Kept at form level so the Catch blocks of BtnSave_Click and btnDelete_Click can roll back
    ''' the transaction that the Try block started.
    ''' </summary>
    Dim trans As SqlTransaction
    Dim DtErr As New clsDataErrors
    ''' <summary>
    ''' True after ClearCntls and False after ShowEntry loads an existing user;
    ''' chkForm_CheckedChanged reads it to decide whether stored roles must be ticked again.
    ''' </summary>
    Dim AddNewMode As Boolean
    ''' <summary>
    ''' Compared with "STAMPING" in SaveEntry to pick the View_Shortcut value for the user whose id
    ''' is -1.
    ''' </summary>
    Dim TypOfPackage As String
    Dim Usr As New clsUserRights
    ''' <summary>
    ''' Package and SubPackage are set once in UserRights_Load and decide which user_menus rows
    ''' LoadGrid lists.
    ''' </summary>
    Dim Package As String
    Dim SubPackage As String
    ''' <summary>
    ''' Puts the form in add mode: it empties the fields, rebuilds the grid with admin off and sets
    ''' the "&amp;Save"/"&amp;Close" captions, which the save, delete and cancel handlers test to
    ''' tell add mode from modify mode. It also shows the next free id from gen_id.
    ''' </summary>
    Private Sub ClearCntls()
        txtUser.Text = ""
        txtPass.Text = ""
        txtConfirm.Text = ""
        chkAdmin.Checked = False
        LoadGrid()

        ' BtnSave_Click and btnDelete_Click compare against "&Save" exactly, so this caption is
        ' what marks add mode.
        BtnSave.Text = "&Save"
        BtnCancel.Text = "&Close"

        chkAddMaster.Checked = False
        chkMod_Master.Checked = False
        chkDel_Master.Checked = False
        chkAddTran.Checked = False
        chkModTran.Checked = False
        chkDelTran.Checked = False
        chkShortcut.Checked = False
        txtUser.Focus()
        ' The id is worked out when the form is cleared, not when it is saved, and SaveEntry
        ' inserts whatever this label holds.
        lblUserID.Text = gen_id()
        cmbSearch.Visible = False

        AddNewMode = True

    End Sub

    ''' <summary>
    ''' Sets all seven right boxes to match the admin box and rebuilds the grid. LoadGrid without
    ''' its flag copies chkAdmin.Checked into every tick, so admin ticks every listed menu and
    ''' non-admin clears them all.
    ''' </summary>
    Private Sub chkAdmin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAdmin.CheckedChanged

        If chkAdmin.Checked = True Then
            chkAddMaster.Checked = True
            chkMod_Master.Checked = True
            chkDel_Master.Checked = True
            chkAddTran.Checked = True
            chkModTran.Checked = True
            chkDelTran.Checked = True
            chkShortcut.Checked = True
            LoadGrid()
        Else
            chkAddMaster.Checked = False
            chkMod_Master.Checked = False
            chkDel_Master.Checked = False
            chkAddTran.Checked = False
            chkModTran.Checked = False
            chkDelTran.Checked = False
            chkShortcut.Checked = False
            LoadGrid()

        End If

    End Sub

    ''' <summary>
    ''' Ctrl+F opens the user search. Enter and Escape move focus forward or back by sending Tab or
    ''' Shift+Tab.
    ''' </summary>
    Private Sub UserRights_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F AndAlso e.Modifiers = Keys.Control Then FindEntry()
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")

        ElseIf e.KeyCode = Keys.Escape Then
            SendKeys.Send("+{TAB}")

        End If

        '==========================================================================================
        '   TO CORRECT MISTAKE OF UPLOADING USER ROLES(MENU NO)
        '==========================================================================================

        If e.KeyCode = Keys.R AndAlso e.Modifiers = Keys.Control Then
            ' Ctrl+R shows the hidden menu-id box and its two buttons, which change user_menus and
            ' user_roles directly for the loaded user.
            AddRoleToUser.Visible = True
            txtRole.Visible = True
            RemoveRoleFromUser.Visible = True
        ElseIf Not txtRole.ContainsFocus Then
            ' Any other key hides them again, unless focus is inside txtRole, so typing a menu id
            ' there keeps the buttons on screen.
            AddRoleToUser.Visible = False
            txtRole.Visible = False
            RemoveRoleFromUser.Visible = False
        End If
        '==========================================================================================
        '   //
        '==========================================================================================

    End Sub

    ''' <summary>
    ''' Package and SubPackage must be read before ClearCntls, because ClearCntls calls LoadGrid,
    ''' which builds its filter from them.
    ''' </summary>
    Private Sub UserRights_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '<<SELECTION OF PACKAGE>>
        Package = Usr.TypofPackage
        Dim c() As String
        ' Only the first comma-separated token is kept: "GOLD,X" splits to {"GOLD","X"} and
        ' Package becomes "GOLD". With no comma, Split returns the whole string as c(0).
        c = Split(Package, ",")
        Package = c(0)
        '<<SELECTION OF SUB-PACKAGE>>==============================================================

        SubPackage = Usr.TypofSubPackage

        ClearCntls()
    End Sub

    ''' <summary>
    ''' Rebuilds Dgv from user_menus. Cell 0 holds a 1-based row number, cell 1 the tick, and cells
    ''' 2 to 4 the description, menu_name and menu_id. With flag True every tick starts False, so
    ''' ShowGrid can tick only the user's stored menus; otherwise the ticks follow chkAdmin.
    ''' </summary>
    Private Sub LoadGrid(Optional ByVal flag As Boolean = False)

        Try
            Dim i As Integer
            If con1.State = ConnectionState.Closed Then con1.Open()

            Dim PackFilter As String
            ' Each package name maps to a flag column of user_menus. PLATINUM uses the same GOLD
            ' filter, and any other value, including an empty one, uses DIAMOND and leaves out
            ' menu ids 1 to 13.
            If Package = "BRONZE" Then
                PackFilter = " BRONZE=1"
            ElseIf Package = "SILVER" Then
                PackFilter = " SILVER=1"
            ElseIf Package = "GOLD" Then
                PackFilter = " GOLD=1"
            ElseIf Package = "PLATINUM" Then
                PackFilter = " GOLD=1 "
            Else
                PackFilter = " DIAMOND=1 and menu_id not between 1 and 13 "

            End If
            'SELECT GROUPS BASED ON TYPE OF SUBPACKAGE
            Dim Subpackfilter As String
            Dim function2show As String
            function2show = " select description,menu_name,menu_id from user_menus where " & PackFilter
            ' SERVICE, MANUFACT or BOTH add union all selects of service and/or manufacturing
            ' menus. Because union all keeps duplicates, a menu matched by more than one select
            ' appears once for each match.
            If SubPackage <> "" Then
                If SubPackage = "BOTH" Then
                    Subpackfilter = " union all select description,menu_name,menu_id from user_menus where service=1 "
                    Subpackfilter = Subpackfilter & " union all select description,menu_name,menu_id from user_menus where manufacturing=1 "
                ElseIf SubPackage = "SERVICE" Then
                    Subpackfilter = " union all select description,menu_name,menu_id from user_menus where service=1 "
                ElseIf SubPackage = "MANUFACT" Then
                    Subpackfilter = " union all select description,menu_name,menu_id from user_menus where manufacturing=1 "
                End If
            End If
            ' "order by 3" sorts the combined result on its third column, menu_id, so grid rows
            ' run in menu-id order whatever branch supplied them.
            Dim da As New SqlDataAdapter(function2show & Subpackfilter & " order by 3", con1)
            Dim dt As New DataTable
            da.Fill(dt)

            Dgv.Rows.Clear()
            For i = 0 To dt.Rows.Count - 1
                Dgv.Rows.Add()
                Dgv.Rows(i).Cells(0).Value = i + 1
                If flag = True Then
                    Dgv.Rows(i).Cells(1).Value = False
                Else
                    Dgv.Rows(i).Cells(1).Value = IIf(chkAdmin.Checked = True, True, False)
                End If
                Dgv.Rows(i).Cells(2).Value = dt.Rows(i)(0)
                Dgv.Rows(i).Cells(3).Value = dt.Rows(i)(1)
                Dgv.Rows(i).Cells(4).Value = dt.Rows(i)(2)

            Next i
            ' con1 is closed on both paths so the next method's State check can reopen it.
            con1.Close()
        Catch ex As Exception
            con1.Close()
            MsgBox(ex.Message & " LoadGrid")
        End Try

    End Sub

    ''' <summary>
    ''' Ticks each grid row whose menu_id in cell 4 matches one of the user's user_roles rows,
    ''' comparing every grid row with every role row. Example: roles {3,7} tick the rows with menu
    ''' ids 3 and 7. It never clears a tick, which is why callers run LoadGrid(True) first.
    ''' </summary>
    Private Sub ShowGrid(ByVal UserId As Integer)

        Try
            If con1.State = ConnectionState.Closed Then con1.Open()
            Dim da As New SqlDataAdapter("select menu_id from user_roles where user_id=" & UserId & " order by 1", con1)
            Dim dt As New DataTable
            da.Fill(dt)
            Dim i, j As Integer
            For i = 0 To Dgv.Rows.Count - 1

                For j = 0 To dt.Rows.Count - 1

                    ' Val on both sides makes the match numeric, so a cell value "7" equals a
                    ' column value 7.
                    If Val(Dgv.Rows(i).Cells(4).Value) = Val(dt.Rows(j)(0)) Then
                        Dgv.Rows(i).Cells(1).Value = True
                    End If
                Next j
            Next i

            con1.Close()
        Catch ex As Exception
            con1.Close()
            MsgBox(ex.Message & " ShowGrid")
        End Try
    End Sub

    ''' <summary>
    ''' Shows cmbSearch filled with every username in ascending order. Picking one raises
    ''' cmbSearch_SelectedIndexChanged, which loads that user through ShowEntry.
    ''' </summary>
    Private Sub FindEntry()
        Try

            cmbSearch.Show()

            If con1.State = ConnectionState.Closed Then con1.Open()

            Dim cmdEmpMC As New SqlCommand("select username from users order by 1 asc", con1)
            Dim drEmpMC As SqlDataReader

            drEmpMC = cmdEmpMC.ExecuteReader

            ' The list is emptied first so repeated Ctrl+F presses don't duplicate names.
            cmbSearch.Items.Clear()
            While drEmpMC.Read = True
                cmbSearch.Items.Add(drEmpMC(0))
            End While
            drEmpMC.Close()


            con1.Close()
        Catch ex As Exception
            MsgBox(ex.Message & " FindEntry")
            con1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Loads one user by name into the fields and switches the captions to Modify/&amp;Cancel, so
    ''' saving updates instead of inserting and Cancel clears instead of closing. It then rebuilds
    ''' the grid from the stored roles. If no row matches, the loop never runs, the fields keep
    ''' their earlier values, admin stays False and the grid is ticked for the label's current id.
    ''' </summary>
    Private Sub ShowEntry(ByVal UserName As String)

        Try

            AddNewMode = False
            If con1.State = ConnectionState.Closed Then con1.Open()

            Dim cmdBOM As New SqlCommand("SELECT userid,username,password,RIGHT_MST_ADD,RIGHT_MST_MOD,RIGHT_MST_DEL,RIGHT_TRN_ADD,RIGHT_TRN_MOD,RIGHT_TRN_DEL,ADMIN,View_Shortcut FROM USERs where UserName=@UserName", con1)
            cmdBOM.Parameters.Add("@UserName", SqlDbType.VarChar, 550).Value = UserName
            Dim drBOM As SqlDataReader

            Dim admin As Boolean

            drBOM = cmdBOM.ExecuteReader

            ' If several rows share the name, the values of the last one read stay on the form.
            While drBOM.Read = True
                lblUserID.Text = drBOM(0)
                txtUser.Text = drBOM(1)
                txtPass.Text = drBOM(2)

                chkAddMaster.Checked = drBOM(3)
                chkMod_Master.Checked = drBOM(4)
                chkDel_Master.Checked = drBOM(5)
                chkAddTran.Checked = drBOM(6)
                chkModTran.Checked = drBOM(7)
                chkDelTran.Checked = drBOM(8)
                chkShortcut.Checked = drBOM(10)

                BtnSave.Text = "Modify"
                BtnCancel.Text = "&Cancel"

                admin = drBOM(9)
                txtUser.Focus()

            End While
            drBOM.Close()
            con1.Close()
            ' The handler is detached while the admin box is set; otherwise the change would
            ' overwrite the seven rights just read from the row with all True or all False.
            RemoveHandler chkAdmin.CheckedChanged, AddressOf chkAdmin_CheckedChanged
            chkAdmin.Checked = admin
            AddHandler chkAdmin.CheckedChanged, AddressOf chkAdmin_CheckedChanged

            ' LoadGrid(True) clears every tick so that ShowGrid marks only the roles stored for
            ' this id.
            LoadGrid(True)
            ShowGrid(Val(lblUserID.Text))

        Catch ex As Exception
            con1.Close()
            MsgBox(ex.Message & "  ShowEntry")
        End Try


    End Sub

    Private Sub cmbSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSearch.SelectedIndexChanged
        ' The chosen name is upper-cased before the lookup, and the combo is hidden again once the
        ' user is loaded.
        ShowEntry(cmbSearch.Text.ToUpper)
        cmbSearch.Visible = False

    End Sub

    ''' <summary>
    ''' Builds an INSERT for "ADD" and otherwise an UPDATE keyed on userid, then binds values from
    ''' the form. It runs on the caller's connection and transaction, so it commits or rolls back
    ''' together with SaveUserRights.
    ''' </summary>
    Private Function SaveEntry(ByVal con1 As SqlConnection, ByVal trans As SqlTransaction, ByVal ForWhat As String) As Boolean

        Dim Scmd As String

        If ForWhat = "ADD" Then
            Scmd = "INSERT INTO USERs" & _
            " (userid,username,password,RIGHT_MST_ADD,RIGHT_MST_MOD,RIGHT_MST_DEL" & _
            ",RIGHT_TRN_ADD,RIGHT_TRN_MOD,RIGHT_TRN_DEL,View_Shortcut,ADMIN)VALUES(@userid," & _
            "  @username,@password,@RIGHT_MST_ADD,@RIGHT_MST_MOD,@RIGHT_MST_DEL" & _
            ",@RIGHT_TRN_ADD,@RIGHT_TRN_MOD,@RIGHT_TRN_DEL,@View_Shortcut,@ADMIN)"
        Else
            Scmd = "update USERs set " & _
            "username=@username,password=@password" & _
            ",RIGHT_MST_ADD=@RIGHT_MST_ADD,RIGHT_MST_MOD=@RIGHT_MST_MOD,RIGHT_MST_DEL=@RIGHT_MST_DEL" & _
            ",RIGHT_TRN_ADD=@RIGHT_TRN_ADD,RIGHT_TRN_MOD=@RIGHT_TRN_MOD,RIGHT_TRN_DEL=@RIGHT_TRN_DEL" & _
            ",ADMIN=@ADMIN,View_Shortcut=@View_Shortcut where userid=@userid"
        End If

        ' The label text is compared with the number -1. Any other id saves the form's values; id
        ' -1 takes the branch below, which leaves its username as it is and forces every right.
        If lblUserID.Text.Trim <> -1 Then
            Dim cmd As New SqlCommand(Scmd, con1, trans)
            cmd.Parameters.Add("@username", SqlDbType.VarChar, 550).Value = txtUser.Text.Trim
            cmd.Parameters.Add("@password", SqlDbType.VarChar, 550).Value = txtPass.Text.Trim

            cmd.Parameters.Add("@RIGHT_MST_ADD", SqlDbType.Bit).Value = chkAddMaster.Checked
            cmd.Parameters.Add("@RIGHT_MST_MOD", SqlDbType.Bit).Value = chkMod_Master.Checked
            cmd.Parameters.Add("@RIGHT_MST_DEL", SqlDbType.Bit).Value = chkDel_Master.Checked

            cmd.Parameters.Add("@RIGHT_TRN_ADD", SqlDbType.Bit).Value = chkAddTran.Checked
            cmd.Parameters.Add("@RIGHT_TRN_MOD", SqlDbType.Bit).Value = chkModTran.Checked
            cmd.Parameters.Add("@RIGHT_TRN_DEL", SqlDbType.Bit).Value = chkDelTran.Checked
            cmd.Parameters.Add("@View_Shortcut", SqlDbType.Bit).Value = chkShortcut.Checked
            cmd.Parameters.Add("@ADMIN", SqlDbType.Bit).Value = chkAdmin.Checked
            cmd.Parameters.Add("@USERID", SqlDbType.Int).Value = Val(lblUserID.Text)

            cmd.ExecuteNonQuery()
        Else

            ' For id -1 only the password comes from the form. All six rights and ADMIN are set to
            ' 1, and View_Shortcut is 0 only when TypOfPackage is "STAMPING".
            Scmd = "update USERs set " & _
            "username=username,password=@password" & _
            ",RIGHT_MST_ADD=@RIGHT_MST_ADD,RIGHT_MST_MOD=@RIGHT_MST_MOD,RIGHT_MST_DEL=@RIGHT_MST_DEL" & _
            ",RIGHT_TRN_ADD=@RIGHT_TRN_ADD,RIGHT_TRN_MOD=@RIGHT_TRN_MOD,RIGHT_TRN_DEL=@RIGHT_TRN_DEL" & _
            ",ADMIN=@ADMIN,View_Shortcut=@View_Shortcut where userid=@userid"

            Dim cmd As New SqlCommand(Scmd, con1, trans)
            cmd.Parameters.Add("@password", SqlDbType.VarChar, 550).Value = txtPass.Text.Trim

            cmd.Parameters.Add("@RIGHT_MST_ADD", SqlDbType.Bit).Value = 1
            cmd.Parameters.Add("@RIGHT_MST_MOD", SqlDbType.Bit).Value = 1
            cmd.Parameters.Add("@RIGHT_MST_DEL", SqlDbType.Bit).Value = 1

            cmd.Parameters.Add("@RIGHT_TRN_ADD", SqlDbType.Bit).Value = 1
            cmd.Parameters.Add("@RIGHT_TRN_MOD", SqlDbType.Bit).Value = 1
            cmd.Parameters.Add("@RIGHT_TRN_DEL", SqlDbType.Bit).Value = 1
            'disabling view shortcut for stamping users
            cmd.Parameters.Add("@View_Shortcut", SqlDbType.Bit).Value = IIf(TypOfPackage = "STAMPING", 0, 1)
            cmd.Parameters.Add("@ADMIN", SqlDbType.Bit).Value = 1
            cmd.Parameters.Add("@USERID", SqlDbType.Int).Value = Val(lblUserID.Text)

            cmd.ExecuteNonQuery()
        End If


    End Function

    ''' <summary>
    ''' Replaces the user's whole role set: it deletes every user_roles row for the id, then inserts
    ''' one row with form_no 1 per ticked grid row. Example: ticks on menus 2 and 5 give rows
    ''' (id,2,1) and (id,5,1). Both steps share the transaction, so a failure brings back the
    ''' earlier roles.
    ''' </summary>
    Private Function SaveUserRights(ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Boolean
        Dim FormNo As Integer = 1
        Dim scmd As String
        scmd = " delete from user_roles where user_id=" & Val(lblUserID.Text)
        Dim cmd As New SqlCommand(scmd, con1, trans)
        cmd.ExecuteNonQuery()

        For i As Integer = 0 To Dgv.Rows.Count - 1

            If Dgv.Rows(i).Cells(1).Value = True Then
                scmd = "insert into user_roles(user_id,menu_id,form_no)values(@user_id,@menu_id, " & FormNo & " )"
                Dim cmd1 As New SqlCommand(scmd, con1, trans)

                cmd1.Parameters.Add("user_id", SqlDbType.Int).Value = Val(lblUserID.Text)
                ' The menu id is read through the grid column named colID.
                cmd1.Parameters.Add("menu_id", SqlDbType.Int).Value = Val(Dgv.Rows(i).Cells("colID").Value)

                cmd1.ExecuteNonQuery()
            End If

        Next

    End Function

    ''' <summary>
    ''' Checks the inputs, rejects an existing username in add mode, then runs SaveEntry and
    ''' SaveUserRights in one transaction on con1 and commits. The caption decides between ADD and
    ''' MODIFY.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        '<CONDITIONS>=========================================================
        If txtUser.Text.Trim = "" Then MsgBox("Invalid user", MsgBoxStyle.Critical) : txtUser.Focus() : Exit Sub
        If txtPass.Text.Trim = "" Then MsgBox("Enter the password", MsgBoxStyle.Critical) : txtPass.Focus() : Exit Sub
        If txtConfirm.Text.Trim = "" Then MsgBox("Enter the password", MsgBoxStyle.Critical) : txtConfirm.Focus() : Exit Sub
        ' Both passwords are compared after trimming, and SaveEntry stores the trimmed value.
        If txtPass.Text.Trim <> txtConfirm.Text.Trim Then MsgBox("Confirmation password does not match", MsgBoxStyle.Critical) : txtPass.Focus() : Exit Sub


        '<<< TO ADD NEW RECORD >>>==============================================================================

        If BtnSave.Text = "&Save" Then
            ' The duplicate check runs only in add mode, so a rename made in modify mode is not
            ' checked here.
            If (DtErr.IsAlreadyExist("UserName", "Users", txtUser.Text.Trim, "", "")) Then
                MsgBox("User already Exists", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        '=======================================================================================================
        Try
            If con1.State = ConnectionState.Closed Then con1.Open()
            trans = con1.BeginTransaction

            '1------------------------
            SaveEntry(con1, trans, IIf(BtnSave.Text = "&Save", "ADD", "MODIFY"))
            SaveUserRights(con1, trans)


            ' After the commit, ClearCntls returns the form to add mode with a fresh id.
            trans.Commit()
            con1.Close()
            MsgBox("Saved", MsgBoxStyle.Information)
            ClearCntls()
        Catch ex As Exception
            ' Rollback is tried only while the transaction is still attached to a connection; a
            ' committed transaction has no connection left.
            If trans IsNot Nothing AndAlso trans.Connection IsNot Nothing Then trans.Rollback()
            MsgBox(ex.Message & " BtnSave_Click")
        End Try

    End Sub

    ''' <summary>
    ''' Deleting needs a loaded user, so the caption must not be "&amp;Save", and refuses id -1.
    ''' After a Yes answer it removes the users row inside a transaction.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        If BtnSave.Text = "&Save" Then MsgBox("Invalid operation", MsgBoxStyle.Critical) : Exit Sub


        If lblUserID.Text.Trim = "-1" Then MsgBox("You can't delete this user", MsgBoxStyle.Critical) : Exit Sub

        If MsgBox("Do you want to delete?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Try


            If con1.State = ConnectionState.Closed Then con1.Open()
            trans = con1.BeginTransaction

            Dim cmd1 As New SqlCommand("delete from users where userid=" & Val(lblUserID.Text), con1, trans)
            cmd1.ExecuteNonQuery()
            trans.Commit()
            con1.Close()
            ClearCntls()
            MsgBox("Deleted", MsgBoxStyle.Information)
        Catch ex As Exception
            If trans IsNot Nothing AndAlso trans.Connection IsNot Nothing Then trans.Rollback()
            MsgBox(ex.Message & "btnDelete_Click")
        End Try

    End Sub

    ''' <summary>
    ''' "&amp;Close" (add mode) closes the form, while "&amp;Cancel" (set by ShowEntry) drops the
    ''' loaded user and returns to add mode.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        If BtnCancel.Text = "&Close" Then
            Me.Close()
        Else
            ClearCntls()
        End If
    End Sub

    ''' <summary>
    ''' Returns max(userid) + 1, or 1 when the table is empty because MAX then gives NULL. Example:
    ''' a highest id of 41 gives 42.
    ''' </summary>
    Function gen_id() As Integer

        Dim cmd As New SqlCommand("Select max(userid) from users", con.sqlcon)
        Dim dr As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        dr = cmd.ExecuteReader
        While dr.Read = True
            If dr(0) Is DBNull.Value Then
                gen_id = 1
            Else
                gen_id = dr(0) + 1
            End If
        End While
        dr.Close()
        con.sqlcon.Close()
    End Function

    ''' <summary>
    ''' Rebuilds the grid, and in modify mode ticks the loaded user's stored roles again.
    ''' </summary>
    Private Sub chkForm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If AddNewMode = True Then
            LoadGrid()
        Else
            LoadGrid()
            ShowGrid(Val(lblUserID.Text))
        End If

    End Sub


    Private Sub chkAdmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAdmin.Click

    End Sub

    ''' <summary>
    ''' For a numeric menu id, sets all four package flags of that menu to 0, which takes it out of
    ''' LoadGrid's package filters, then links it to the loaded user in user_roles with form_no 1.
    ''' Each command opens and closes con.sqlcon on its own, with no shared transaction.
    ''' </summary>
    Private Sub AddRoleToUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRoleToUser.Click

        Dim result As Integer = 0
        If IsNumeric(txtRole.Text) Then
            Dim cmd As New SqlCommand("update user_menus set bronze=0,silver=0,gold=0,diamond=0 where menu_id=@menu_id", con.sqlcon)
            cmd.Parameters.Add("@menu_id", SqlDbType.Int).Value = txtRole.Text

            If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
            result = cmd.ExecuteNonQuery()

            con.sqlcon.Close()

            Dim cmdroles As New SqlCommand("insert into user_roles(user_id,Form_no,menu_id)values(@user_id,@Form_no,@menu_id)", con.sqlcon)
            cmdroles.Parameters.Add("@menu_id", SqlDbType.Int).Value = txtRole.Text
            cmdroles.Parameters.Add("@Form_no", SqlDbType.Int).Value = 1
            cmdroles.Parameters.Add("@user_id", SqlDbType.Int).Value = Val(lblUserID.Text)

            If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
            result = cmdroles.ExecuteNonQuery()
            con.sqlcon.Close()

        End If
    End Sub

    ''' <summary>
    ''' Reverses AddRoleToUser: sets all four flags of the menu to 1 so every package filter lists
    ''' it, then deletes that menu's role row for the loaded user.
    ''' </summary>
    Private Sub RemoveRoleFromUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveRoleFromUser.Click

        Dim result As Integer = 0
        If IsNumeric(txtRole.Text) Then
            Dim cmd As New SqlCommand("update user_menus set bronze=1,silver=1,gold=1,diamond=1 where  menu_id=@menu_id", con.sqlcon)
            cmd.Parameters.Add("@menu_id", SqlDbType.Int).Value = txtRole.Text

            If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
            result = cmd.ExecuteNonQuery()
            con.sqlcon.Close()

            Dim cmdrole As New SqlCommand("Delete from user_roles where user_id=@user_id and menu_id=@menu_id", con.sqlcon)
            cmdrole.Parameters.Add("@menu_id", SqlDbType.Int).Value = txtRole.Text
            cmdrole.Parameters.Add("@user_id", SqlDbType.Int).Value = Val(lblUserID.Text)

            If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
            result = cmdrole.ExecuteNonQuery()
            con.sqlcon.Close()

        End If

    End Sub

End Class
