' Manages an item master screen: it lists items in a grid, fills the edit fields when a row's
' select button is clicked, marks an item cancelled when its cancel button is clicked, and
' computes a selling price from unit price, commission and tax as the user presses Enter through
' the fields. Grid data comes from item.loaddgv or item.loaddgvduplicate_BATCH. Selecting a row
' consults item.Checkstockstatus, item.Checksale and pur.fetch_sp_mode before loading the fields
' for editing. Direct SQL runs over the shared con.dupcon connection, which each method opens only
' when closed and closes when done. A SqlException during refresh or the duplicate check disables
' UniversalMaster's menu, closes this form and returns to the login form with both fields blank.
Partial Public Class ItemsMaster
    Inherits System.Windows.Forms.Form

    Public Sub Checkitemduplicate(company As String, item As String)
        Try
            ' Looks up rows with the same company and item whose status is 0, passing both values
            ' as VarChar(100) parameters.
            Dim com As New SqlClient.SqlCommand("select * from itemmaster where company=@company and item=@item and status=0", con.dupcon)
            com.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
            com.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
            ' Opens the shared connection only when it is closed, because opening an already open
            ' SqlConnection throws.
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim dr As SqlClient.SqlDataReader
            dr = com.ExecuteReader
            If dr.HasRows Then
            Else
            End If
            ' The reader is closed before the connection, so con.dupcon is left closed for the
            ' next caller.
            dr.Close()
            con.dupcon.Close()
        Catch ex As SqlClient.SqlException
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()
        Catch ex As Exception

        End Try
        Return

    End Sub

    Private Sub txtPPrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txtSPrice.Text = ""
            ' Selling price is the unit price plus the commission and tax percentages of it, and
            ' Val reads blank or non-numeric text as 0. For example, up 100, commission 10 and tax
            ' 5 give 100 + 10 + 5 = 115.
            txtSPrice.Text = Val(txtup.Text) + ((Val(txtcom.Text) * Val(txtup.Text)) / 100) + ((Val(txtTax.Text) * Val(txtup.Text)) / 100)
            txtcom.Focus()
        End If

        ' Escape steps focus back to the item field.
        If e.KeyCode = Keys.Escape Then
            txtitem.Focus()
        End If
    End Sub

    Private Sub txtTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTax.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSPrice.Text = ""
            ' Uses the same price formula as the purchase-price handler, recomputed here so the
            ' price reflects a tax typed last; focus then moves to the selling price.
            txtSPrice.Text = Val(txtup.Text) + (Val(txtcom.Text) * Val(txtup.Text)) / 100 + (Val(txtTax.Text) * Val(txtup.Text)) / 100
            txtSPrice.Focus()
        End If
        ' Escape steps focus back to the commission field.
        If e.KeyCode = Keys.Escape Then
            txtcom.Focus()
        End If
    End Sub

    Private Sub txtCommission_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)


        ' Enter moves focus directly to btnEnter.
        If e.KeyCode = Keys.Enter Then
            btnEnter.Focus()
        End If
    End Sub
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            ' Clears the fields and reruns the form's load routine to rebuild the screen, then
            ' focuses the category box.
            clear()
            ItemMaster_Load(sender, e)
            Me.cbocatagory.Focus()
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
    Public Sub LoadGrid()
        Dim irow As Integer
        ' A null reference anywhere in the loop ends it silently, and the rows already added stay
        ' in the grid.
        Try
            Dim dt As New DataTable
            ' The grid is unbound first because Rows.Clear and Rows.Add cannot be used while a
            ' DataSource is set.
            dgv.DataSource = Nothing
            dgv.Rows.Clear()
            dt = item.loaddgv
            ' Each table row becomes one grid row. Table columns 2 and 3 go to cells 4 and 3, so
            ' the mapping is not positional, and the two rate columns get a % suffix for display.
            For j As Integer = 0 To dt.Rows.Count - 1


                ' NewRowIndex is read before Add because the added row takes that index and pushes
                ' the placeholder row down.
                irow = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(irow).Cells(1).Value = dt.Rows(j).Item(0)
                dgv.Rows(irow).Cells(2).Value = dt.Rows(j).Item(1)
                dgv.Rows(irow).Cells(4).Value = dt.Rows(j).Item(2)
                dgv.Rows(irow).Cells(3).Value = dt.Rows(j).Item(3)
                dgv.Rows(irow).Cells(5).Value = dt.Rows(j).Item(4)
                dgv.Rows(irow).Cells(6).Value = dt.Rows(j).Item(5) & "%"
                dgv.Rows(irow).Cells(7).Value = dt.Rows(j).Item(6) & "%"
                dgv.Rows(irow).Cells(8).Value = dt.Rows(j).Item(7)
                ' The last three cells are addressed by name; the wholesale and retail values come
                ' from the source columns wsper and rsper.
                dgv.Rows(irow).Cells("colhsn").Value = dt.Rows(j).Item(8)
                dgv.Rows(irow).Cells("colwsellng").Value = dt.Rows(j).Item("wsper")
                dgv.Rows(irow).Cells("colreper").Value = dt.Rows(j).Item("rsper")


            Next

        Catch ex As NullReferenceException

        End Try


    End Sub
    Public Sub LoadGridduplicate()
        Dim dt As New DataTable
        ' Binds the batch table directly, so its own columns define the grid, unlike LoadGrid's
        ' manual fill. DataSource is reset to Nothing first so the grid drops the old binding.
        dt = item.loaddgvduplicate_BATCH
        dgv.DataSource = Nothing
        dgv.Refresh()
        dgv.DataSource = dt
    End Sub
    Private Sub dgv_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        Try

            ' Only the select and cancel button columns react; clicks anywhere else fall through
            ' to Exit Sub.
            If Me.dgv.Columns(e.ColumnIndex).Name = "colbtnSelect" Then

                ' A blank select cell gives no usable row, so the screen is refreshed instead.
                If Me.dgv.CurrentRow.Cells("colbtnSelect").Value = "" Then
                    btnRefresh_Click(sender, e)
                    Exit Sub
                End If


                btnModify.Enabled = True
                btnRemove.Enabled = True
                btnEnter.Enabled = False
                txtcompany.Focus() 'allocating focus'
                Dim flag As Integer
                Dim check As Integer
                ' Both checks receive company, item, subcategory and item code from cells 3, 4, 5
                ' and 1, upper-cased. A result of 1 from either one takes the warning path.
                flag = item.Checkstockstatus((Me.dgv.CurrentRow.Cells(3).Value.ToString.ToUpper), (Me.dgv.CurrentRow.Cells(4).Value.ToString.ToUpper), (Me.dgv.CurrentRow.Cells(5).Value.ToString.ToUpper), (Me.dgv.CurrentRow.Cells(1).Value.ToString.ToUpper))
                check = item.Checksale((Me.dgv.CurrentRow.Cells(3).Value.ToString.ToUpper), (Me.dgv.CurrentRow.Cells(4).Value.ToString.ToUpper), (Me.dgv.CurrentRow.Cells(5).Value.ToString.ToUpper), (Me.dgv.CurrentRow.Cells(1).Value.ToString.ToUpper))
                If flag = 1 Or check = 1 Then
                    clear()
                    txtItemCode.Text = Me.dgv.CurrentRow.Cells(1).Value

                    ' On Yes the fields are loaded with chkmodi_store ticked. On No the edit
                    ' buttons are disabled and Enter is re-enabled, leaving the fields cleared
                    ' except the item code.
                    If MsgBox("Item already sold or item still in stock,do you want to continue?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        chkmodi_store.Visible = True
                        chkmodi_store.Checked = True
                        Label21.Visible = True
                        btnModify.Enabled = True
                        btnRemove.Enabled = True
                        btnEnter.Enabled = False
                        txtItemCode.Text = Me.dgv.CurrentRow.Cells(1).Value
                        cbocatagory.Text = Me.dgv.CurrentRow.Cells(2).Value
                        cbosubcategory.Text = Me.dgv.CurrentRow.Cells(5).Value
                        txtcompany.Text = Me.dgv.CurrentRow.Cells(3).Value
                        Dim itno As String
                        itno = Me.dgv.CurrentRow.Cells(1).Value
                        ' A stored mode of exactly "amt" ticks chksell_mode; any other value,
                        ' including a case difference, leaves it unticked.
                        Dim mode As String = pur.fetch_sp_mode(itno)
                        If mode = "amt" Then
                            chksell_mode.Checked = True
                        Else
                            chksell_mode.Checked = False
                        End If
                        txtitem.Text = Me.dgv.CurrentRow.Cells(4).Value
                        txtequatingqty.Text = Me.dgv.CurrentRow.Cells(8).Value
                        txtPunit.Text = Me.dgv.CurrentRow.Cells(7).Value
                        txtSunit.Text = Me.dgv.CurrentRow.Cells(6).Value
                        txthsn.Text = Me.dgv.CurrentRow.Cells(9).Value
                        ' DBNull cells become empty text; any other value is shown as it is.
                        txtwsper.Text = IIf(IsDBNull(Me.dgv.CurrentRow.Cells(10).Value) = True, "", Me.dgv.CurrentRow.Cells(10).Value)
                        txtRsper.Text = IIf(IsDBNull(Me.dgv.CurrentRow.Cells(11).Value) = True, "", Me.dgv.CurrentRow.Cells(11).Value)
                    Else
                        btnModify.Enabled = False
                        btnRemove.Enabled = False
                        btnEnter.Enabled = True
                        Exit Sub
                    End If
                Else
                    ' When neither check returns 1, the same fields load without a prompt, and
                    ' chkmodi_store is shown but its checked state is left unchanged.
                    chkmodi_store.Visible = True
                    Label21.Visible = True
                    btnModify.Enabled = True
                    btnRemove.Enabled = True
                    btnEnter.Enabled = False

                    txtItemCode.Text = Me.dgv.CurrentRow.Cells(1).Value
                    Dim itno As String
                    itno = Me.dgv.CurrentRow.Cells(1).Value
                    Dim mode As String = pur.fetch_sp_mode(itno)
                    If mode = "amt" Then
                        chksell_mode.Checked = True
                    Else
                        chksell_mode.Checked = False
                    End If

                    cbocatagory.Text = Me.dgv.CurrentRow.Cells(2).Value
                    cbosubcategory.Text = Me.dgv.CurrentRow.Cells(5).Value
                    txtcompany.Text = Me.dgv.CurrentRow.Cells(3).Value
                    txtitem.Text = Me.dgv.CurrentRow.Cells(4).Value
                    txtequatingqty.Text = Me.dgv.CurrentRow.Cells(8).Value
                    txtPunit.Text = Me.dgv.CurrentRow.Cells(7).Value
                    txtSunit.Text = Me.dgv.CurrentRow.Cells(6).Value
                    txthsn.Text = Me.dgv.CurrentRow.Cells(9).Value
                    txtwsper.Text = IIf(IsDBNull(Me.dgv.CurrentRow.Cells(10).Value) = True, "", Me.dgv.CurrentRow.Cells(10).Value)
                    txtRsper.Text = IIf(IsDBNull(Me.dgv.CurrentRow.Cells(11).Value) = True, "", Me.dgv.CurrentRow.Cells(11).Value)
                End If

            ElseIf Me.dgv.Columns(e.ColumnIndex).Name = "colbtnCancel" Then
                Dim state As Integer = 0
                If MsgBox("Are you sure want to cancel " & Me.dgv.CurrentRow.Cells("colItem").Value & " " & Me.dgv.CurrentRow.Cells("colnos").Value & " " & Me.dgv.CurrentRow.Cells("colSubCategory").Value, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' Cancelling only overwrites barcode with 'Cancel' on the status 0 row for
                    ' that code; the row is not deleted.
                    Dim com As New SqlClient.SqlCommand("update itemmaster set barcode='Cancel' where ItemCode=@itemcode and status=0", con.dupcon)
                    com.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = Me.dgv.CurrentRow.Cells("COLitemcode").Value.ToString.ToUpper.Trim
                    If con.dupcon.State = ConnectionState.Closed Then
                        con.dupcon.Open()
                    End If
                    state = com.ExecuteNonQuery
                    con.dupcon.Close()
                    ' The form is reloaded so the grid reflects the cancellation before the
                    ' confirmation appears.
                    Call ItemMaster_Load(sender, e)
                    MsgBox("Item Cancelled Sucessfully!")
                End If

            End If
            Exit Sub
        Catch ex As Exception
            ' When a cancel fails, the shared connection is closed so the next open starts from a
            ' closed state, and the error text is shown.
            If Me.dgv.Columns(e.ColumnIndex).Name = "colbtnCancel" Then
                con.dupcon.Close()
                MsgBox(ex.Message)
                Exit Sub
            End If
            ' When the select path fails, the core fields are still filled from the selected row;
            ' quantity, units and HSN are not set on this path.
            txtItemCode.Text = Me.dgv.CurrentRow.Cells(1).Value
            Dim itno As String
            itno = Me.dgv.CurrentRow.Cells(1).Value
            Dim mode As String = pur.fetch_sp_mode(itno)
            If mode = "amt" Then
                chksell_mode.Checked = True
            Else
                chksell_mode.Checked = False
            End If

            cbocatagory.Text = Me.dgv.CurrentRow.Cells(2).Value
            cbosubcategory.Text = Me.dgv.CurrentRow.Cells(5).Value
            txtcompany.Text = Me.dgv.CurrentRow.Cells(3).Value
            txtitem.Text = Me.dgv.CurrentRow.Cells(4).Value
            txtwsper.Text = IIf(IsDBNull(Me.dgv.CurrentRow.Cells(10).Value) = True, "", Me.dgv.CurrentRow.Cells(10).Value)
            txtRsper.Text = IIf(IsDBNull(Me.dgv.CurrentRow.Cells(11).Value) = True, "", Me.dgv.CurrentRow.Cells(11).Value)
        End Try


    End Sub

End Class
