' Loads, prints and sets up a stock-on-date report form. Two movement queries total purchases,
' debit notes, sales, credit notes, transfers and adjustments for one item key within the From/To
' window, and add the standing stock. Scalar lookups fetch a purchase price or a tax rate from the
' stock table. The load handler fills the tax combo, each filter text box reruns the ButtonX1
' handler, and the print button copies the grid into a table for the preview form. All queries
' share con.dupcon: fetchRate1, fetchTaxper1 and fetchtax open it if closed, fetchtax closes it
' again, and fetchRate, fetchTaxper and fetchTaxper_WITHOUTBATCH run on it as they find it.
Imports System.Data.SqlClient
Partial Public Class StockOnDate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the movement totals for one company, item and subcategory. Each inner branch sums one
    ''' kind of movement within the date window into its own column and puts 0 in the others.
    ''' Transfers whose id starts with 'T' count as Trans, and those starting with 'S' count as adj.
    ''' The STOCKREPORT branch has no date filter, so cur_stock is the standing quantity. The outer
    ''' query sums per key and keeps only the requested key, giving at most one row, or none when no
    ''' branch has a positive total. The sums have no alias, so read them by position: 3 pur through
    ''' 9 cur_stock.
    ''' </summary>
    Private Function fetchOS_WITHOUTBATCH(ByVal Company As String, ByVal Item As String, ByVal Subcategory As String, ByVal Batch As String) As DataTable
        Dim dt As DataTable
        dt = New DataTable
        Dim da As SqlDataAdapter
        ' HAVING SUM > 0 drops zero or negative totals in each branch. For example, an item with 5
        ' sold and nothing bought in the window yields pur 0 and sal 5. Debit-note lines take
        ' their date from the header: a line counts when its purchaseno belongs to a header whose
        ' DOP falls in the window.
        da = New SqlDataAdapter("SELECT company, item, subcategory, sum(pur), sum(dbn), sum(sal), sum(crn), sum(Trans), sum(adj), sum(cur_stock) " & _
                                " FROM (SELECT company, item, subcategory, pur, dbn, sal, crn, Trans, adj, cur_stock  FROM (SELECT company, item, subcategory, " & _
                                "SUM(Quantity) AS pur, 0 AS dbn, 0 AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock FROM PURCHASEDETAILS WHERE (status = 0) " & _
                                "AND (DOP BETWEEN @sdate AND @edate) GROUP BY company, item, subcategory HAVING (SUM(Quantity) > 0) UNION ALL SELECT company, " & _
                                "item, subcategory, 0 AS pur, SUM(Quantity) AS dbn, 0 AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock FROM debitnote_details " & _
                                "WHERE (status = 0) AND (purchaseno IN (SELECT purchaseno FROM debitnote_header WHERE DOP BETWEEN @sdate AND @edate)) GROUP BY company, item, subcategory HAVING (SUM(Quantity) > 0) UNION ALL " & _
                                " SELECT company, Item, subcategory, 0 AS pur, 0 AS dbn, SUM(Qty) AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock " & _
                                "FROM SALESDETAILS  WHERE (status = 0) AND (SOP BETWEEN @sdate AND @edate) GROUP BY company, Item, subcategory HAVING (SUM(Qty) > 0) " & _
                                "UNION ALL SELECT company, Item, subcategory, 0 AS pur, 0 AS dbn, 0 AS sal, SUM(Qty) AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock " & _
                                "FROM creditnote_details WHERE (status = 0) AND (SOP BETWEEN @sdate AND @edate)  GROUP BY company, Item, subcategory HAVING (SUM(Qty) > 0) " & _
                                "UNION ALL SELECT company, item, subcategory, 0 AS pur, 0 AS dbn, 0 AS sal, 0 AS crn, SUM(qty) AS Trans, 0 AS adj, 0 AS cur_stock FROM STOCKTRANSFERDETAILS " & _
                                "WHERE (status = 0) AND (tdate BETWEEN @sdate AND @edate) AND (SUBSTRING(id, 1, 1) = 'T') GROUP BY company, item, subcategory HAVING (SUM(qty) > 0) " & _
                                "UNION ALL SELECT  company, item, subcategory, 0 AS pur, 0 AS dbn, 0 AS sal, 0 AS crn, 0 AS Trans, SUM(qty) AS adj, 0 AS cur_stock " & _
                                "FROM STOCKTRANSFERDETAILS AS STOCKTRANSFERDETAILS_1 WHERE (status = 0) AND (tdate BETWEEN @sdate AND @edate) AND (SUBSTRING(id, 1, 1) = 'S')  " & _
                                "GROUP BY company, item, subcategory HAVING  (SUM(qty) > 0)) AS tt UNION ALL SELECT company, Item, subcategory, 0 AS pur, 0 AS dbn, 0 AS sal, 0 AS crn, " & _
                                "0 AS trans, 0 AS adj, SUM(qty) AS cur_stock FROM STOCKREPORT WHERE  (status = 0) GROUP BY company, Item, subcategory HAVING (SUM(qty) > 0)) " & _
                                "as t1 WHERE (t1.company = @company) and t1.item = @item and t1.subcategory = @subcategory  GROUP BY company, item, subcategory", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = Company
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = Item
        da.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = Subcategory
        da.SelectCommand.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = Batch
        ' The movement window runs from the From date to the To date.
        ' ToShortDateString drops the time part, and the string is converted back to DateTime when
        ' the command runs.
        da.SelectCommand.Parameters.Add("@Sdate", SqlDbType.DateTime).Value = Dtpfrom.Value.ToShortDateString
        da.SelectCommand.Parameters.Add("@Edate", SqlDbType.DateTime).Value = dtpTo.Value.ToShortDateString
        ' Fill opens con.dupcon if it is closed and restores its earlier state afterwards, so this
        ' query works whether or not another lookup left the connection open.
        da.Fill(dt)
        Return (dt)
    End Function

    Private Function fetchOS(ByVal Company As String, ByVal Itemcode As String, ByVal Subcategory As String, ByVal Batch As String) As DataTable
        Dim dt As DataTable
        dt = New DataTable
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter("SELECT itemcode, bcode, sum(pur), sum(dbn), sum(sal), sum(crn), sum(Trans), sum(adj), sum(cur_stock) " & _
                                " FROM (SELECT  itemcode, bcode, pur, dbn, sal, crn, Trans, adj, cur_stock  FROM (SELECT clientid as itemcode, bcode, " & _
                                "SUM(Quantity) AS pur, 0 AS dbn, 0 AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock FROM PURCHASEDETAILS WHERE (status = 0) " & _
                                "AND (DOP BETWEEN @sdate AND @edate) GROUP BY clientid, bcode HAVING (SUM(Quantity) > 0) UNION ALL SELECT clientid as itemcode, " & _
                                " bcode, 0 AS pur, SUM(Quantity) AS dbn, 0 AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock FROM debitnote_details " & _
                                "WHERE (status = 0) AND (purchaseno IN (SELECT purchaseno FROM debitnote_header WHERE DOP BETWEEN @sdate AND @edate)) GROUP BY clientid, bcode HAVING (SUM(Quantity) > 0) UNION ALL " & _
                                " SELECT Itemcode, bcode, 0 AS pur, 0 AS dbn, SUM(Qty) AS sal, 0 AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock " & _
                                "FROM SALESDETAILS  WHERE (status = 0) AND (SOP BETWEEN @sdate AND @edate) GROUP BY Itemcode, bcode HAVING (SUM(Qty) > 0) " & _
                                "UNION ALL SELECT  Itemcode ,bcode, 0 AS pur, 0 AS dbn, 0 AS sal, SUM(Qty) AS crn, 0 AS Trans, 0 AS adj, 0 AS cur_stock " & _
                                "FROM creditnote_details WHERE (status = 0) AND (SOP BETWEEN @sdate AND @edate)  GROUP BY  Itemcode, bcode HAVING (SUM(Qty) > 0) " & _
                                "UNION ALL SELECT  itemcode, bcode, 0 AS pur, 0 AS dbn, 0 AS sal, 0 AS crn, SUM(qty) AS Trans, 0 AS adj, 0 AS cur_stock FROM STOCKTRANSFERDETAILS " & _
                                "WHERE (status = 0) AND (tdate BETWEEN @sdate AND @edate) AND (SUBSTRING(id, 1, 1) = 'T') GROUP BY  itemcode, bcode HAVING (SUM(qty) > 0) " & _
                                "UNION ALL SELECT  itemcode, bcode, 0 AS pur, 0 AS dbn, 0 AS sal, 0 AS crn, 0 AS Trans, SUM(qty) AS adj, 0 AS cur_stock " & _
                                "FROM STOCKTRANSFERDETAILS AS STOCKTRANSFERDETAILS_1 WHERE (status = 0) AND (tdate BETWEEN @sdate AND @edate) AND (SUBSTRING(id, 1, 1) = 'S')  " & _
                                "GROUP BY itemcode, bcode HAVING  (SUM(qty) > 0)) AS tt UNION ALL SELECT Itemcode, batchcode, 0 AS pur, 0 AS dbn, 0 AS sal, 0 AS crn, " & _
                                "0 AS trans, 0 AS adj, SUM(qty) AS cur_stock FROM STOCKREPORT WHERE  (status = 0) GROUP BY  Itemcode, batchcode HAVING (SUM(qty) > 0)) " & _
                                "as t1 WHERE  t1.itemcode = @itemcode and t1.bcode = @bcode GROUP BY  itemcode, bcode", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = Company
        da.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = Itemcode
        da.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = Subcategory
        da.SelectCommand.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = Batch
        da.SelectCommand.Parameters.Add("@Sdate", SqlDbType.DateTime).Value = Dtpfrom.Value.ToShortDateString
        da.SelectCommand.Parameters.Add("@Edate", SqlDbType.DateTime).Value = dtpTo.Value.ToShortDateString
        da.Fill(dt)
        Return (dt)
    End Function
    ''' <summary>
    ''' Returns the first matching p_price. If there is no row, Nothing converts to 0. Any
    ''' exception, including DBNull or a closed connection, is passed on to the caller.
    ''' </summary>
    Private Function fetchRate(ByVal c As String, ByVal i As String, ByVal s As String, ByVal b As String) As Double
        Try
            Dim p As Double
            Dim cmd As SqlCommand
            ' Runs on con.dupcon without opening it, so a caller must have it open, for example
            ' after fetchtax has closed it.
            cmd = New SqlCommand("select p_price from stockreport where status=0 and company=@company and subcategory=@subcat and Item=@item and batchcode=@batchcode", con.dupcon)
            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = c
            cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = i
            cmd.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = s
            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = b
            p = cmd.ExecuteScalar
            Return (p)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Looks up the price by item code and batch code. It opens con.dupcon when it is closed and
    ''' leaves it open. No matching row gives Nothing, which converts to 0. A DBNull price cannot
    ''' convert to Double, and that exception is rethrown.
    ''' </summary>
    Private Function fetchRate1(ByVal c As String, ByVal itemcode As String, ByVal s As String, ByVal b As String) As Double
        Try
            Dim p As Double
            Dim cmd As SqlCommand
            cmd = New SqlCommand("select p_price from stockreport where status=0 and Itemcode=@itemcode and batchcode=@batchcode", con.dupcon)
            cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = b
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            p = cmd.ExecuteScalar
            Return (p)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Each keystroke in the company box reruns the ButtonX1 click handler with this text box as
    ''' sender. The subcategory, item and batch boxes below do the same.
    ''' </summary>
    Private Sub txtCompany_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompany.TextChanged
        ButtonX1_Click(sender, e)
    End Sub
    Private Sub txtSubcat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubcat.TextChanged
        ButtonX1_Click(sender, e)
    End Sub
    Private Sub txtItem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItem.TextChanged
        ButtonX1_Click(sender, e)
    End Sub
    Private Sub txtBatch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBatch.TextChanged
        ButtonX1_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Copies the main grid into a table for the preview form. Columns are added without a type, so
    ''' each one is a String column and cell values are converted to text on assignment. Cells are
    ''' read by position 0 to 13, so reordering the grid's columns shifts which value lands in each
    ''' report field.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Dim dt As DataTable
        dt = New DataTable
        dt.Columns.Add("SlNo")
        dt.Columns.Add("Company")
        dt.Columns.Add("Item")
        dt.Columns.Add("Subcategory")
        dt.Columns.Add("Batch")
        dt.Columns.Add("Pur_Qty")
        dt.Columns.Add("Dbn_Qty")
        dt.Columns.Add("Sal_Qty")
        dt.Columns.Add("Crn_Qty")
        dt.Columns.Add("Tran_Qty")
        dt.Columns.Add("Adj_Qty")
        dt.Columns.Add("Cur_Qty")
        dt.Columns.Add("Rate")
        dt.Columns.Add("Stock_Value")
        dt.Columns.Add("fromDate")
        dt.Columns.Add("to_date")
        dt.Columns.Add("HeaderText")
        For i As Integer = 0 To dgv.Rows.Count - 1
            ' Rows.Add() appends an empty row first, so row i of dt lines up with row i of dgv
            ' before its cells are copied.
            dt.Rows.Add()
            dt.Rows(i).Item("SlNo") = dgv.Rows(i).Cells(0).Value
            dt.Rows(i).Item("Company") = dgv.Rows(i).Cells(1).Value
            dt.Rows(i).Item("Item") = dgv.Rows(i).Cells(2).Value
            dt.Rows(i).Item("Subcategory") = dgv.Rows(i).Cells(3).Value
            dt.Rows(i).Item("Batch") = dgv.Rows(i).Cells(4).Value
            dt.Rows(i).Item("Pur_Qty") = dgv.Rows(i).Cells(5).Value
            dt.Rows(i).Item("Dbn_Qty") = dgv.Rows(i).Cells(6).Value
            dt.Rows(i).Item("Sal_Qty") = dgv.Rows(i).Cells(7).Value
            dt.Rows(i).Item("Crn_Qty") = dgv.Rows(i).Cells(8).Value
            dt.Rows(i).Item("Tran_Qty") = dgv.Rows(i).Cells(9).Value
            dt.Rows(i).Item("Adj_Qty") = dgv.Rows(i).Cells(10).Value
            dt.Rows(i).Item("Cur_Qty") = dgv.Rows(i).Cells(11).Value
            dt.Rows(i).Item("Rate") = dgv.Rows(i).Cells(12).Value
            dt.Rows(i).Item("Stock_Value") = dgv.Rows(i).Cells(13).Value
            ' Every row carries the same header text, built from the short date strings of both
            ' pickers.
            dt.Rows(i).Item("HeaderText") = "Stock Report On " + Dtpfrom.Value.ToShortDateString + " To " + dtpTo.Value.ToShortDateString
        Next
        ' The preview opens only when the table has more than four rows. A grid of 4 rows shows
        ' the message, and 5 rows opens the preview.
        If dt.Rows.Count > 4 Then
            ' The table and the lblprint text are set on the preview form's default instance
            ' before Show is called.
            PrintPriview.dtSal = dt
            PrintPriview.lblprint.Text = "16"
            PrintPriview.Show()
        Else
            MsgBox("No Records to Print", MsgBoxStyle.Information)

        End If
    End Sub
    ''' <summary>
    ''' Returns the tax rate for a company, subcategory and item across all batches. ExecuteScalar
    ''' returns the first row's tax, so when batches carry different rates, the one returned depends
    ''' on the order of the rows. No row gives Nothing, which converts to 0. The connection must
    ''' already be open.
    ''' </summary>
    Private Function fetchTaxper_WITHOUTBATCH(ByVal c As String, ByVal i As String, ByVal s As String) As Double
        Dim tax As Double
        Dim cmd As SqlCommand
        cmd = New SqlCommand("select tax from stockreport where status=0 and company=@company and subcategory=@subcat and Item=@item", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = c
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = i
        cmd.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = s
        tax = cmd.ExecuteScalar
        Return (tax)
    End Function
    ''' <summary>
    ''' Performs the same tax lookup narrowed to one batch code, and it also relies on con.dupcon
    ''' already being open.
    ''' </summary>
    Private Function fetchTaxper(ByVal c As String, ByVal i As String, ByVal s As String, ByVal b As String) As Double
        Dim tax As Double
        Dim cmd As SqlCommand
        cmd = New SqlCommand("select tax from stockreport where status=0 and company=@company and subcategory=@subcat and Item=@item and batchcode=@batchcode", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = c
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = i
        cmd.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = s
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = b
        tax = cmd.ExecuteScalar
        Return (tax)
    End Function
    ''' <summary>
    ''' Looks up tax by item code and batch code. It opens con.dupcon if it is closed and leaves it
    ''' open for later lookups.
    ''' </summary>
    Private Function fetchTaxper1(ByVal itemcode As String, ByVal b As String) As Double
        Dim tax As Double
        Dim cmd As SqlCommand
        cmd = New SqlCommand("select tax from stockreport where status=0 and  Itemcode=@itemcode and batchcode=@batchcode", con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = b
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        tax = cmd.ExecuteScalar
        Return (tax)
    End Function
    ''' <summary>
    ''' Returns each distinct tax value from active stock rows as a boxed database value; a NULL tax
    ''' appears once as DBNull. It opens the connection if needed and then closes the reader and the
    ''' connection. After this call, lookups that do not open the connection themselves need it
    ''' reopened first.
    ''' </summary>
    Function fetchtax() As ArrayList
        Dim arrtax As ArrayList
        arrtax = New ArrayList
        Dim cmd57 As SqlCommand

        cmd57 = New SqlCommand("select distinct(tax) from stockreport where  status=0", con.dupcon)
        Dim dr18 As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr18 = cmd57.ExecuteReader
        While dr18.Read
            arrtax.Add(dr18(0))
        End While
        dr18.Close()
        con.dupcon.Close()
        Return arrtax
    End Function
    ''' <summary>
    ''' Shows the main grid, hides the second grid, and fills the tax combo with "All" followed by
    ''' the distinct tax values.
    ''' </summary>
    Private Sub StockOnDate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception here ends the handler without a message. The combo then keeps only the
        ' items added before the failure.
        Try
            dgv.Visible = True
            dgvnew.Visible = False
            Dim arrtax As ArrayList
            arrtax = New ArrayList
            arrtax.Clear()
            cmbtax.Items.Clear()
            arrtax = fetchtax()
            cmbtax.Items.Add("All")
            For i As Integer = 0 To arrtax.Count - 1
                cmbtax.Items.Add(arrtax.Item(i))
            Next
            ' Index 0 is "All", so the combo starts on All rather than on a specific rate.
            cmbtax.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub
End Class
