' Lets a user pick stock items from STOCKREPORT, assign them new CGST/SGST or IGST rates and a
' price, and write those back to the database. Items load into the left grid dgv, filtered by
' category, batch mode, purchase or opening stock, and whether Label4 asks for taxed or untaxed
' rows. Rows move into the right grid dgv1 one at a time or all at once, and move back the same
' way, with the rates read from txtCST and txtsgst. Comparing cmbstate with fetchcompanystate
' decides whether the rates go to CGST/SGST or to IGST. On submit, updateGST runs for each dgv1
' row and an activity record is logged for it.
Imports System.Data.SqlClient
Public Class AddGST
    Dim con As New connection
    Dim fc As New Finantialclass
    Dim act As New activityclass
    Private Sub AddGST_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt3 As New DataTable
        dt3 = fc.fetch_fina_year()
        ' A Label4 value of 0 hides the three existing-rate columns; loadCompanyItemSubCat uses
        ' the same test to list only items whose CGST and SGST are both zero.
        If Label4.Text = 0 Then
            dgv.Columns("colcgst2").Visible = False
            dgv.Columns("colsgst2").Visible = False
            dgv.Columns("coligst2").Visible = False
        Else
            dgv.Columns("colcgst2").Visible = True
            dgv.Columns("colsgst2").Visible = True
            dgv.Columns("coligst2").Visible = True
        End If
        Try
            ' Reading row 0 throws IndexOutOfRangeException when no financial year row exists,
            ' which is the case the message below reports.
            Dim dateSearch As String = dt3.Rows(0).Item(0) & "/" & dt3.Rows(0).Item(1)

        Catch ex As System.IndexOutOfRangeException
            MsgBox("Please set the financial year", MsgBoxStyle.Information)
        End Try

        Try
            loadCat()
            loadCompanyItemSubCat()
            ' Selecting index 0 ("-All-", added first by loadCat) raises
            ' cmbcate_SelectedIndexChanged, which reloads the full item list.
            cmbcate.SelectedIndex = 0
            fetchstate()
        Catch ex As SqlClient.SqlException
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()

        End Try

    End Sub
    ''' <summary>
    ''' Fills cmbstate with the distinct active states and then sets its text to "KERALA", whether
    ''' or not that state was loaded. Every same-state test in this form compares against this text.
    ''' </summary>
    Public Function fetchstate()
        Dim FetchstateTable As New DataTable
        FetchstateTable = fetch_stateall()
        cmbstate.Items.Clear()
        If FetchstateTable.Rows.Count > 0 Then
            If Not IsDBNull(FetchstateTable.Rows(0).Item(0)) Then
                For i As Integer = 0 To FetchstateTable.Rows.Count - 1
                    cmbstate.Items.Add(FetchstateTable.Rows(i).Item(0))
                Next
            End If
        End If
        cmbstate.Text = "KERALA"
    End Function
    Function fetch_stateall() As DataTable
        Dim da As SqlDataAdapter
        Dim dt As DataTable
        dt = New DataTable
        Try
            ' The connection is opened only if it is closed and is closed after the fill. A
            ' SqlException is swallowed, so the caller gets an empty table and cmbstate still gets
            ' its default text.
            da = New SqlDataAdapter("select distinct(state) from  StateMaster where status=0", con.sqlcon)
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            da.Fill(dt)
            con.sqlcon.Close()
        Catch ex As SqlClient.SqlException
        End Try
        Return dt
    End Function
    Function loadCat()
        Dim catList As New ArrayList
        Dim dtcat As New DataTable
        Dim da As New SqlDataAdapter("SELECT DISTINCT(category) FROM STOCKREPORT WHERE (status = 0)", con.dupcon)
        da.Fill(dtcat)
        ' "-All-" is always item 0. cmbcate_SelectedIndexChanged treats it as "no category
        ' filter".
        cmbcate.Items.Add("-All-")
        If dtcat.Rows.Count > 0 Then
            For i As Integer = 0 To dtcat.Rows.Count - 1
                cmbcate.Items.Add(dtcat.Rows(i).Item(0))
            Next

        End If
    End Function
    Function loadCompanyItemSubCat()
        Dim itemList As New ArrayList
        Dim dtitem As New DataTable
        Dim roword As Integer
        Dim str As String = ""
        Dim stateentrycomapny As String = ""
        stateentrycomapny = fetchcompanystate
        Dim commstr As String = ""
        Dim coml As String = ""

        ' Checked means purchase batches, whose batchcode does not end in "OP". Unchecked means
        ' only opening-stock batches ending in "OP".
        If chkpur.Checked Then
            coml = " AND RIGHT(batchcode,2)<> 'OP'"
        Else
            coml = " AND (batchcode LIKE '%OP')"
        End If
        If Label4.Text.Trim() = 0 Then
            commstr = " AND (CGST=0) AND (SGST=0)" & coml
        Else
            commstr = " AND ((CGST<>0) or (SGST<>0))" & coml
        End If
        ' Without chk1, DISTINCT gives one row per item and price, and there is no batchcode
        ' column. With chk1, every batch row is returned and batchcode sits at index 6, which
        ' pushes p_price to index 7. That is why p_price is always read by name.
        If Not chk1.Checked Then
            str = "SELECT DISTINCT item + ',' + subcategory + ',' + company AS item, ItemCode,cgst,sgst,tax,ISNULL(state, ''),p_price " & _
            "FROM STOCKREPORT WHERE (status = 0)"
        Else
            str = "SELECT   item + ',' + subcategory + ',' + company  AS item,ItemCode,cgst,sgst,tax,ISNULL(state, ''),batchcode,p_price " & _
             "FROM STOCKREPORT WHERE (status = 0)"
        End If
        str = str & commstr
        dtitem = New DataTable

        Dim dafield As New SqlDataAdapter(str, con.dupcon)
        dafield.Fill(dtitem)

        ' The grid is rebuilt from scratch on every reload, so rows already moved to dgv1 can show
        ' up here again.
        dgv.Rows.Clear()

        If dtitem.Rows.Count > 0 Then
            For i = 0 To dtitem.Rows.Count - 1
                ' NewRowIndex is the grid's blank entry row. Adding a row puts the new data at
                ' that index and moves the blank row below it.
                roword = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(roword).Cells(0).Value = dtitem.Rows(i).Item(1)
                dgv.Rows(roword).Cells(1).Value = dtitem.Rows(i).Item(0)
                dgv.Rows(roword).Cells("colpprice").Value = dtitem.Rows(i)("p_price")
                ' Column 5 is the row's stored state, with NULL mapped to ''. If it matches the
                ' company state, the stored CGST and SGST are shown and IGST is 0. Otherwise the
                ' stored tax total is shown as IGST.
                If dtitem.Rows(i).Item(5).toupper = stateentrycomapny.Trim().ToUpper() Then
                    dgv.Rows(roword).Cells("colcgst2").Value = dtitem.Rows(i).Item(2)
                    dgv.Rows(roword).Cells("colsgst2").Value = dtitem.Rows(i).Item(3)
                    dgv.Rows(roword).Cells("coligst2").Value = 0
                Else
                    dgv.Rows(roword).Cells("colcgst2").Value = 0
                    dgv.Rows(roword).Cells("colsgst2").Value = 0
                    dgv.Rows(roword).Cells("coligst2").Value = dtitem.Rows(i).Item(4)
                End If
                If chk1.Checked Then
                    dgv.Rows(roword).Cells("colbatch").Value = dtitem.Rows(i).Item(6)
                End If
            Next
        End If


    End Function

    ''' <summary>
    ''' Moves every listed item into dgv1 using the current rate boxes. The loop stops at Count - 2
    ''' so it skips the blank entry row. An invalid rate resets that box to 0, focuses it and
    ''' cancels the move.
    ''' </summary>
    Private Sub btnselectall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnselectall.Click
        If txtCST.Text = "" Or Not (IsNumeric(txtCST.Text)) Then
            MsgBox("Enter CGST", MsgBoxStyle.Information, "Assign CGST")
            txtCST.Text = 0
            txtCST.Focus()
            Exit Sub
        End If
        If txtsgst.Text = "" Or Not (IsNumeric(txtsgst.Text)) Then
            MsgBox("Enter SGST", MsgBoxStyle.Information, "Assign SGST")
            txtsgst.Text = 0
            txtsgst.Focus()
            Exit Sub
        End If
        Dim stateentrycomapny As String = ""
        stateentrycomapny = fetchcompanystate

        For col As Integer = 0 To dgv.Rows.Count - 2
            Dim roword As Integer = dgv1.NewRowIndex
            dgv1.Rows.Add()
            dgv1.Rows(roword).Cells("colitemcode").Value = dgv.Rows(col).Cells(0).Value
            dgv1.Rows(roword).Cells("colitem").Value = dgv.Rows(col).Cells(1).Value
            Dim oldpprice As Double = 0
            Dim newpprice As Double = 0
            Dim totalgst As Double = 0
            ' When prices include GST, the stored price is reduced to the pre-tax amount. For
            ' example, with CGST 9 and SGST 9 the divisor is 1.18, so a price of 118 becomes 100.
            If Me.chkIncluding.Checked = True Then
                totalgst = Val(txtCST.Text) + Val(txtsgst.Text)
                oldpprice = Val(dgv.Rows(col).Cells("colpprice").Value)
                newpprice = (100 + Val(totalgst)) / 100
                dgv1.Rows(roword).Cells("colpnewprice").Value = Val(oldpprice / newpprice)

            Else
                dgv1.Rows(roword).Cells("colpnewprice").Value = Val(dgv.Rows(col).Cells("colpprice").Value)
            End If

            ' The NullReferenceException catch covers the case where the batch column holds
            ' nothing in non-batch mode. colbatchcode is then left empty, and updateGST later
            ' updates every batch of the item.
            Try
                dgv1.Rows(roword).Cells("colbatchcode").Value = dgv.Rows(col).Cells("colbatch").Value
            Catch ex As NullReferenceException

            End Try
            dgv1.Rows(roword).Cells("colcgst").Value = txtCST.Text
            dgv1.Rows(roword).Cells("colsgst").Value = txtsgst.Text
            dgv1.Rows(roword).Cells("colstate").Value = cmbstate.Text
            ' For the company's own state, both rates are stored as CGST and SGST. For another
            ' state, the CGST box has been forced to 0 by cmbstate_SelectedIndexChanged and the
            ' SGST box holds the IGST rate, so that value goes into coligst.
            If stateentrycomapny.Trim().ToUpper() = cmbstate.Text.ToUpper().Trim() Then
                dgv1.Rows(roword).Cells("colcgst1").Value = txtCST.Text
                dgv1.Rows(roword).Cells("colsgst1").Value = txtsgst.Text
                dgv1.Rows(roword).Cells("coligst").Value = 0
            Else
                dgv1.Rows(roword).Cells("colcgst1").Value = 0
                dgv1.Rows(roword).Cells("colsgst1").Value = 0
                dgv1.Rows(roword).Cells("coligst").Value = txtsgst.Text
            End If
        Next
        dgv.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Moves every dgv1 row back to dgv. In including mode it restores the gross price from the
    ''' rates stored in that row: 100 at 9 + 9 gives 100 × 118 / 100 = 118.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        For col As Integer = 0 To dgv1.Rows.Count - 2
            Dim roword As Integer = dgv.NewRowIndex
            dgv.Rows.Add()
            dgv.Rows(roword).Cells(0).Value = dgv1.Rows(col).Cells("colitemcode").Value
            dgv.Rows(roword).Cells(1).Value = dgv1.Rows(col).Cells("colitem").Value
            If Me.chkIncluding.Checked = True Then
                Dim totalgst As Double = Val(dgv1.Rows(col).Cells("colcgst").Value) + Val(dgv1.Rows(col).Cells("colsgst").Value)
                dgv.Rows(roword).Cells("colpprice").Value = Val(dgv1.Rows(col).Cells("colpnewprice").Value) * (100 + totalgst) / 100
            Else
                dgv.Rows(roword).Cells("colpprice").Value = Val(dgv1.Rows(col).Cells("colpnewprice").Value)
            End If
            Try
                dgv.Rows(roword).Cells("colbatch").Value = dgv1.Rows(col).Cells("colbatchcode").Value
            Catch ex As NullReferenceException

            End Try

        Next
        dgv1.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Reloads dgv for one category. This uses the same filters and state split as
    ''' loadCompanyItemSubCat, with the category passed as a parameter. "-All-" hands off to
    ''' loadCompanyItemSubCat instead.
    ''' </summary>
    Private Sub cmbcate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbcate.SelectedIndexChanged

        If cmbcate.Text = "-All-" Then
            loadCompanyItemSubCat()
            Exit Sub
        End If

        Dim itemList As New ArrayList

        Dim str As String = ""
        Dim commstr As String = ""
        Dim stateentrycomapny As String = ""
        stateentrycomapny = fetchcompanystate
        Dim coml As String = ""
        If chkpur.Checked Then
            coml = " AND RIGHT(batchcode,2)<> 'OP'"
        Else
            coml = " AND (batchcode LIKE '%OP')"
        End If

        If Label4.Text.Trim() = 0 Then
            commstr = " AND (CGST=0) AND (SGST=0)" & coml
        Else
            commstr = " AND ((CGST<>0) or (SGST<>0))" & coml
        End If
        If chk1.Checked Then
            str = "SELECT  item + ',' + subcategory + ',' + company AS item,ItemCode,cgst,sgst,tax,ISNULL(state, ''),batchcode,p_price " & _
            "FROM STOCKREPORT WHERE (status = 0) and category=@category"
        Else
            str = "SELECT DISTINCT  item + ',' + subcategory + ',' + company AS item,ItemCode,cgst,sgst,tax,ISNULL(state, ''),p_price " & _
             "FROM STOCKREPORT WHERE (status = 0) and category=@category"
        End If
        str = str & commstr
        Dim dafield As New SqlDataAdapter(str, con.dupcon)
        dafield.SelectCommand.Parameters.Add("@category", SqlDbType.VarChar, 250).Value = cmbcate.Text
        Dim dt As New DataTable
        dafield.Fill(dt)
        dgv.Rows.Clear()
        If dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1
                Dim roword As Integer = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(roword).Cells(0).Value = dt.Rows(i).Item(1)
                dgv.Rows(roword).Cells(1).Value = dt.Rows(i).Item(0)
                dgv.Rows(roword).Cells("colpprice").Value = dt.Rows(i)("p_price")
                If dt.Rows(i).Item(5).toupper = stateentrycomapny.Trim().ToUpper() Then
                    dgv.Rows(roword).Cells("colcgst2").Value = dt.Rows(i).Item(2)
                    dgv.Rows(roword).Cells("colsgst2").Value = dt.Rows(i).Item(3)
                    dgv.Rows(roword).Cells("coligst2").Value = 0
                Else
                    dgv.Rows(roword).Cells("colcgst2").Value = 0
                    dgv.Rows(roword).Cells("colsgst2").Value = 0
                    dgv.Rows(roword).Cells("coligst2").Value = dt.Rows(i).Item(4)
                End If
                If chk1.Checked Then
                    dgv.Rows(roword).Cells("colbatch").Value = dt.Rows(i).Item(6)
                End If

            Next
        End If

    End Sub

    ''' <summary>
    ''' The rate boxes are checked on any content click in dgv, before the column is tested. So even
    ''' clicks outside the transfer button can reset an invalid box to 0.
    ''' </summary>
    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If txtCST.Text = "" Or Not (IsNumeric(txtCST.Text)) Then
            MsgBox("Enter CGST", MsgBoxStyle.Information, "Assign CGST")
            txtCST.Text = 0
            txtCST.Focus()
            Exit Sub
        End If
        If txtsgst.Text = "" Or Not (IsNumeric(txtsgst.Text)) Then
            MsgBox("Enter SGST", MsgBoxStyle.Information, "Assign SGST")
            txtsgst.Text = 0
            txtsgst.Focus()
            Exit Sub
        End If
        If dgv.Columns(e.ColumnIndex).Name = "btntransfer" Then
            ' A click on the blank entry row has no item code and is ignored.
            If dgv.CurrentRow.Cells(0).Value = Nothing Then Exit Sub
            Dim roword As Integer
            Dim state As String = ""
            state = fetchcompanystate
            roword = dgv1.NewRowIndex
            dgv1.Rows.Add()
            Dim currow As Integer = dgv.CurrentRow.Index
            dgv1.Rows(roword).Cells("colitemcode").Value = dgv.Rows(currow).Cells(0).Value.ToString()
            dgv1.Rows(roword).Cells("colitem").Value = dgv.Rows(currow).Cells(1).Value.ToString()
            Dim oldpprice As Double = 0
            Dim newpprice As Double = 0
            Dim totalgst As Double = 0
            If Me.chkIncluding.Checked = True Then
                totalgst = Val(txtCST.Text) + Val(txtsgst.Text)
                oldpprice = Val(dgv.Rows(currow).Cells("colpprice").Value)
                newpprice = (100 + Val(totalgst)) / 100
                dgv1.Rows(roword).Cells("colpnewprice").Value = Val(oldpprice / newpprice)

            Else
                dgv1.Rows(roword).Cells("colpnewprice").Value = Val(dgv.Rows(currow).Cells("colpprice").Value)
            End If

            Try
                dgv1.Rows(roword).Cells("colbatchcode").Value = dgv.Rows(currow).Cells("colbatch").Value.ToString()
            Catch ex As NullReferenceException

            End Try
            dgv1.Rows(roword).Cells("colcgst").Value = txtCST.Text
            dgv1.Rows(roword).Cells("colsgst").Value = txtsgst.Text
            dgv1.Rows(roword).Cells("colstate").Value = cmbstate.Text
            If state.Trim().ToUpper() = cmbstate.Text.ToUpper().Trim() Then
                dgv1.Rows(roword).Cells("colcgst1").Value = txtCST.Text
                dgv1.Rows(roword).Cells("colsgst1").Value = txtsgst.Text
                dgv1.Rows(roword).Cells("coligst").Value = 0
            Else
                dgv1.Rows(roword).Cells("colcgst1").Value = 0
                dgv1.Rows(roword).Cells("colsgst1").Value = 0
                dgv1.Rows(roword).Cells("coligst").Value = txtsgst.Text
            End If
            ' The row is removed from dgv once its copy exists in dgv1, so an item is listed in
            ' only one grid at a time.
            dgv.Rows.Remove(dgv.CurrentRow)
        End If
    End Sub

    ''' <summary>
    ''' Moves the clicked dgv1 row back to dgv. Unlike Button1, the gross price here is rebuilt from
    ''' the current rate boxes, not from the rates stored in the row.
    ''' </summary>
    Private Sub dgv1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellContentClick
        If dgv1.Columns(e.ColumnIndex).Name = "btnretransfer" Then
            If dgv1.CurrentRow.Cells("Colitem").Value = Nothing Then Exit Sub
            ' roword1 is assigned here and not read anywhere below.
            Dim roword1 As Integer = dgv.Rows.Count
            Dim roword As Integer = dgv.NewRowIndex
            dgv.Rows.Add()
            dgv.Rows(roword).Cells(0).Value = dgv1.CurrentRow.Cells("colitemcode").Value
            dgv.Rows(roword).Cells(1).Value = dgv1.CurrentRow.Cells("colitem").Value
            If Me.chkIncluding.Checked = True Then
                Dim oldpprice As Double = 0
                Dim newpprice As Double = 0
                Dim totalgst As Double = 0
                totalgst = Val(txtCST.Text) + Val(txtsgst.Text)
                newpprice = Val(dgv1.CurrentRow.Cells("colpnewprice").Value)
                dgv.Rows(roword).Cells("colpprice").Value = newpprice * (100 + totalgst) / 100
            Else
                dgv.Rows(roword).Cells("colpprice").Value = Val(dgv1.CurrentRow.Cells("colpnewprice").Value)
            End If
            Try
                dgv.Rows(roword).Cells("colbatch").Value = dgv1.CurrentRow.Cells("colbatchcode").Value
            Catch ex As NullReferenceException

            End Try
            dgv1.Rows.Remove(dgv1.CurrentRow)
        End If
    End Sub

    ''' <summary>
    ''' A dgv1 holding only its blank row has Nothing in its first cell, and Nothing equals "" in
    ''' Visual Basic, so the message shows and nothing is written.
    ''' </summary>
    Private Sub btnsubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsubmit.Click
        If dgv1.Rows(0).Cells(0).Value = "" Then
            MsgBox("There is no data", MsgBoxStyle.Information, "Assign Data")
            Exit Sub
        End If
        Dim res As Integer
        For col As Integer = 0 To dgv1.Rows.Count - 2
            ' Each row is updated and logged in turn. res keeps only the last row's affected-row
            ' count, so that count alone decides whether the success message shows and dgv1 is
            ' cleared.
            res = updateGST(dgv1.Rows(col).Cells("colitemcode").Value, dgv1.Rows(col).Cells("colcgst").Value, dgv1.Rows(col).Cells("colsgst").Value, CStr(dgv1.Rows(col).Cells("colstate").Value).Trim().ToUpper(), dgv1.Rows(col).Cells("colbatchcode").Value, Val(dgv1.Rows(col).Cells("colpnewprice").Value))
            ' A row without a batch code is logged with a single space as its batch value.
            If dgv1.Rows(col).Cells("colbatchcode").Value = "" Then
                Dim batch1 As String = " "
                act.insertactivitydetails(Now.Date, (Now.TimeOfDay).ToString, UniversalMaster.UserName, dgv1.Rows(col).Cells("colitemcode").Value & " -" & dgv1.Rows(col).Cells("colcgst").Value & " - " & dgv1.Rows(col).Cells("colsgst").Value, "ADD GST-Entry", batch1, 0, " ")
            Else
                act.insertactivitydetails(Now.Date, (Now.TimeOfDay).ToString, UniversalMaster.UserName, dgv1.Rows(col).Cells("colitemcode").Value & " -" & dgv1.Rows(col).Cells("colcgst").Value & " - " & dgv1.Rows(col).Cells("colsgst").Value, "ADD GST-Entry", dgv1.Rows(col).Cells("colbatchcode").Value, 0, " ")
            End If
        Next
        If res > 0 Then
            MsgBox("Updated Successfully", MsgBoxStyle.Information, "Assign Data")
            dgv1.Rows.Clear()
        End If

    End Sub
    ''' <summary>
    ''' Without a batch code, every active row with that item code is updated. With one, only that
    ''' batch is updated. tax is stored as CGST + SGST: 9 and 9 give 18, and for another state 0
    ''' plus the IGST rate gives the IGST rate.
    ''' </summary>
    Function updateGST(ByVal itemcode As String, ByVal CGST As Double, ByVal SGST As String, ByVal state As String, ByVal batchcode As String, ByVal pprice As Double) As Integer
        Dim str As String
        If batchcode = "" Then
            str = "update STOCKREPORT set CGST=@CGST ,SGST=@SGST,tax=@tax,state=@state,p_price=@pprice where ItemCode=@itemcode and status=0 "
        Else
            str = "update STOCKREPORT set CGST=@CGST ,SGST=@SGST,tax=@tax,state=@state,p_price=@pprice where ItemCode=@itemcode and status=0 and batchcode=@batchcode"
        End If
        Dim cmd As New SqlCommand(str, con.sqlcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        cmd.Parameters.Add("@CGST", SqlDbType.Float).Value = CGST
        cmd.Parameters.Add("@SGST", SqlDbType.Float).Value = SGST
        ' SGST arrives as a String. Because CGST is a Double, + adds the two numerically here
        ' instead of joining them as text.
        cmd.Parameters.Add("@tax", SqlDbType.Float).Value = Val(CGST + SGST)
        cmd.Parameters.Add("@state", SqlDbType.VarChar, 100).Value = state
        cmd.Parameters.Add("@pprice", SqlDbType.Money, 100).Value = pprice
        If batchcode <> "" Then
            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = batchcode
        End If

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        ' Returns the number of rows changed. That is 0 when no active row matches the item code
        ' (and batch code, if one was given).
        Dim i As Integer = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Pressing Enter moves focus along a chain: state, CGST, SGST, then the select-all button,
    ''' then submit.
    ''' </summary>
    Private Sub cmbstate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbstate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCST.Focus()
        End If
    End Sub

    ''' <summary>
    ''' For the company's own state, both boxes are active and the second box is labelled SGST. For
    ''' any other state, the CGST box is disabled and set to 0, and the second box is relabelled
    ''' IGST. The transfer code relies on this when it fills coligst.
    ''' </summary>
    Private Sub cmbstate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbstate.SelectedIndexChanged
        Dim stateentrycomapny As String = ""
        stateentrycomapny = fetchcompanystate
        If stateentrycomapny.Trim().ToUpper() = cmbstate.Text.Trim().ToUpper() Then
            txtCST.Enabled = True
            Label2.Text = "Enter SGST"
        Else
            txtCST.Enabled = False
            txtCST.Text = 0
            Label2.Text = "Enter IGST"
        End If
    End Sub

    ''' <summary>
    ''' Switching batch mode reloads dgv through the category handler, because the query and its
    ''' columns change with chk1.
    ''' </summary>
    Private Sub chk1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk1.CheckedChanged
        cmbcate_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub txtCST_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCST.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtsgst.Focus()
        End If
    End Sub

    Private Sub txtCST_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCST.TextChanged

    End Sub

    Private Sub txtsgst_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsgst.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnselectall.Focus()
        End If
    End Sub

    Private Sub txtsgst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsgst.TextChanged

    End Sub

    Private Sub btnselectall_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnselectall.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnsubmit.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The caption follows the filter it selects, and the grid reloads for the current category, or
    ''' for all categories under "-All-".
    ''' </summary>
    Private Sub chkpur_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkpur.CheckedChanged
        If chkpur.Checked Then
            chkpur.Text = "Purchase"
        Else
            chkpur.Text = "OP"
        End If
        cmbcate_SelectedIndexChanged(sender, e)
    End Sub
End Class
