' Totals sold quantities per company, item and subcategory over a date range, shows them in a grid
' with a grand total, and turns the grid into tables for printing. bntSearch_Click does the query
' and fills the grid. The two filter text boxes rerun it on every change. btnPrint_Click and
' salessearchprint read back from the grid rather than the database, so they reflect the last
' search. The dt field is shared: the search fills it, and printing replaces it with the report
' table.
Imports System.Data
Imports System.Data.SqlClient

Public Class SearchByGroupQty
    Dim con As New connection
    Dim op As New operations
    Dim com As New companyregisteration
    ''' <summary>
    ''' Holds the last query result or the last print table, whichever ran most recently.
    ''' </summary>
    Dim dt As New DataTable

    Private Sub LoadCustomer()

    End Sub
    ''' <summary>
    ''' Both pickers start at the current moment, so the first search covers today only.
    ''' </summary>
    Private Sub SearchByQty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadCustomer()
        dtpFromdate.Value = Now
        dtpTodate.Value = Now
    End Sub
    Private Sub bntSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSearch.Click
        Try
            dgv.Rows.Clear()
            Dim str As String = ""
            ' Each filter clause is added only when its box has text, so empty boxes widen the
            ' search instead of matching nothing.
            If txtName.Text <> "" Then
                str = " and d.company like @company "
            End If
            If txtitem.Text <> "" Then
                str += " and d.item like @item "
            End If
            ' Only rows with status 0 in both detail and master are counted. HAVING drops groups
            ' whose summed quantity is zero or below.
            Dim sql As String = "SELECT d.company, d.Item, isnull(SUM(d.Qty),0) AS rate, d.subcategory FROM SALESDETAILS AS d INNER JOIN SALESMASTER AS h ON h.invoiceNo = d.invoiceNo WHERE (d.status = 0) AND (h.BillDate BETWEEN @sdate AND @edate) and h.status=0 " & _
                         str & _
                         " GROUP BY d.company, d.Item, d.subcategory HAVING (SUM(d.Qty) > 0) "
            dt = New DataTable
            Dim da As New SqlDataAdapter(sql, con.dupcon)
            ' ToShortDateString discards the time of day before the value is converted back to a
            ' DateTime.
            da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFromdate.Value.ToShortDateString
            da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTodate.Value.ToShortDateString
            ' Both patterns are added even when their clause was left out; an unused parameter is
            ' simply not referenced. Input "ab" becomes "%AB%", matching the text anywhere in the
            ' column.
            da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = "%" & txtName.Text.Trim.ToUpper & "%"
            da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = "%" & txtitem.Text.Trim.ToUpper & "%"
            da.Fill(dt)
            txttotal.Text = ""
            ' The grid's column order differs from the query's. Query column 2 (summed quantity)
            ' goes to cell 3, and subcategory goes to cell 2.
            For i As Integer = 0 To dt.Rows.Count - 1
                dgv.Rows.Add()
                dgv.Rows(i).Cells(0).Value = dt.Rows(i).Item(0)
                dgv.Rows(i).Cells(1).Value = dt.Rows(i).Item(1)
                dgv.Rows(i).Cells(3).Value = dt.Rows(i).Item(2)
                dgv.Rows(i).Cells(2).Value = dt.Rows(i).Item(3)
                txttotal.Text = Val(txttotal.Text) + Val(dt.Rows(i).Item(2))
            Next
            txttotal.Text = Format(Val(txttotal.Text), "0.00")
        Catch ex As Exception
            ' On any failure the grid and total are emptied, so no partial result stays on screen.
            dgv.Rows.Clear()
            txttotal.Text = ""
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the category for an exact company, item and subcategory match. Any exception is
    ''' swallowed, leaving the empty string as the result.
    ''' </summary>
    Private Function fetchCategory(ByVal company As String, ByVal item As String, ByVal subcat As String) As String
        Dim strsql As String = "select category from itemmaster where company=@COMPANY and item=@item and subcategory=@subcat"
        Dim cmd As New SqlClient.SqlCommand(strsql, con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat
        Dim str As String = ""
        Try
            str = cmd.ExecuteScalar
        Catch ex As Exception

        End Try
        Return str
    End Function

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        dt = New DataTable

        dt.Columns.Add("company")
        dt.Columns.Add("Item")
        dt.Columns.Add("Batchcode")
        dt.Columns.Add("Qty")
        dt.Columns.Add("Date")
        dt.Columns.Add("Customer")

        dt.Columns.Add("ccompany")
        dt.Columns.Add("caption")
        dt.Columns.Add("caddress")
        dt.Columns.Add("cphone")
        dt.Columns.Add("cmobile")
        dt.Columns.Add("rate")

        ' Each grid row becomes one report row. The subcategory is stored in the Batchcode column.
        ' The grand total is repeated in rate, and company header fields are repeated on every
        ' row.
        For i As Integer = 0 To dgv.Rows.Count - 1
            dt.Rows.Add()
            dt.Rows(i).Item("company") = dgv.Rows(i).Cells("colcompany").Value
            dt.Rows(i).Item("Item") = dgv.Rows(i).Cells("colitem").Value
            dt.Rows(i).Item("Batchcode") = dgv.Rows(i).Cells("colSubcategory").Value
            dt.Rows(i).Item("Qty") = dgv.Rows(i).Cells("colqty").Value
            dt.Rows(i).Item("Date") = "From " & dtpFromdate.Text.Trim & " To " & dtpTodate.Text.Trim
            dt.Rows(i).Item("ccompany") = (com.fetch_company)
            dt.Rows(i).Item("caddress") = (com.fetch_address())
            dt.Rows(i).Item("cphone") = (com.fetch_phone(com.fetch_company))
            dt.Rows(i).Item("rate") = Val(txttotal.Text)
        Next
        ' The label text is set before the table is handed to the preview form and shown.
        PrintPriview.lblprint.Text = "19"
        PrintPriview.dtSal = dt
        PrintPriview.Show()
    End Sub
    ''' <summary>
    ''' Builds a similar table from the grid, with a Rate column taken from a grid cell instead of
    ''' the grand total, and returns it to the caller.
    ''' </summary>
    Public Function salessearchprint() As DataTable
        Dim dtsales As New DataTable

        dtsales.Columns.Add("company")
        dtsales.Columns.Add("Item")
        dtsales.Columns.Add("Batchcode")
        dtsales.Columns.Add("Qty")
        dtsales.Columns.Add("Rate")
        dtsales.Columns.Add("Date")
        dtsales.Columns.Add("Customer")

        dtsales.Columns.Add("ccompany")
        dtsales.Columns.Add("caption")
        dtsales.Columns.Add("caddress")
        dtsales.Columns.Add("cphone")
        dtsales.Columns.Add("cmobile")

        For i As Integer = 0 To dgv.Rows.Count - 1
            dtsales.Rows.Add()
            dtsales.Rows(i).Item("company") = dgv.Rows(i).Cells("colcompany").Value
            dtsales.Rows(i).Item("Item") = dgv.Rows(i).Cells("colitem").Value
            dtsales.Rows(i).Item("Batchcode") = dgv.Rows(i).Cells("colbcode").Value
            dtsales.Rows(i).Item("Qty") = dgv.Rows(i).Cells("colqty").Value
            dtsales.Rows(i).Item("Rate") = dgv.Rows(i).Cells("colamt").Value
            dtsales.Rows(i).Item("Date") = "From " & dtpFromdate.Text.Trim & " To " & dtpTodate.Text.Trim
            dtsales.Rows(i).Item("ccompany") = (com.fetch_company)
            dtsales.Rows(i).Item("caddress") = (com.fetch_address())
            dtsales.Rows(i).Item("cphone") = (com.fetch_phone(com.fetch_company))
        Next
        Return dtsales
    End Function

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        ' Each keystroke reruns the full database query.
        bntSearch_Click(sender, e)
    End Sub


    Private Sub txtitem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtitem.TextChanged
        bntSearch_Click(sender, e)
    End Sub

End Class
