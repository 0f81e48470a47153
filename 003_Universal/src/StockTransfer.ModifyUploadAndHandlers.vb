' Modifies a saved stock transfer, pushes transfer rows to an online database, and moves focus
' between the entry fields on Enter and Escape. btnmodify_Click rewrites one transfer inside a
' single SqlTransaction on its own connection. It first feeds the stored detail rows to
' op.stockupdate2DUPLICATE, then calls st.deleteTransferdetails, st.updatemaster1,
' stockreductionduplicate and st.insertdetails1, each step gated on the count the previous step
' returned. The two online handlers set onlineflag to 1, run the local save or modify handler,
' then bulk-copy the joined detail rows read over dupcon into the stockreport table over
' sqlconweb. They finish by comparing row counts through getRowCount.
Imports System.Data.SqlClient

Partial Public Class StockTransfer
    Inherits System.Windows.Forms.Form

    Private Sub btnmodify_Click(sender As Object, e As EventArgs) Handles btnmodify.Click
        ' A new connection is built on every click so the transaction below owns it alone; both
        ' the success path and the Catch close it.
        Dim con1 As New SqlConnection(con.dupconstr())
        ' result, id and k are overwritten in their loops, so each later gate sees only the value
        ' from the last row processed.
        Dim i, ro, k, result, result1, id As Integer
        Dim trans As SqlTransaction

        '------------------------Activity log variable-----------------
        Dim currenttime, currentdate As DateTime
        Dim time As TimeSpan
        '------------------------------------------------------------

        If Not Usr.Right_To_Mod_Trn Then
            MsgBox("You Have No Rights To Modify Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If

        If txtTo.Text.Trim = "" Then
            MsgBox("Please enter the purpose", MsgBoxStyle.Information, "Information")
            txtTo.Clear()
            txtTo.Focus()
            Exit Sub
        End If
        ' A grid with one row counts as empty; the loops below stop at Rows.Count - 2, so the
        ' grid's final row is never read.
        If dgviewitem.RowCount = 1 Then
            MsgBox("Please enter any item to stock transfer", MsgBoxStyle.Information, "Information")
            cbocompany.Focus()
            Exit Sub
        End If

        Dim dt As New DataTable
        dt.Rows.Clear()
        ' The stored rows are read before the transaction starts, and fetchtranfer is given
        ' neither con1 nor trans.
        dt = fetchtranfer(lblid.Text.Trim.ToUpper)
        Dim transferqty As Integer
        Try

            '----------conection to databse-----------------------
            If con1.State = ConnectionState.Closed Then
                con1.Open()
            End If
            ' If Open throws, trans is still Nothing, which is why the Catch checks it before
            ' rolling back.
            trans = con1.BeginTransaction

            '---------------stock reduction------------------
            transferqty = 0
            ' With no stored rows the bound is -1 and the loop never runs, so result stays 0 and
            ' every gated step is skipped. The empty transaction still commits, no success message
            ' appears, and the activity log and form reset still run.
            transferqty = dt.Rows.Count - 1
            For r As Integer = 0 To transferqty
                ' Each stored row is passed column by column on the same connection and
                ' transaction; only the last call's return value survives in result.
                result = op.stockupdate2DUPLICATE(dt.Rows(r).Item(0), dt.Rows(r).Item(1), dt.Rows(r).Item(2), dt.Rows(r).Item(3), dt.Rows(r).Item(4), dt.Rows(r).Item(5), dt.Rows(r).Item(6), con1, trans)
            Next

            '--------------- delete all  data from transfer  details and insert updated data same id--------------------
            If result >= 1 Then
                ' This runs only when the last row's call returned at least 1; the counts from
                ' earlier rows are never checked.
                ro = st.deleteTransferdetails(lblid.Text.Trim.ToUpper, con1, trans)
            End If

            '---------------------update master table data---------
            If ro > 0 Then
                ' The final argument doubles the CGST total, e.g. "45.5" gives 91. Non-numeric
                ' text makes CDbl throw, which lands in the Catch and rolls everything back.
                result1 = st.updatemaster1(lblid.Text.Trim.ToUpper, txtTo.Text.Trim.ToUpper, dtp1.Value.ToShortDateString, txtToName.Text.Trim.ToUpper(), txtAddress.Text.Trim.Trim, txtTransporter.Text.Trim, txtTransporterNo.Text.Trim, txtTotCgst.Text, txtTotSgst.Text, txtTotTaxable.Text, txtTotValue.Text, Val(CDbl(txtTotCgst.Text) * 2), con1, trans)
            End If

            If result1 > 0 Then
                Dim btachstock As Double
                btachstock = op.gettransferqtyduplicate(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim, cboSubcat.Text.Trim.ToUpper, lblid.Text.Trim, txtcode.Text.Trim, con1, trans)

                ' The grid is the new content of the transfer. Each row's quantity is taken from
                ' stock, and id ends up holding the count for the last row only. If row 3 of 3
                ' matches nothing, id is 0 and the whole change is undone; a miss on row 1 alone
                ' goes unnoticed.
                For i = 0 To dgviewitem.Rows.Count - 2
                    '------enter insert details -----------
                    id = stockreductionduplicate(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colqty").Value, dgviewitem.Rows(i).Cells("colrack").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colSubcategory").Value, dgviewitem.Rows(i).Cells("colitemcode").Value, con1, trans)
                Next
                If id = 0 Then
                    ' Thrown inside the Try, so the Catch shows this text and the rollback also
                    ' undoes the earlier delete and master update.
                    Throw New Exception("No stock found for the selected rack and batch code")
                End If
            End If
            '------------------update details ----------------

            If id > 0 Then
                For i = 0 To dgviewitem.Rows.Count - 2
                    Dim hsncode As String = ""
                    ' fetchhsn gets neither con1 nor trans, so this lookup is not part of the
                    ' transaction.
                    hsncode = fetchhsn(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)
                    ' Each grid row is written under the same transfer id, date and financial
                    ' year, with the row's own slno and tax values.
                    k = st.insertdetails1(lblid.Text.Trim.ToUpper, dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colrack").Value, dtp1.Value.ToShortDateString, dgviewitem.Rows(i).Cells("colqty").Value, txtfyear.Text.Trim, dgviewitem.Rows(i).Cells("colSubcategory").Value, Val(dgviewitem.Rows(i).Cells("colTaxper").Value), dgviewitem.Rows(i).Cells("colitemcode").Value, dgviewitem.Rows(i).Cells("colslno").Value, dgviewitem.Rows(i).Cells("colCgstAmt").Value, dgviewitem.Rows(i).Cells("colSgstAmount").Value, hsncode, dgviewitem.Rows(i).Cells("colPrice").Value, dgviewitem.Rows(i).Cells("colTaxable").Value, dgviewitem.Rows(i).Cells("colTotVal").Value, Val(dgviewitem.Rows(i).Cells("colcgstper").Value), Val(dgviewitem.Rows(i).Cells("colsgstper").Value), con1, trans)
                Next
            End If

            ' The commit runs whenever no exception occurred, even if a gate above skipped the
            ' later steps.
            trans.Commit()
            ' Success is reported only from the last insert's count.
            If k > 0 Then

                MsgBox("Successfully modified", MsgBoxStyle.Information, "Stock Transfer modification")
            End If
            con1.Close()

            ' The online modify handler sets onlineflag to 1 so that this reset is skipped and
            ' lblid and the grid still hold the transfer for the upload that follows.
            If onlineflag = 0 Then
                btnrefresh_Click(sender, e)
                btnmodify.Enabled = False
                btnsave.Enabled = True
                btnonline_modify.Enabled = False
                btnonlinesave.Enabled = True

                StockTransfer_Load(sender, e)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            ' Rolling back undoes every write made through con1 in this click.
            If trans IsNot Nothing Then trans.Rollback()
            con1.Close()
            Exit Sub
        End Try

        '-------------------------Activity log -----------------------
        For i = 0 To dgviewitem.Rows.Count - 2


            ' The logging sits outside the Try and runs only when no exception was caught, since
            ' the Catch exits. The quantity is joined to the unit label, e.g. 5 and "(unit)" give
            ' "5(unit)".
            act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString(), username, dgviewitem.Rows(i).Cells("colItem").Value & "  " & dgviewitem.Rows(i).Cells("colSubcategory").Value, dgviewitem.Rows(i).Cells("colqty").Value & lblQty.Text & "  Item(s) Transfferd using Stock Transfer Modified ", dgviewitem.Rows(i).Cells("colitemcode").Value, 0, "Purpose:" & txtTo.Text & " " & ":" & ":" & " " & "With Transfer Id:" & lblid.Text)

        Next
        '---------------------------------------------------------------

    End Sub
    ''' <summary>
    ''' Enter moves forward through txtTo, dtp1, the company, item, subcategory and batch boxes,
    ''' then quantity, rack, tax and btnAdd; Escape steps back along the same chain.
    ''' </summary>
    Private Sub txtTo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTo.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtp1.Focus()
        End If
    End Sub


    Private Sub dtp1_KeyDown(sender As Object, e As KeyEventArgs) Handles dtp1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' When ComboBoxEx1 is shown, it takes the place of the company box as the next stop.
            If ComboBoxEx1.Visible Then ComboBoxEx1.Focus() Else cbocompany.Focus()

        End If

        If e.KeyCode = Keys.Escape Then
            txtTo.Focus()
        End If
    End Sub

    Private Sub cbocompany_KeyDown(sender As Object, e As KeyEventArgs) Handles cbocompany.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboitem.Focus()
        End If

        If e.KeyCode = Keys.Escape Then
            dtp1.Focus()
        End If
    End Sub

    Private Sub cboitem_KeyDown(sender As Object, e As KeyEventArgs) Handles cboitem.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboSubcat.Focus()


        End If

        If e.KeyCode = Keys.Escape Then
            cbocompany.Focus()
        End If
    End Sub


    Private Sub cbobcode_KeyDown(sender As Object, e As KeyEventArgs) Handles cbobcode.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtQty.Focus()

        End If

        ' Escape from the batch box returns to the item box, not the subcategory box.
        If e.KeyCode = Keys.Escape Then
            cboitem.Focus()
        End If
    End Sub

    Private Sub txtQty_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQty.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtrack.Focus()

        End If

        If e.KeyCode = Keys.Escape Then
            cbobcode.Focus()
        End If
    End Sub

    Private Sub txtrack_KeyDown(sender As Object, e As KeyEventArgs) Handles txtrack.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTax.Focus()

        End If

        If e.KeyCode = Keys.Escape Then
            txtQty.Focus()
        End If
    End Sub

    Private Sub txtsearchpno_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsearchpno.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnsearch.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Subtracts qty from every active stockreport row with the given rack, batch code and item
    ''' code, e.g. 25 in stock less 10 leaves 15. It uses the caller's connection and transaction
    ''' and returns the number of rows changed. btnmodify_Click treats a return of 0 as "no stock
    ''' found".
    ''' </summary>
    Public Function stockreductionduplicate(company As String, item As String, qty As Double, rack As String, bcode As String, subcategory As String, itemcode As String, con1 As SqlConnection, trans As SqlTransaction) As Integer
        '------------------query----------------
        Dim cmd As SqlCommand
        cmd = New SqlCommand("update stockreport set qty=(qty-@qty) where rack=@rack and batchcode=@batchcode and status=0 and itemcode=@itemcode", con1, trans)


        Dim issueqty As SqlParameter = cmd.Parameters.Add("@qty", SqlDbType.Float, 300)
        issueqty.Value = qty



        Dim itemname As SqlParameter = cmd.Parameters.Add("@item", SqlDbType.VarChar, 500)
        itemname.Value = item

        Dim rack1 As SqlParameter = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 500)
        rack1.Value = rack


        Dim compname As SqlParameter = cmd.Parameters.Add("@company", SqlDbType.VarChar, 500)
        compname.Value = company
        Dim batchcode As SqlParameter = cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500)
        batchcode.Value = bcode

        Dim subcatselect As SqlParameter = cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500)
        subcatselect.Value = subcategory

        Dim itemcodesearch As SqlParameter = cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100)
        itemcodesearch.Value = itemcode

        Dim res As Integer = cmd.ExecuteNonQuery()
        Return res

    End Function


    Private Sub cboSubcat_KeyDown(sender As Object, e As KeyEventArgs) Handles cboSubcat.KeyDown
        If e.KeyCode = Keys.Enter Then
            cbobcode.Focus()


        End If

        If e.KeyCode = Keys.Escape Then
            cboitem.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Refills the batch list from the item code already in txtcode without looking the code up
    ''' again. It selects the first entry so the batch box is not left blank whenever codes exist.
    ''' </summary>
    Private Sub cboSubcat_Leave(sender As Object, e As EventArgs) Handles cboSubcat.Leave
        '------------------------------Bcode-----------------  
        Dim strarry As New ArrayList
        cbobcode.Text = ""
        cbobcode.Items.Clear()

        ' The list is cleared above first, so codes from the previous subcategory never mix with
        ' the new ones.
        strarry = fetch_Bcode_dup(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cboSubcat.Text.Trim.ToUpper, txtcode.Text.Trim)
        Dim i As Integer
        For i = 0 To strarry.Count - 1
            cbobcode.Items.Add(strarry(i))

        Next
        If cbobcode.Items.Count > 0 Then
            cbobcode.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Looks up txtcode again before loading batch codes, because both fetch_Bcode_dup and
    ''' getsalesUnit read it. Unlike the Leave handler, it leaves the batch box unselected.
    ''' </summary>
    Private Sub cboSubcat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSubcat.SelectedIndexChanged
        '------------------------------batch code setting-------------    
        Dim strarry As New ArrayList
        cbobcode.Text = ""
        cbobcode.Items.Clear()
        txtcode.Text = fetchitemcode(cbocompany.Text.Trim, cboitem.Text.Trim, cboSubcat.Text.Trim)
        strarry = fetch_Bcode_dup(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cboSubcat.Text.Trim.ToUpper, txtcode.Text.Trim)
        Dim i As Integer
        For i = 0 To strarry.Count - 1
            cbobcode.Items.Add(strarry(i))

        Next
        ' lblQty ends up as the unit in brackets, e.g. "(unit)"; the activity log later joins it
        ' to each quantity.
        lblQty.Text = "(" & getsalesUnit(cboitem.Text.Trim, cbocompany.Text.Trim, cboSubcat.Text.Trim, txtcode.Text.Trim) & ")"

    End Sub
    ''' <summary>
    ''' Reads the purchase unit for a company, item and subcategory. When several rows match, the
    ''' last one read wins; with no match the result is an empty string.
    ''' </summary>
    Public Function getpurchaesUnit(item As String, company As String, subcategory As String) As String
        Dim unit As String = ""
        Dim cmd3 As New SqlCommand("select punit from itemmaster where  status=0 and company=@company and item=@item and subcategory=@subcategory", dupcon)
        Dim searchcom3 As SqlParameter = cmd3.Parameters.Add("@company", SqlDbType.VarChar, 200)
        searchcom3.Value = company

        Dim searchsubcategory As SqlParameter = cmd3.Parameters.Add("@subcategory", SqlDbType.VarChar, 200)
        searchsubcategory.Value = subcategory

        Dim searchitem As SqlParameter = cmd3.Parameters.Add("@item", SqlDbType.VarChar, 200)
        searchitem.Value = item

        ' The connection is opened here only if closed, and the method always closes it again
        ' afterwards.
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If

        Dim reader As SqlDataReader
        reader = cmd3.ExecuteReader
        While reader.Read
            unit = reader.Item(0)
        End While
        reader.Close()
        dupcon.Close()

        Return unit

    End Function


    ''' <summary>
    ''' Only the item code narrows this query, so the sales unit depends on txtcode being current.
    ''' The last matching row wins, and no match gives an empty string.
    ''' </summary>
    Public Function getsalesUnit(item As String, company As String, subcategory As String, itemcode As String) As String
        Dim unit As String = ""
        Dim cmd3 As New SqlCommand("select sunit from itemmaster where  status=0 and itemcode=@itemcode", dupcon)
        Dim searchcom3 As SqlParameter = cmd3.Parameters.Add("@company", SqlDbType.VarChar, 200)
        searchcom3.Value = company

        Dim searchsubcategory As SqlParameter = cmd3.Parameters.Add("@subcategory", SqlDbType.VarChar, 200)
        searchsubcategory.Value = subcategory

        Dim searchitem As SqlParameter = cmd3.Parameters.Add("@item", SqlDbType.VarChar, 200)
        searchitem.Value = item

        Dim searchitemcode As SqlParameter = cmd3.Parameters.Add("@itemcode", SqlDbType.VarChar, 200)
        searchitemcode.Value = itemcode

        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If

        Dim reader As SqlDataReader
        reader = cmd3.ExecuteReader
        While reader.Read
            unit = reader.Item(0)
        End While
        reader.Close()
        dupcon.Close()

        Return unit

    End Function

    Private Sub txtrack_TextChanged(sender As Object, e As EventArgs) Handles txtrack.TextChanged
    End Sub

    Private Sub txtTax_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTax.KeyDown

        If e.KeyCode = Keys.Enter Then
            btnAdd.Focus()

        Else
            If e.KeyCode = Keys.Escape Then
                txtrack.Focus()
            End If
        End If
    End Sub

    Private Sub txtTax_TextChanged(sender As Object, e As EventArgs) Handles txtTax.TextChanged

    End Sub

    Private Sub btnAdd_KeyDown(sender As Object, e As KeyEventArgs) Handles btnAdd.KeyDown
        If e.KeyCode = Keys.Enter Then
            ComboBoxEx1.Focus()

        End If
    End Sub

    Private Sub txtTo_TextChanged(sender As Object, e As EventArgs) Handles txtTo.TextChanged

    End Sub

    Private Sub dtp1_ValueChanged(sender As Object, e As EventArgs) Handles dtp1.ValueChanged

    End Sub

    Private Sub ComboBoxEx1_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxEx1.KeyDown
        If e.KeyCode = Keys.Enter Then
            cbobcode.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            dtp1.Focus()
        End If
    End Sub

    Private Sub ComboBoxEx1_Leave(sender As Object, e As EventArgs) Handles ComboBoxEx1.Leave
        cbobcode.Focus()
    End Sub
    ''' <summary>
    ''' Returns the item code of the first active stock row for the company, item and subcategory.
    ''' It returns Nothing when no row matches or the value is null. Fill opens dupcon itself when
    ''' it is closed and closes it again.
    ''' </summary>
    Public Function fetchitemcode(ByVal company As String, ByVal item As String, ByVal subcat As String) As String
        Dim dt As New DataTable
        Dim cmd As New SqlDataAdapter("select itemcode from StockReport where company=@company and item=@item and subcategory=@subcategory and status=0", dupcon)
        cmd.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcat
        cmd.Fill(dt)

        Dim stck As String
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0).Item(0)) Then
                stck = dt.Rows(0).Item(0)

            End If
        End If
        Return stck

    End Function
    Private Sub ComboBoxEx1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEx1.SelectedIndexChanged
        ' The entry text is split on commas as item, subcategory, company; e.g. "A,B,C" gives item
        ' A, subcategory B and company C.
        Dim value As String = ComboBoxEx1.Text
        Dim values() As String
        values = value.Split(",")

        ' Text with fewer than three comma-separated parts makes this index throw.
        com33 = values(2)
        itm33 = values(0)
        subcat33 = values(1)

        ' The item code is fetched before the batch list and unit are loaded, since both depend on
        ' txtcode.
        txtcode.Text = fetchitemcode(com33, itm33, subcat33)
        cbocompany.Text = com33
        cboitem.Text = itm33
        cboSubcat.Text = subcat33
        Dim strarry As New ArrayList
        '------------------------------Bcode-----------------  
        cbobcode.Text = ""
        cbobcode.Items.Clear()
        strarry = fetch_Bcode_dup(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cboSubcat.Text.Trim.ToUpper, txtcode.Text.Trim)
        Dim i As Integer
        For i = 0 To strarry.Count - 1
            cbobcode.Items.Add(strarry(i))

        Next
        If cbobcode.Items.Count > 0 Then
            cbobcode.SelectedIndex = 0
        End If
        lblQty.Text = "(" & getsalesUnit(cboitem.Text.Trim, cbocompany.Text.Trim, cboSubcat.Text.Trim, txtcode.Text.Trim) & ")"
    End Sub

    Private Sub btnonlinesave_Click(sender As Object, e As EventArgs) Handles btnonlinesave.Click
        ' Setting the flag before the save handler runs lets the handlers in this class skip their
        ' form reset. That keeps the transfer id in lblid readable below.
        onlineflag = 1  '-------------1 for online,0 for to be online 
        btnsave_Click(sender, e)

        Dim id As String = ""
        id = lblid.Text.Trim.ToUpper
        Dim transid As Integer = 0
        Dim cmd As SqlDataAdapter
        Dim dtab As DataTable
        Dim tablename As String
        tablename = "stockreport"
        ' Each detail row of the transfer is joined to its stock row by item code and batch code.
        ' CGST and SGST are each half the tax rate, e.g. 18 gives 9 and 9. The state is a fixed
        ' literal.
        Dim cmdtext As String = "SELECT        t.itemcode, t.company, t.item, t.qty, t.rack, t.taxper AS tax, s.s_price AS s_sprice, s.w_s_price, s.p_price, s.ventor, t.bcode AS batchcode, s.category, t.subcategory, s.comm, s.wcomm, s.mrp,s.PRate, 'KERALA' as state, t.taxper/2 as CGST,t.taxper/2 as SGST, t.id AS tid, t.tdate AS trans_date from STOCKTRANSFERDETAILS AS t INNER JOIN STOCKREPORT AS s ON s.ItemCode = t.itemcode AND t.bcode = s.batchcode  WHERE        (s.status=0 and t.status=0 and t.id = @id)"
        cmd = New SqlDataAdapter(cmdtext, dupcon)
        cmd.SelectCommand.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        dtab = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If

        cmd.Fill(dtab)
        dupcon.Close()
        ' transid is the number of rows read locally, fixed before any upload, and is the figure
        ' the online count must match.
        transid = dtab.Rows.Count

        Label9.Text = "Please wait to upload...."
        Label9.ForeColor = Color.Red

        If dtab.Rows.Count > 0 Then
            ' Only the first row's item code is checked for null before the upload.
            If Not IsDBNull(dtab.Rows(0).Item(0)) Then

                If sqlconweb.State = ConnectionState.Closed Then
                    sqlconweb.Open()
                End If
                ' No column mappings are set, so SqlBulkCopy matches columns by position. The
                ' SELECT's column order must therefore line up with the online stockreport table.
                Dim bulkcopy As New SqlBulkCopy(sqlconweb)
                Try
                    bulkcopy.DestinationTableName = tablename
                    bulkcopy.WriteToServer(dtab)
                Catch ex As Exception
                    MsgBox(ex.Message)
                    onlineflag = 0
                    ' Exiting here still runs the Finally, so the bulk copy and web connection are
                    ' closed before returning.
                    Exit Sub
                Finally
                    bulkcopy.Close()
                    sqlconweb.Close()
                End Try

            End If
        End If

        dupcon.Close()
        ' This counts the online rows carrying this transfer id. Only an exact match with the rows
        ' read locally, of a transfer that was saved, refreshes the form. The flag is cleared in
        ' either case.
        If transid > 0 AndAlso transid = getRowCount(lblid.Text) Then
            Label9.ForeColor = Color.Green
            Label9.Text = transid & " Records Uploaded to the Online Server"
            onlineflag = 0
            btnrefresh_Click(sender, e)
            StockTransfer_Load(sender, e)
        End If
        onlineflag = 0

    End Sub

    ''' <summary>
    ''' Counts the online StockReport rows with the given transfer id, opening sqlconweb when closed
    ''' and closing it afterwards.
    ''' </summary>
    Public Function getRowCount(ByVal tid As String) As Integer
        Dim res As Integer = 0
        Dim cmd As New SqlCommand("Select Count(tid) from StockReport where tid=@tid", sqlconweb)
        Dim tid1 As SqlParameter = cmd.Parameters.Add("@tid", SqlDbType.VarChar, 100)
        tid1.Value = tid

        If sqlconweb.State = ConnectionState.Closed Then
            sqlconweb.Open()
        End If

        res = cmd.ExecuteScalar

        sqlconweb.Close()

        Return res
    End Function

    Private Sub btnonline_modify_Click(sender As Object, e As EventArgs) Handles btnonline_modify.Click
        onlineflag = 1
        ' The upload below runs whatever the modify outcome, because btnmodify_Click reports its
        ' own errors and returns nothing. After a rollback, the rows sent are the unchanged local
        ' ones.
        btnmodify_Click(sender, e)

        Dim id As String = ""
        id = lblid.Text.Trim.ToUpper
        Dim transid As Integer = 0
        Dim cmd As SqlCommand
        Dim cmd2 As SqlDataAdapter
        Dim dtab As DataTable
        Dim tablename As String

        tablename = "stockreport"

        '----------------- Delete data from Online --------
        cmd = New SqlCommand("delete from  " & tablename & " where tid = @tid  ", sqlconweb)
        cmd.Parameters.Add("@tid", SqlDbType.VarChar, 100).Value = id
        If sqlconweb.State = ConnectionState.Closed Then
            sqlconweb.Open()
        End If
        cmd.ExecuteNonQuery()
        sqlconweb.Close()
        '--------------------------------------------------

        '------------------- Transfer Data to  from updated values to StockReport and StockreporDetails -----------  

        Dim cmdtext As String = "SELECT        t.itemcode, t.company, t.item, t.qty, t.rack, t.taxper AS tax, s.s_price AS s_sprice, s.w_s_price, s.p_price, s.ventor, t.bcode AS batchcode, s.category, t.subcategory, s.comm, s.wcomm, s.mrp,s.PRate, 'KERALA' as state, t.taxper/2 as CGST,t.taxper/2 as SGST, t.id AS tid, t.tdate AS trans_date from STOCKTRANSFERDETAILS AS t INNER JOIN STOCKREPORT AS s ON s.ItemCode = t.itemcode AND t.bcode = s.batchcode  WHERE        (s.status=0 and t.status=0 and t.id = @id)"

        cmd2 = New SqlDataAdapter(cmdtext, dupcon)
        cmd2.SelectCommand.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        dtab = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If


        cmd2.Fill(dtab)
        dupcon.Close()
        transid = dtab.Rows.Count

        Label9.Text = "Please wait to upload...."
        Label9.ForeColor = Color.Red

        If dtab.Rows.Count > 0 Then
            If Not IsDBNull(dtab.Rows(0).Item(0)) Then
                If sqlconweb.State = ConnectionState.Closed Then
                    sqlconweb.Open()
                End If
                Dim bulkcopy As New SqlBulkCopy(sqlconweb)
                Try
                    bulkcopy.DestinationTableName = tablename
                    bulkcopy.WriteToServer(dtab)
                Catch ex As Exception
                    MsgBox(ex.Message)
                    onlineflag = 0
                    Exit Sub
                Finally
                    bulkcopy.Close()
                    sqlconweb.Close()
                End Try

            End If

        End If
        dupcon.Close()

        ' There is no zero check here: with no local rows and nothing left online, 0 equals 0 and
        ' the form still resets.
        If transid = getRowCount(lblid.Text) Then
            Label9.ForeColor = Color.Green
            Label9.Text = transid & " Records Modified to the Online Server"
            onlineflag = 0
            btnrefresh_Click(sender, e)
            btnmodify.Enabled = False
            btnsave.Enabled = True
            btnonline_modify.Enabled = False
            btnonlinesave.Enabled = True
            StockTransfer_Load(sender, e)
        End If
        onlineflag = 0

    End Sub

End Class
