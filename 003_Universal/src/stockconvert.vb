' Converts part of one stocked batch into batches of other items, using the stockreport and
' itemmaster tables in SQL Server. Choosing a target item in the combo fills in its item code,
' batch list and unit. Each Add checks the entry against the source quantity in lblqty and adds a
' grid row. Save subtracts the grid's total from the source batch named by lblbatch and lblcode,
' then adds each row's Nos to its target batch and logs an activity. Every query uses con.dupcon,
' which each method opens if it is closed.
Imports System.Data.SqlClient
Public Class stockconvert
    ''' <summary>
    ''' com33, itm33 and subcat33 hold the three comma-separated parts of the selected combo text;
    ''' cunit holds the target item's unit, which txteach_Leave reads to choose between multiplying
    ''' and dividing.
    ''' </summary>
    Public com33, itm33, subcat33, cunit As String
    Dim con As New connection
    Dim act As New activityclass
    Dim username As String


    ''' <summary>
    ''' The selection handler splits the displayed Item text on commas and reads three parts, so
    ''' each entry must read item, subcategory, company in that order.
    ''' </summary>
    Private Sub stockconvert_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        username = UniversalMaster.UserName

        Dim ARR As New ArrayList
        ARR = fetchTotItem()
        ComboBoxEx1.DataSource = ARR
        ComboBoxEx1.DisplayMember = "Item"
    End Sub

    ''' <summary>
    ''' Lists active (status 0) batch codes in stockreport for the code in txtcode, as autocomplete
    ''' for txtbatch. A SqlException is swallowed, so the caller gets whatever was read before it,
    ''' possibly an empty collection.
    ''' </summary>
    Function autocompletebatch() As AutoCompleteStringCollection
        Dim arr As New AutoCompleteStringCollection
        arr.Clear()
        Try

            Dim sqlcmd As New SqlCommand("select batchcode from StockReport where  status=0 and itemcode=@itemcode ", con.dupcon)

            If (con.dupcon.State = ConnectionState.Closed) Then
                con.dupcon.Open()
            End If
            sqlcmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = txtcode.Text.Trim()

            Dim reader As SqlDataReader = sqlcmd.ExecuteReader()
            While reader.Read
                arr.Add(reader(0))
            End While
            reader.Close()
            con.dupcon.Close()
        Catch ex As SqlException

        End Try
        Return arr

    End Function

    ''' <summary>
    ''' Returns the first active item code that matches company, item and subcategory; with no row
    ''' or a null value the function ends without Return, so it yields Nothing and txtcode shows
    ''' empty.
    ''' </summary>
    Function fetchitemcode(company As String, item As String, subcat As String) As String
        Dim dt As New DataTable
        Dim sqladap As New SqlDataAdapter("select itemcode from itemmaster where company=@company and item=@item and subcategory=@subcategory and status=0", con.dupcon)
        sqladap.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        sqladap.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        sqladap.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcat
        sqladap.Fill(dt)
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0)(0)) Then
                Return dt.Rows(0)(0)
            End If
        End If
    End Function

    Private Sub ComboBoxEx1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxEx1.SelectedIndexChanged
        ' For example "Pen,Blue,Maker" gives itm33 Pen, subcat33 Blue and com33 Maker; text with
        ' fewer than three parts throws IndexOutOfRangeException here.
        Dim vicomitemsubcatcode() As String = ComboBoxEx1.Text.Split(","c)
        com33 = vicomitemsubcatcode(2)
        itm33 = vicomitemsubcatcode(0)
        subcat33 = vicomitemsubcatcode(1)
        txtcode.Text = fetchitemcode(com33, itm33, subcat33)

        ' The batch box is cleared before the batch list and autocomplete are reloaded for the new
        ' item code, so a batch from the previous item is not kept.
        txtbatch.Text = ""
        cbobcode.DataSource = fetch_Bcode_dup("", "", "", txtcode.Text.Trim)
        Dim arrbatch As New AutoCompleteStringCollection
        arrbatch = autocompletebatch()
        txtbatch.AutoCompleteCustomSource = arrbatch


        Dim arruom As ArrayList
        arruom = fetch_uom("", "", "", txtcode.Text.Trim)
        ' The first unit row labels the quantity field and sets cunit, so the item code needs at
        ' least one active itemmaster row.
        lblnos.Text = "Qty(" & arruom(0) & ")"
        cunit = arruom(0) & ""
    End Sub

    ''' <summary>
    ''' Only itemcode filters the query; company, item and subcategory are accepted but unused.
    ''' </summary>
    Function fetch_uom(ByVal company As String, ByVal item As String, ByVal subcategory As String, ByVal itemcode As String) As ArrayList
        Dim arr As New ArrayList
        Dim sqlcommand As New SqlCommand("select sunit from itemmaster where  status=0 and itemcode=@itemcode ", con.dupcon)

        sqlcommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode

        If (con.dupcon.State = ConnectionState.Closed) Then
            con.dupcon.Open()
        End If

        Dim reader As SqlDataReader = sqlcommand.ExecuteReader()
        While reader.Read
            arr.Add(reader(0))
        End While
        reader.Close()
        con.dupcon.Close()
        Return arr
    End Function

    ''' <summary>
    ''' Handles the remove button column; the grid's last row is treated as the new-row placeholder
    ''' throughout this form.
    ''' </summary>
    Private Sub dgviewitem_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgviewitem.CellContentClick
        If dgviewitem.Columns(e.ColumnIndex).Name = "bntremove" Then
            Try
                ' Assigning the cell text to an Integer converts it; an empty cell throws
                ' InvalidCastException, which is caught without Exit Sub, so removal still goes
                ' ahead, while a null cell throws NullReferenceException and leaves.
                Dim intslno As Integer = dgviewitem.CurrentRow.Cells(1).Value.ToString
                If intslno = "" Then Exit Sub
            Catch ex As InvalidCastException
            Catch ex As NullReferenceException
                Exit Sub
            End Try
            ' A count of 1 means only the placeholder row is left.
            If dgviewitem.Rows.Count = 1 Then
                MsgBox("There are no records to remove", MsgBoxStyle.Information, "No records")
                Exit Sub
            End If
            If MsgBox("Do you want to remove this item", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                dgviewitem.Rows.Remove(dgviewitem.CurrentRow)
                ' Renumbers the second column 1..n over the remaining data rows, stopping before
                ' the placeholder.
                For i As Integer = 0 To dgviewitem.Rows.Count - 2
                    dgviewitem.Rows(i).Cells(1).Value = i + 1
                Next i
            Else
                Exit Sub
            End If

        End If
    End Sub

    ''' <summary>
    ''' Validation runs in order item, batch, cqty, Nos, focusing the first field that fails.
    ''' </summary>
    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        If ComboBoxEx1.Text.Trim = "" Then
            MsgBox("Please Select an item ", 64 + 0, "item")
            ComboBoxEx1.Focus()
            Exit Sub
        End If
        If cbobcode.Text.Trim = "" Then
            MsgBox("Please Select an batch ", 64 + 0, "batch")
            cbobcode.Focus()
            Exit Sub
        End If
        If txtcqty.Text.Trim = "" Then
            MsgBox("Please enter cqty ", 64 + 0, "cqty")
            txtcqty.Focus()
            Exit Sub
        End If
        If Not IsNumeric(txtcqty.Text.Trim) Then
            MsgBox("Please enter numer cqty ", 64 + 0, "cqty")
            txtcqty.Focus()
            Exit Sub
        End If
        If txtnos.Text.Trim = "" Then
            MsgBox("Please enter Nos ", 64 + 0, "Nos")
            txtnos.Focus()
            Exit Sub
        End If

        If Not IsNumeric(txtnos.Text.Trim) Then
            MsgBox("Please enter numer Nos ", 64 + 0, "Nos")
            txtnos.Focus()
            Exit Sub
        End If

        Dim toqty As Double = 0

        Dim exists As Integer = 0


        ' Confirms the chosen batch is an active stockreport row for this item code; the blank
        ' arguments are not used by that query.
        exists = existsduplicate("", "", "", cbobcode.Text.Trim(), "", txtcode.Text.Trim)
        If exists = 0 Then
            MsgBox("Batch Not Exist")
            cbobcode.Text = ""
            Exit Sub

        End If

        ' Adds up the quantities already queued, so the stock check covers every row together with
        ' the new entry.
        For i As Integer = 0 To dgviewitem.Rows.Count - 2
            toqty += dgviewitem.Rows(i).Cells("colcqty").Value
        Next

        ' Adding the Double to the text sums them as numbers. Example: lblqty 10, queued 6,
        ' entered 5 gives 11 > 10, so the entry is rejected and txtcqty is set to the remaining 4.
        If Val(toqty + txtcqty.Text) > Val(lblqty.Text) Then
            MsgBox("Qty to Convert exceed than current Stock")
            txtcqty.Text = Val(lblqty.Text) - toqty
            txteach.Text = ""
            txtnos.Text = ""
            Exit Sub
        End If

        dgviewitem.Enabled = True
        ' The index is read before Rows.Add because the add fills the placeholder at that index
        ' and moves the placeholder down.
        Dim newRowAddingIndex As Integer = dgviewitem.NewRowIndex
        dgviewitem.Rows.Add()
        dgviewitem.Rows(newRowAddingIndex).Cells("colslno").Value = dgviewitem.Rows.Count - 1
        dgviewitem.Rows(newRowAddingIndex).Cells("colItem").Value = ComboBoxEx1.Text.Trim
        dgviewitem.Rows(newRowAddingIndex).Cells("colitemcode").Value = txtcode.Text.Trim
        dgviewitem.Rows(newRowAddingIndex).Cells("colcqty").Value = txtcqty.Text
        dgviewitem.Rows(newRowAddingIndex).Cells("colnos").Value = txtnos.Text
        dgviewitem.Rows(newRowAddingIndex).Cells("colbcode").Value = cbobcode.Text

        For i As Integer = 0 To dgviewitem.Rows.Count - 2
            dgviewitem.Rows(i).Cells("colslno").Value = i + 1
        Next
        txtcqty.Text = ""
        txteach.Text = ""
        txtnos.Text = ""
    End Sub

    ''' <summary>
    ''' Only batchcode and itemcode filter the query; the other parameters are sent but unused. It
    ''' returns 1 when the first row's itemcode equals the argument and 0 otherwise, reading at most
    ''' one row. It closes the reader but not the connection.
    ''' </summary>
    Public Function existsduplicate(ByVal rack As String, ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal subcategory As String, ByVal itemcode As String) As Integer
        Dim existsdup As Integer
        Dim sqlcmdstock As String = "select itemcode,item,company,batchcode,rack ,landing_cost from stockreport where  batchcode=@batchcode and itemcode=@itemcode and status=0"
        Dim sqlstock As New SqlCommand(sqlcmdstock, con.dupcon)
        sqlstock.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        sqlstock.Parameters.Add("@subcategory", SqlDbType.VarChar, 300).Value = subcategory
        sqlstock.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        sqlstock.Parameters.Add("@rack", SqlDbType.VarChar, 300).Value = rack
        sqlstock.Parameters.Add("@batchcode", SqlDbType.VarChar, 300).Value = bcode
        sqlstock.Parameters.Add("@itemcode", SqlDbType.VarChar, 300).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim reader As SqlDataReader = sqlstock.ExecuteReader
        If reader.HasRows Then
            While reader.Read
                If itemcode = reader(0) Then
                    reader.Close()
                    existsdup = 1
                    Exit While
                Else
                    reader.Close()
                    existsdup = 0
                    Exit While

                End If
            End While
        Else
            reader.Close()
            existsdup = 0
        End If
        Return existsdup
    End Function
    ''' <summary>
    ''' Raises qty by qty × pcs on active rows matching batch and item code and returns the number
    ''' of rows changed, 0 if none match. Save passes pcs 1, so Nos 24 raises the stock by 24.
    ''' </summary>
    Public Function stockadd_duplicate(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal bcode As String, ByVal subcategory As String, ByVal pcs As Double, ByVal itemcode As String) As Integer
        Dim sqlcmdstock As String = "update stockreport set qty=(qty+@qty) where  batchcode=@batchcode and status=0 and itemcode=@itemcode"
        Dim sqlstock As New SqlCommand(sqlcmdstock, con.dupcon)
        Dim cmpy As SqlParameter
        Dim it, rk As SqlParameter
        Dim Tqty As SqlParameter = sqlstock.Parameters.Add("@qty", SqlDbType.Float, 300)
        Tqty.Value = Val(qty) * Val(pcs)
        it = sqlstock.Parameters.Add("@item", SqlDbType.VarChar, 500)
        it.Value = item
        rk = sqlstock.Parameters.Add("@rack", SqlDbType.VarChar, 500)
        rk.Value = rack
        cmpy = sqlstock.Parameters.Add("@company", SqlDbType.VarChar, 500)
        cmpy.Value = company
        sqlstock.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode
        sqlstock.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        sqlstock.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim ret As Integer = sqlstock.ExecuteNonQuery()
        con.dupcon.Close()
        Return ret
    End Function
    ''' <summary>
    ''' Mirrors stockadd_duplicate but subtracts. The only limit on the amount is the check against
    ''' lblqty in btnAdd_Click.
    ''' </summary>
    Public Function stockreductionduplicate(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal bcode As String, ByVal subcategory As String, ByVal pcs As Double, ByVal itemcode As String) As Integer
        Dim sqlcmdstock As String = "update stockreport set qty=(qty-@qty) where  batchcode=@batchcode and status=0 and itemcode=@itemcode"
        Dim sqlstock As New SqlCommand(sqlcmdstock, con.dupcon)
        Dim cmpy As SqlParameter
        Dim it, rk As SqlParameter
        Dim Tqty As SqlParameter = sqlstock.Parameters.Add("@qty", SqlDbType.Float, 300)
        Tqty.Value = Val(qty) * Val(pcs)
        it = sqlstock.Parameters.Add("@item", SqlDbType.VarChar, 500)
        it.Value = item
        rk = sqlstock.Parameters.Add("@rack", SqlDbType.VarChar, 500)
        rk.Value = rack
        cmpy = sqlstock.Parameters.Add("@company", SqlDbType.VarChar, 500)
        cmpy.Value = company
        sqlstock.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode
        sqlstock.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        sqlstock.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim ret As Integer = sqlstock.ExecuteNonQuery()
        con.dupcon.Close()
        Return ret
    End Function

    Private Sub btnsave_Click(sender As System.Object, e As System.EventArgs) Handles btnsave.Click
        Dim istrxn As Integer = 0
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim totcqty As Double = 0
        Dim itemexists As Integer = 0
        Dim toqunty As Integer = 0


        ' Sums colcqty over the data rows and runs the batch check per row; itemexists keeps the
        ' result of the last pass.
        For i = 0 To dgviewitem.Rows.Count - 2
            totcqty += dgviewitem.Rows(i).Cells("colcqty").Value
            itemexists = existsduplicate("", "", "", dgviewitem.Rows(i).Cells("colbcode").Value, "", dgviewitem.Rows(i).Cells("colitemcode").Value)
        Next

        If itemexists = 0 Then
            MsgBox("Batch Not Exist")
            Exit Sub
        End If


        ' The source batch is reduced once by the total; for example rows of 4 and 6 reduce it by
        ' 10.
        toqunty = stockreductionduplicate("", "", totcqty, "", lblbatch.Text, "", 1, lblcode.Text)

        ' Target batches are added to only if the reduction changed at least one row.
        If toqunty > 0 Then
            Dim cunits As String = lblitem.Text
            Dim ctotqty As Double = Convert.ToDouble(lblqty.Text)

            For j = 0 To dgviewitem.Rows.Count - 2
                ' Each target batch grows by the row's Nos, the figure txteach_Leave derives in
                ' the target unit, not by cqty; the log entry records the source quantity and the
                ' row's cqty.
                istrxn = stockadd_duplicate("", "", dgviewitem.Rows(j).Cells("colnos").Value, "", dgviewitem.Rows(j).Cells("colbcode").Value, "", 1, dgviewitem.Rows(j).Cells("colitemcode").Value)
                act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, username, "Converted " & cunits & " to " & dgviewitem.Rows(j).Cells("colItem").Value, "Convert Stock Qty- From StockReport Convertion ", dgviewitem.Rows(j).Cells("colitemcode").Value, ctotqty, "Added Qty ::  " & dgviewitem.Rows(j).Cells("colcqty").Value)
            Next
        End If

        ' istrxn holds the result of the last row's add, and the form closes only when that is
        ' positive.
        If istrxn > 0 Then
            MsgBox("Converted Successfully")
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Derives Nos from cqty and the per-unit figure: with unit NOS, cqty 2 and each 12 give 24;
    ''' with any other unit, cqty 24 and each 12 give 2.
    ''' </summary>
    Private Sub txteach_Leave(sender As Object, e As System.EventArgs) Handles txteach.Leave
        If txteach.Text <> "" Then
            If cunit.ToUpper = "NOS" Then
                txtnos.Text = Val(txtcqty.Text) * Val(txteach.Text)
            Else
                txtnos.Text = Val(txtcqty.Text) / Val(txteach.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus along item, batch, cqty, each and Add; Escape steps back.
    ''' </summary>
    Private Sub ComboBoxEx1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ComboBoxEx1.KeyDown
        If e.KeyCode = Keys.Enter Then
            cbobcode.Focus()
        End If
    End Sub

    Private Sub cbobcode_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cbobcode.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtcqty.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            ComboBoxEx1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Escape here keeps focus in txtcqty rather than stepping back.
    ''' </summary>
    Private Sub txtcqty_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtcqty.KeyDown
        If e.KeyCode = Keys.Enter Then
            txteach.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtcqty.Focus()
        End If
    End Sub

    Private Sub txteach_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txteach.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnAdd.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtcqty.Focus()
        End If
    End Sub
End Class
