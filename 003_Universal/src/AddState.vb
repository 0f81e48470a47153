' Keeps a state master table in SQL Server: it adds states, edits them, and removes them by
' setting their status to 1, while a grid lists the rows whose status is 0. Load fetches the
' financial year and fills the grid. Picking a row in the grid, or an slno in the Search combo,
' switches the form into edit mode, but only if the state is not marked as in use (use_status=1).
' In edit mode the selection is stored in selslno and btnAdd's caption changes from "Save" to
' "Delete", so that caption tells the form which mode it is in. After each successful insert,
' update or delete, the refresh handler and then Load run, which resets the controls and reloads
' the grid.
Imports System.Data.SqlClient
Public Class AddState
    Dim SoftType As String

    Private op As New operations()
    ''' <summary>
    ''' Provides dupcon, used for all reads and writes except the Search list, and sqlcon, used for
    ''' the Search list; each command opens the connection only when it is closed and closes it
    ''' afterwards.
    ''' </summary>
    Private con As New connection()
    ''' <summary>
    ''' Supplies the financial-year table whose first row Load shows in txtfyear.
    ''' </summary>
    Dim fc As New Finantialclass
    ' slno of the state picked in the grid or in the Search combo; Delete and Modify act on it.
    Dim selslno As Integer
    ''' <summary>
    ''' The caption decides the action. "Save" validates the inputs and inserts a new row; any other
    ''' caption, which the selection handlers set to "Delete", marks the row in selslno as removed
    ''' after the user confirms.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim result As Integer
        Dim chk As String
        Dim ins As Integer
        If btnAdd.Text = "Save" Then



            If txtstate.Text = "" Then
                MsgBox("Please Enter state name ", MsgBoxStyle.Information, "state")
                Trim(txtstate.Text)
                txtstate.Focus()
                Exit Sub
            End If
            If txtstatecode.Text = "" Then
                MsgBox("please enter state code ", MsgBoxStyle.Information, "Code")
                txtstatecode.Focus()
                Exit Sub
            End If
            Dim statein As String
            ' With neither Purchase nor Sale checked the value is "BOTH"; Load checks rb3both, so
            ' that is the default.
            If rb1purc.Checked = True Then
                statein = "PURCHASE"
            ElseIf rb2sale.Checked = True Then
                statein = "SALE"
            Else
                statein = "BOTH"
            End If


            ' The name is trimmed and uppercased before both the check and the insert, so " goa "
            ' is compared and stored as "GOA".
            chk = checkalre(txtstate.Text.Trim.ToUpper)
            If chk = "Exist" Then
                MsgBox("Already Exist", MsgBoxStyle.Information, "Code")
                txtstate.Text = ""
                Trim(txtstate.Text)
                txtstate.Focus()
            Else
                ins = Insert(txtstate.Text.Trim.ToUpper, txtstatecode.Text.Trim.ToUpper, statein)

            End If

            ' ins is the row count from ExecuteNonQuery, so 1 means one row went in; it stays 0
            ' when the name already exists, which skips the reset.
            If ins = 1 Then
                btnrefresh_Click(sender, e)
                AddState_Load(sender, e)
            End If

        Else


            If (MsgBox("Do you remove this state", MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then

                ' Removing a state only sets status to 1, so the row stays in StateMaster and
                ' drops out of every status=0 query.
                result = delete(selslno)
            End If

            ' result keeps its default of 0 when the user answers No, so no message appears and
            ' nothing is reset.
            If result > 0 Then
                MsgBox("Deleted Successfully")
                btnrefresh_Click(sender, e)
                AddState_Load(sender, e)

            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns "Exist" only when a row with status 0 has this name and the first returned name
    ''' equals the argument; it returns "No" for an empty result or a null name.
    ''' </summary>
    Function checkalre(ByVal state As String) As String
        Dim rest As String = "No"
        Dim scmd As New SqlDataAdapter("select state,state_code from StateMaster where state=@state and status=0", con.dupcon)

        scmd.SelectCommand.Parameters.Add("@state", SqlDbType.VarChar, 200).Value = state
        Dim dt As New DataTable()
        scmd.Fill(dt)
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0)(0)) Then
                If state = dt.Rows(0)(0) Then

                    rest = "Exist"
                End If

            End If
        End If
        Return rest

    End Function

    ''' <summary>
    ''' Duplicate check for edits: the row with slno = id is left out, so saving a state under its
    ''' own name passes; this query does not filter on status.
    ''' </summary>
    Function checkalremo(ByVal state As String, ByVal id As Integer) As String
        Dim rest As String = "No"
        Dim scmd As New SqlDataAdapter("select state,state_code from StateMaster where state=@state and slno<>@id", con.dupcon)

        scmd.SelectCommand.Parameters.Add("@state", SqlDbType.VarChar, 200).Value = state
        scmd.SelectCommand.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id
        Dim dt As New DataTable()
        scmd.Fill(dt)
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0)(0)) Then
                If state = dt.Rows(0)(0) Then

                    rest = "Exist"
                End If

            End If
        End If
        Return rest

    End Function
    ''' <summary>
    ''' Returns the number of rows updated, which is 0 when no row has that slno.
    ''' </summary>
    Function delete(ByVal slno As Integer) As Integer
        Dim sqlCmd As New SqlCommand("update stateMaster set status=1 where slno=@slno", con.dupcon)
        sqlCmd.Parameters.Add("@slno", SqlDbType.BigInt).Value = slno
        Dim result As Integer = 0
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        result = sqlCmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return result
    End Function

    ''' <summary>
    ''' Writes only the name, code and statein; status and use_status are not supplied here. Returns
    ''' the number of rows inserted.
    ''' </summary>
    Function Insert(ByVal state As String, ByVal code As String, ByVal statein As String) As Integer

        Dim sqlCmd As New SqlCommand("insert into stateMaster(state,state_code,statein) values(@state,@code,@statein)", con.dupcon)
        sqlCmd.Parameters.Add("@state", SqlDbType.VarChar, 200).Value = state
        sqlCmd.Parameters.Add("@code", SqlDbType.VarChar, 200).Value = code
        sqlCmd.Parameters.Add("@statein", SqlDbType.VarChar, 100).Value = statein
        Dim result As Integer = 0
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        result = sqlCmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return result
    End Function

    ''' <summary>
    ''' Also runs after each successful save, modify or delete, which reloads the grid and checks
    ''' Both again.
    ''' </summary>
    Private Sub AddState_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Year As New DataTable
        Year = fc.fetch_fina_year
        ' Reads the first row without a check, so an empty financial-year table throws here; the
        ' field shows column 0 and column 1 joined by "/".
        txtfyear.Text = Year.Rows(0)(0) & "/" & Year.Rows(0)(1)


        LoadGrid()
        rb3both.Checked = True
    End Sub

    Private Sub txtstate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (e.KeyCode = Keys.Enter) Then
            txtstatecode.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter goes to Modify when edit mode has enabled it, and to Add/Delete otherwise.
    ''' </summary>
    Private Sub txtstatecode_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtstatecode.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            If btnmodify.Enabled = True Then
                btnmodify.Focus()
            Else
                btnAdd.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Puts the form back in insert mode. selslno and the radio buttons keep their values until a
    ''' new selection or Load changes them.
    ''' </summary>
    Private Sub btnrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrefresh.Click
        txtstate.Text = ""
        Trim(txtstate.Text)
        txtstatecode.Text = ""
        btnAdd.Text = "Save"
        cmbcode.Visible = False
        btnmodify.Enabled = False
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        ' Search fills the hidden combo with the active slno values. Delete/modify mode starts
        ' once a state that is not in use is picked.
        btnAdd.Text = "Save"
        btnmodify.Enabled = False
        cmbcode.Visible = True


        Dim list As New ArrayList()
        list = autocompleteaddressoriginal()
        cmbcode.Items.Clear()
        For i As Integer = 0 To list.Count - 1

            cmbcode.Items.Add(list(i))
        Next
    End Sub
    ''' <summary>
    ''' Collects the slno of every row with status 0 through sqlcon. A SqlException is caught and
    ''' the list gathered so far is returned, which may be empty.
    ''' </summary>
    Function autocompleteaddressoriginal() As ArrayList
        Dim list As New ArrayList()
        list.Clear()
        Try
            Dim cmd As New SqlCommand("select slno from  StateMaster where status=0", con.sqlcon)
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            Dim reader As SqlDataReader = cmd.ExecuteReader
            While reader.Read()

                list.Add(reader(0))
            End While
            reader.Close()
            con.sqlcon.Close()
        Catch ex As SqlException

        End Try
        Return list
    End Function

    ''' <summary>
    ''' Fills the two text boxes from the row with the typed slno, but does not check use or change
    ''' the mode.
    ''' </summary>
    Private Sub cmbcode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim datatab As New DataTable

        ' CInt throws if the combo text is not a number.
        datatab = fetchdata(CInt(cmbcode.Text.Trim))
        If datatab.Rows.Count > 0 Then
            If Not IsDBNull(datatab.Rows(0)(0)) Then
                txtstate.Text = datatab.Rows(0)(0)
                txtstatecode.Text = datatab.Rows(0)(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Looks up one row by slno regardless of status and returns an empty table when none matches.
    ''' </summary>
    Function fetchdata(ByVal slno As Integer) As DataTable
        Dim scmd As New SqlDataAdapter("select state,state_code from StateMaster where slno=@slno", con.dupcon)

        scmd.SelectCommand.Parameters.Add("@slno", SqlDbType.BigInt).Value = slno
        Dim dt As New DataTable()
        scmd.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Updates the row in selslno, so a grid or combo selection must have set it first. The
    ''' validation and the radio-to-statein mapping match the Save path.
    ''' </summary>
    Private Sub btnmodify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodify.Click
        Dim upd As Integer
        Dim chk As String
        Dim statein As String



        If txtstate.Text = "" Then

            MsgBox("Please Enter state name ", MsgBoxStyle.Information, "state")
            txtstate.Focus()
            Exit Sub


        ElseIf txtstatecode.Text = "" Then

            MsgBox("please enter state code ", MsgBoxStyle.Information, "Code")
            txtstatecode.Focus()
            Exit Sub
        End If

        If rb1purc.Checked = True Then
            statein = "PURCHASE"
        ElseIf rb2sale.Checked = True Then
            statein = "SALE"
        Else
            statein = "BOTH"
        End If

        chk = checkalremo(txtstate.Text.Trim.ToUpper, selslno)
        If chk = "Exist" Then
            MsgBox("Already Exist", MsgBoxStyle.Information, "Code")
            txtstate.Text = ""
            txtstate.Focus()
        Else

            upd = modify(txtstate.Text.Trim.ToUpper, txtstatecode.Text.Trim.ToUpper, selslno, statein)
        End If


        ' upd stays 0 after a duplicate, so the form is not reset and the user can correct the
        ' name.
        If upd > 0 Then
            MsgBox("Completed Successfully")
            btnrefresh_Click(sender, e)
            AddState_Load(sender, e)

        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from fetchdataall. Cell 1 gets a running number (i+1), cells 2 and 3 get
    ''' the name and code, cell 4 gets the slno, and colstatein gets statein or "" when it is null.
    ''' A NullReferenceException stops the loop and leaves the rows added so far.
    ''' </summary>
    Sub LoadGrid()
        Try
            Dim dt As New DataTable()
            dgv.Rows.Clear()
            dt = fetchdataall()
            Dim i As Integer
            For i = 0 To dt.Rows.Count - 1
                ' The index is read before Add because, when the grid shows its new-row line, the
                ' added row takes that position.
                Dim newrw As Integer = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(newrw).Cells(1).Value = i + 1
                dgv.Rows(newrw).Cells(2).Value = dt.Rows(i)(1)
                dgv.Rows(newrw).Cells(3).Value = dt.Rows(i)(2)
                dgv.Rows(newrw).Cells(4).Value = dt.Rows(i)(0)
                dgv.Rows(newrw).Cells("colstatein").Value = IIf(Not IsDBNull(dt.Rows(i)(3)), dt.Rows(i)(3), "")

            Next i

        Catch ex As NullReferenceException

        End Try
    End Sub
    ''' <summary>
    ''' The column order slno, state, state_code, statein is the order LoadGrid reads by position.
    ''' </summary>
    Function fetchdataall() As DataTable
        Dim scmd As New SqlDataAdapter("select slno,state,state_code,statein from StateMaster where status=0", con.dupcon)
        Dim dt As New DataTable()
        scmd.Fill(dt)
        Return dt
    End Function
    ''' <summary>
    ''' Matches by slno only, whatever the status, and returns the number of rows changed.
    ''' </summary>
    Function modify(ByVal state As String, ByVal code As String, ByVal slno As Integer, ByVal statein As String) As Integer
        Dim sqlCmd As New SqlCommand("update stateMaster set state=@state,state_code=@code,statein=@statein where slno=@slno", con.dupcon)
        sqlCmd.Parameters.Add("@slno", SqlDbType.BigInt).Value = slno
        sqlCmd.Parameters.Add("@state", SqlDbType.VarChar, 200).Value = state
        sqlCmd.Parameters.Add("@code", SqlDbType.VarChar, 200).Value = code
        sqlCmd.Parameters.Add("@statein", SqlDbType.VarChar, 200).Value = statein
        Dim result As Integer = 0
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        result = sqlCmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return result
    End Function

    ''' <summary>
    ''' Handles a Search pick. A state in use leaves the form in insert mode and selslno unchanged;
    ''' otherwise edit mode starts for that slno. The radio buttons are not set here, so they keep
    ''' their last choice.
    ''' </summary>
    Private Sub cmbcode_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbcode.SelectedIndexChanged
        Dim datatab As New DataTable

        datatab = fetchdata(CInt(cmbcode.Text.Trim))
        If datatab.Rows.Count > 0 Then
            If Not IsDBNull(datatab.Rows(0)(0)) Then
                If alreadyused(datatab.Rows(0)(0), CInt(cmbcode.Text.Trim)) = "Exist" Then
                    MsgBox("You can't able to modify,Already Used", MsgBoxStyle.Information, "State")
                    btnAdd.Text = "Save"
                    btnmodify.Enabled = False
                    Exit Sub
                End If
                btnAdd.Text = "Delete"
                btnmodify.Enabled = True
                selslno = CInt(cmbcode.Text.Trim)
                txtstate.Text = datatab.Rows(0)(0)
                txtstatecode.Text = datatab.Rows(0)(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reacts only to clicks in the colbtnSelect column and works on CurrentRow. Any exception is
    ''' shown as a message box.
    ''' </summary>
    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick

        Try

            If dgv.Columns(e.ColumnIndex).Name = "colbtnSelect" Then

                ' A cell holding Nothing also compares equal to "" in VB, so clicking an empty row
                ' resets the form instead of selecting.
                If dgv.CurrentRow.Cells(2).Value = "" Then
                    btnrefresh_Click(sender, e)
                    Exit Sub
                End If
                Dim chk As String
                Dim statein As String

                chk = alreadyused(dgv.CurrentRow.Cells(2).Value, CInt(dgv.CurrentRow.Cells(4).Value))
                If chk = "Exist" Then
                    MsgBox("You can't able to modify,Already Used", MsgBoxStyle.Information, "State")
                Else

                    btnmodify.Enabled = True
                    btnAdd.Text = "Delete"
                    btnmodify.Enabled = True
                    txtstate.Text = dgv.CurrentRow.Cells(2).Value
                    txtstatecode.Text = dgv.CurrentRow.Cells(3).Value
                    cmbcode.Text = dgv.CurrentRow.Cells(4).Value
                    selslno = CInt(dgv.CurrentRow.Cells(4).Value)
                    ' Maps the stored text back to the radio buttons; "" or any other value
                    ' selects Both.
                    statein = dgv.CurrentRow.Cells("colstatein").Value
                    If statein = "PURCHASE" Then
                        rb1purc.Checked = True
                    ElseIf statein = "SALE" Then
                        rb2sale.Checked = True
                    Else
                        rb3both.Checked = True
                    End If

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "State")
        End Try
    End Sub

    ''' <summary>
    ''' Returns "Exist" only when the row with this slno and this name has use_status=1. Column 1
    ''' (state) is the name that is compared.
    ''' </summary>
    Function alreadyused(ByVal state As String, ByVal slno As Integer) As String
        Dim rest As String = "No"
        Dim scmd As New SqlDataAdapter("select slno,state,state_code from StateMaster where state=@state and slno=@slno and use_status=1", con.dupcon)

        scmd.SelectCommand.Parameters.Add("@state", SqlDbType.VarChar, 200).Value = state
        scmd.SelectCommand.Parameters.Add("@slno", SqlDbType.Int).Value = slno
        Dim dt As New DataTable()
        scmd.Fill(dt)
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0)(0)) Then

                If state = dt.Rows(0)(1) Then
                    rest = "Exist"
                End If
            End If
        End If
        Return rest

    End Function

    Private Sub txtstate_KeyDown1(sender As Object, e As KeyEventArgs)
        If (e.KeyCode = Keys.Enter) Then
            txtstatecode.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the name box moves focus to the code box.
    ''' </summary>
    Private Sub txtstate_KeyDown2(sender As Object, e As KeyEventArgs) Handles txtstate.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            txtstatecode.Focus()
        End If
    End Sub

    Private Sub txtstate_TextChanged_1(sender As Object, e As EventArgs) Handles txtstate.TextChanged

    End Sub
End Class
