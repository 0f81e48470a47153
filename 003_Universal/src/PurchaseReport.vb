' Lists purchase lines for a date range with optional filters and shows, for each line, the
' purchased, sold and remaining quantities, a stock value and a totals block. On load, LoadCmbs
' fills the dealer and batch combo boxes, and each list starts with a "< ALL>" entry; picking a
' dealer refills the batch list. btnShow_Click runs from its button or from any keystroke in the
' four text filters. It fetches grouped purchase rows, then calls the six-argument FetchP_Qty,
' FetchS_Qty and FetchStk_Qty for each row, and each of these runs its own scalar queries on the
' shared con.dupcon. Button1_Click, also reached by Ctrl+U, writes purchased minus sold from the
' filled grid back into stockreport.
Imports System.Data.SqlClient
Public Class PurchaseReport
    ''' <summary>
    ''' Every command in the form runs on con.dupcon. The ExecuteScalar and ExecuteNonQuery calls
    ''' need it open already, and LoadCmbs opens it during Load when it is closed.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' The combo's Name picks the query: "cmbDist" gets the distinct dealers, and any other box
    ''' gets the batch codes of the dealer currently in cmbDist.Text. Index 0 is always "&lt;
    ''' ALL&gt;", which btnShow_Click treats as no filter.
    ''' </summary>
    Private Sub LoadCmbs(ByVal cmbBox As ComboBox)
        Dim qry As String
        If cmbBox.Name = "cmbDist" Then
            qry = "SELECT DISTINCT Dealer FROM PURCHASEMASTER WHERE (status = 0)"
        Else
            qry = "SELECT  d.bcode FROM  PURCHASEDETAILS AS d INNER JOIN PURCHASEMASTER AS h ON h.PurchaseNo = d.PurchaseNo WHERE (d.status = 0) AND (h.Dealer = @dealer) and h.status=0"
        End If
        ' ExecuteReader needs con.dupcon open; it is opened here when closed and left open.
        Dim selectCmd As New SqlCommand(qry, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        ' Added in both branches, but only the batch query references it, so the dealer query
        ' ignores the value.
        selectCmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 500).Value = cmbDist.Text.Trim
        Dim sdr As SqlDataReader = selectCmd.ExecuteReader()
        cmbBox.Items.Clear()
        cmbBox.Items.Add("< ALL>")
        Do While sdr.Read()
            ' Values are shown upper-cased, and btnShow_Click later passes this upper-cased text
            ' as @bcode or @ventor.
            cmbBox.Items.Add(UCase(sdr(0)))
        Loop
        ' Closing the reader frees the connection for the next command run on it.
        sdr.Close()
        ' Setting the index from -1 to 0 raises SelectedIndexChanged, so filling cmbDist also
        ' triggers the batch reload in cmbDist_SelectedIndexChanged.
        cmbBox.SelectedIndex = 0
    End Sub
    Private Sub cmbDist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDist.SelectedIndexChanged
        ' Rebuilds the batch list for the newly chosen dealer and resets it to "< ALL>".
        LoadCmbs(cmbBatch)
    End Sub

    Private Sub PurchaseReport_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+U runs the stock write-back in Button1_Click without clicking the button.
        If e.KeyCode = Keys.U AndAlso e.Modifiers = Keys.Control Then Button1_Click(sender, e)
    End Sub

    Private Sub PurchaseReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The dealer list must be filled before the batch list, because the batch query reads
        ' cmbDist.Text.
        LoadCmbs(cmbDist)
        LoadCmbs(cmbBatch)
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Try
            Dim ad As SqlDataAdapter
            Dim dt As New DataTable
            Dim pno As Integer
            Dim whstr As String = ""
            ' A chosen batch takes precedence and the dealer filter is then dropped. For example,
            ' batch at index 0 and dealer at index 2 gives " and d.ventor=@ventor"; both at index
            ' 0 adds nothing.
            If cmbBatch.SelectedIndex <> 0 Then whstr = " and d.bcode=@bcode" Else If cmbDist.SelectedIndex <> 0 Then whstr = whstr & " and d.ventor=@ventor"
            ' The loop below reads columns by position (0 ventor, 1 company, 2 item, 3 bcode, 4
            ' up, 5 qty, 6 category, 7 subcategory, 8 dop, 9 serial, 10 clientid), so reordering
            ' this SELECT changes what lands in each grid column. Grouping includes dop and
            ' clientid, so the same batch bought on two dates gives two rows.
            ad = New SqlDataAdapter("SELECT d.ventor, d.company, d.item, d.bcode, min(d.up) up, SUM(d.Quantity) AS qty, d.category, d.subcategory,h.dop,isnull(computer_slno,''),d.clientid FROM PURCHASEDETAILS AS d INNER JOIN PURCHASEMASTER AS h ON d.PurchaseNo = h.PurchaseNo WHERE (d.status = 0) AND (h.status = 0) AND (h.DOP BETWEEN @sdate AND @edate) AND (d.company LIKE @company) AND (d.item LIKE @item) AND (d.subcategory LIKE @subcat) AND (d.category LIKE @category)" & whstr & " GROUP BY d.ventor, d.category, d.subcategory, d.company, d.item, d.bcode,h.dop,d.computer_slno,d.clientid ", con.dupcon)
            ' ToShortDateString drops the time of day, so the range runs from midnight of the
            ' start date to midnight of the end date.
            ad.SelectCommand.Parameters.Add("@SDATE", SqlDbType.DateTime).Value = DateTimePicker1.Value.ToShortDateString
            ad.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = DateTimePicker2.Value.ToShortDateString
            ' The trailing "%" turns each LIKE into a prefix match, so an empty box gives "%" and
            ' matches any non-null value.
            ad.SelectCommand.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = txtCat.Text.Trim + "%"
            ad.SelectCommand.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = txtSubcat.Text.Trim + "%"
            ad.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = txtCom.Text.Trim + "%"
            ad.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = txtItem.Text.Trim + "%"
            ' Both filter parameters are always added; whstr decides which one, if either, the SQL
            ' text uses.
            ad.SelectCommand.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = cmbBatch.Text.Trim
            ad.SelectCommand.Parameters.Add("@ventor", SqlDbType.VarChar, 500).Value = cmbDist.Text.Trim
            ad.Fill(dt)
            ' Clearing also removes the separator and total rows from the previous run before rows
            ' are re-added from index 0.
            dgv.Rows.Clear()


            For i = 0 To dt.Rows.Count - 1

                dgv.Rows.Add()
                ' Serial numbers are 1-based, following the DataTable row index.
                dgv(colslno.Index, i).Value = i + 1
                dgv(Column1.Index, i).Value = dt.Rows(i)(0)
                dgv(colcompany.Index, i).Value = dt.Rows(i)(1)
                dgv(colitem.Index, i).Value = dt.Rows(i)(2)
                dgv(colSubcategory.Index, i).Value = dt.Rows(i)(7)
                dgv(colbatchcode.Index, i).Value = dt.Rows(i)(3)
                dgv(colup.Index, i).Value = dt.Rows(i)(4)
                ' The purchased quantity shown comes from a separate lookup keyed on batch code
                ' and clientid, not from the SUM in column 5.
                dgv(colqty.Index, i).Value = FetchP_Qty(dt.Rows(i)(6), dt.Rows(i)(1), dt.Rows(i)(2), dt.Rows(i)(7), dt.Rows(i)(3), dt.Rows(i)("clientid"))
                dgv(colsqty.Index, i).Value = FetchS_Qty(dt.Rows(i)(6), dt.Rows(i)(1), dt.Rows(i)(2), dt.Rows(i)(7), dt.Rows(i)(3), dt.Rows(i)("clientid"))
                dgv(colbalance.Index, i).Value = FetchStk_Qty(dt.Rows(i)(6), dt.Rows(i)(1), dt.Rows(i)(2), dt.Rows(i)(7), dt.Rows(i)(3), dt.Rows(i)("clientid"))
                ' Value is balance times unit price, formatted to two decimals; for example,
                ' balance 12 and price 45.5 give "546.00".
                dgv(colstockval.Index, i).Value = Format(Val(dgv.Rows(i).Cells(colbalance.Index).Value) * Val(dgv.Rows(i).Cells(colup.Index).Value), "0.00")
                dgv(colCategory.Index, i).Value = dt.Rows(i)(6)
                dgv.Rows(i).Cells("coldop").Value = dt.Rows(i)(8)
                dgv.Rows(i).Cells("colserialno").Value = dt.Rows(i)(9)


            Next
            ' The three rows added after the data rows become an underline row, a totals row and a
            ' double-line row. With n data rows and no other rows, Count is n+3 and pno is n+1.
            dgv.Rows.Add(3)
            pno = dgv.Rows.Count - 2
            ' The loop runs up to index n, which includes the still-empty underline row; Val of
            ' its empty cells adds 0.
            For i = 0 To dgv.Rows.Count - 3

                ' Val reads the leading number of each cell, so the formatted stock values such as
                ' "546.00" add up as numbers; for example, quantities 5 and 7 total 12.
                dgv(colqty.Index, pno).Value = Val(dgv(colqty.Index, pno).Value) + Val(dgv(colqty.Index, i).Value)
                dgv(colsqty.Index, pno).Value = Val(dgv(colsqty.Index, pno).Value) + Val(dgv(colsqty.Index, i).Value)
                dgv(colbalance.Index, pno).Value = Val(dgv(colbalance.Index, pno).Value) + Val(dgv(colbalance.Index, i).Value)
                dgv(colstockval.Index, pno).Value = Val(dgv(colstockval.Index, pno).Value) + Val(dgv(colstockval.Index, i).Value)

            Next
            dgv(colqty.Index, pno - 1).Value = "_______________"
            dgv(colsqty.Index, pno - 1).Value = "_______________"
            dgv(colbalance.Index, pno - 1).Value = "_______________"
            dgv(colstockval.Index, pno - 1).Value = "_______________"
            dgv(colqty.Index, pno + 1).Value = "==============="
            dgv(colsqty.Index, pno + 1).Value = "==============="
            dgv(colbalance.Index, pno + 1).Value = "==============="
            dgv(colstockval.Index, pno + 1).Value = "==============="

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the first matching purchase quantity minus the first matching debit-note quantity,
    ''' matching on all five descriptive fields. If a query finds no row, ExecuteScalar returns
    ''' Nothing, which converts to 0.
    ''' </summary>
    Private Function FetchP_Qty(ByVal category As String, ByVal company As String, ByVal item As String, ByVal subcat As String, ByVal bcode As String) As Double
        Dim sqlcmd As New SqlCommand("select quantity from purchasedetails where status=0 and company=@company and item=@item and subcategory=@subcat and category=@category and bcode=@bcode ", con.dupcon)
        sqlcmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        sqlcmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        sqlcmd.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat
        sqlcmd.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = category
        sqlcmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        Dim pqty, dnqty As Double
        Try
            pqty = sqlcmd.ExecuteScalar()
        Catch ex As Exception

        End Try
        Dim sqlcmd1 As New SqlCommand("select quantity from debitnote_details where status=0 and company=@company and item=@item and subcategory=@subcat and category=@category and bcode=@bcode ", con.dupcon)
        sqlcmd1.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        sqlcmd1.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        sqlcmd1.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat
        sqlcmd1.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = category
        sqlcmd1.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        Try
            dnqty = sqlcmd1.ExecuteScalar()
        Catch ex As Exception

        End Try
        Return (pqty - dnqty)
    End Function
    ''' <summary>
    ''' The purchase side matches only on batch code and clientid, while the debit-note side still
    ''' matches on company, item, subcategory, category and batch code.
    ''' </summary>
    Private Function FetchP_Qty(ByVal category As String, ByVal company As String, ByVal item As String, ByVal subcat As String, ByVal bcode As String, ByVal itemcode As String) As Double
        Dim sqlcmd As New SqlCommand("select quantity from purchasedetails where status=0 and  bcode=@bcode  and clientid=@itemcode ", con.dupcon)
        sqlcmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        sqlcmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        sqlcmd.Parameters.Add("@SDATE", SqlDbType.DateTime).Value = DateTimePicker1.Value.ToShortDateString
        sqlcmd.Parameters.Add("@edate", SqlDbType.DateTime).Value = DateTimePicker2.Value.ToShortDateString

        Dim pqty, dnqty As Double
        Try
            pqty = sqlcmd.ExecuteScalar()
        Catch ex As Exception

        End Try
        Dim sqlcmd1 As New SqlCommand("select quantity from debitnote_details where status=0 and company=@company and item=@item and subcategory=@subcat and category=@category and bcode=@bcode", con.dupcon)
        sqlcmd1.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        sqlcmd1.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        sqlcmd1.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat
        sqlcmd1.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = category
        sqlcmd1.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        sqlcmd1.Parameters.Add("@SDATE", SqlDbType.DateTime).Value = DateTimePicker1.Value.ToShortDateString
        sqlcmd1.Parameters.Add("@edate", SqlDbType.DateTime).Value = DateTimePicker2.Value.ToShortDateString
        Try
            dnqty = sqlcmd1.ExecuteScalar()
        Catch ex As Exception

        End Try
        ' If either query throws, its term stays 0; for example, purchase 10 with no debit note
        ' returns 10.
        Return (pqty - dnqty)
    End Function

    ''' <summary>
    ''' Sold quantity is the first matching sales row minus the first matching credit-note row.
    ''' Category is accepted but not used in either query.
    ''' </summary>
    Private Function FetchS_Qty(ByVal category As String, ByVal company As String, ByVal item As String, ByVal subcat As String, ByVal bcode As String) As Double
        Dim sqlcmd As New SqlCommand("select qty from salesdetails where status=0 and company=@company and item=@item and subcategory=@subcat and bcode=@bcode ", con.dupcon)
        sqlcmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        sqlcmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        sqlcmd.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat
        sqlcmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        Dim pqty, dnqty As Double
        Try
            pqty = sqlcmd.ExecuteScalar()
        Catch ex As Exception

        End Try
        Dim sqlcmd1 As New SqlCommand("select qty from creditnote_details where status=0 and company=@company and item=@item and subcategory=@subcat and bcode=@bcode ", con.dupcon)
        sqlcmd1.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        sqlcmd1.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        sqlcmd1.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat
        sqlcmd1.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        Try
            dnqty = sqlcmd1.ExecuteScalar()
        Catch ex As Exception

        End Try
        Return (pqty - dnqty)
    End Function
    ''' <summary>
    ''' Sales rows match on the ITEMCODE column, which receives the purchase clientid, while credit
    ''' notes still match on the descriptive fields.
    ''' </summary>
    Private Function FetchS_Qty(ByVal category As String, ByVal company As String, ByVal item As String, ByVal subcat As String, ByVal bcode As String, ByVal itemcode As String) As Double
        Dim sqlcmd As New SqlCommand("select qty from salesdetails where status=0 and bcode=@bcode AND ITEMCODE=@ITEMCODE ", con.dupcon)
        sqlcmd.Parameters.Add("@ITEMCODE", SqlDbType.VarChar, 500).Value = itemcode
        sqlcmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        sqlcmd.Parameters.Add("@SDATE", SqlDbType.DateTime).Value = DateTimePicker1.Value.ToShortDateString
        sqlcmd.Parameters.Add("@edate", SqlDbType.DateTime).Value = DateTimePicker2.Value.ToShortDateString

        Dim pqty, dnqty As Double
        Try
            pqty = sqlcmd.ExecuteScalar()
        Catch ex As Exception

        End Try
        Dim sqlcmd1 As New SqlCommand("select qty from creditnote_details where status=0 and company=@company and item=@item and subcategory=@subcat and bcode=@bcode ", con.dupcon)
        sqlcmd1.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        sqlcmd1.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        sqlcmd1.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat
        sqlcmd1.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        sqlcmd1.Parameters.Add("@SDATE", SqlDbType.DateTime).Value = DateTimePicker1.Value.ToShortDateString
        sqlcmd1.Parameters.Add("@edate", SqlDbType.DateTime).Value = DateTimePicker2.Value.ToShortDateString
        Try
            dnqty = sqlcmd1.ExecuteScalar()
        Catch ex As Exception

        End Try
        ' This result fills colsqty and is later subtracted from colqty in Button1_Click.
        Return (pqty - dnqty)
    End Function
    ''' <summary>
    ''' Reads the stored balance straight from stockreport, where batch codes live in the batchcode
    ''' column; no subtraction happens here.
    ''' </summary>
    Private Function FetchStk_Qty(ByVal category As String, ByVal company As String, ByVal item As String, ByVal subcat As String, ByVal bcode As String) As Double
        Dim sqlcmd As New SqlCommand("select qty from stockreport where status=0 and company=@company and item=@item and subcategory=@subcat and batchcode=@bcode and category=@category ", con.dupcon)
        sqlcmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        sqlcmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        sqlcmd.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat
        sqlcmd.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = category
        sqlcmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        Dim bal As Double
        Try
            bal = sqlcmd.ExecuteScalar()
        Catch ex As Exception

        End Try

        Return (bal)
    End Function
    ''' <summary>
    ''' Matches stockreport only on batchcode and itemcode, giving the colbalance value that drives
    ''' the stock value in btnShow_Click.
    ''' </summary>
    Private Function FetchStk_Qty(ByVal category As String, ByVal company As String, ByVal item As String, ByVal subcat As String, ByVal bcode As String, ByVal itemcode As String) As Double
        Dim sqlcmd As New SqlCommand("select qty from stockreport where status=0 and batchcode=@bcode  and itemcode=@itemcode", con.dupcon)
        sqlcmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        sqlcmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        Dim bal As Double
        Try
            bal = sqlcmd.ExecuteScalar()
        Catch ex As Exception

        End Try

        Return (bal)
    End Function
    Private Sub txtCom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCom.TextChanged
        ' Each keystroke in any of the four filter boxes reruns the whole report, including five
        ' scalar queries per result row.
        btnShow_Click(sender, e)
    End Sub

    Private Sub txtItem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItem.TextChanged
        btnShow_Click(sender, e)
    End Sub

    Private Sub txtSubcat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubcat.TextChanged
        btnShow_Click(sender, e)
    End Sub

    Private Sub txtCat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCat.TextChanged
        btnShow_Click(sender, e)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' For each grid row from index 0 to Count-2, sets stockreport.qty to purchased minus sold.
    ''' Rows are matched on company, item, subcategory and batch code only, so every stockreport row
    ''' sharing those four values gets the same quantity.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim a As Integer = 0
        For i = 0 To dgv.Rows.Count - 2
            Dim cmd As New SqlCommand("update stockreport set qty=@qty where company=@company and item=@item and subcategory=@subcategory and batchcode=@batchcode", con.dupcon)

            cmd.Parameters.Add("@company", SqlDbType.VarChar, 1000).Value = dgv.Rows(i).Cells("colcompany").Value
            cmd.Parameters.Add("@item", SqlDbType.VarChar, 1000).Value = dgv.Rows(i).Cells("colitem").Value
            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 1000).Value = dgv.Rows(i).Cells("colSubcategory").Value
            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 1000).Value = dgv.Rows(i).Cells("colbatchcode").Value
            ' The two cells hold Doubles from the fetch functions, so late binding subtracts them
            ' numerically; for example, 10 purchased and 3 sold writes 7.
            cmd.Parameters.Add("@qty", SqlDbType.Float, 50).Value = dgv.Rows(i).Cells("colqty").Value - dgv.Rows(i).Cells("colsqty").Value
            a = cmd.ExecuteNonQuery()
        Next
        ' a keeps only the row count from the last update in the loop, so the message appears only
        ' when that final row matched something.
        If a > 0 Then MsgBox("changed", , )
    End Sub

End Class
