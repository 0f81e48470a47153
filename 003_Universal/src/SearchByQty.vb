' Lists sold quantities per item between two dates, for all customers or one, in a grid with
' running totals, and turns that grid into a DataTable for printing. Loading the form fills the
' customer list and sets both dates to today. The search rebuilds the grid from sales rows joined
' to their invoice headers and looks up each row's category from the item master. salessearchprint
' reads the filled grid back, so a search must run before printing gives any rows. Both readers
' share con.dupcon, opening it only when closed and closing it after reading.
Imports System.Data.SqlClient
Public Class SearchByQty
    Dim con As New connection
    Dim op As New operations
    Dim com As New companyregisteration
    Private Sub LoadCustomer()
        ' Only customers with status 0 invoices are listed, each once, so the dropdown matches
        ' what the search query can find.
        Dim cmd As New SqlCommand("select distinct custname from salesmaster where status=0", con.dupcon)
        Dim dr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr = cmd.ExecuteReader
        cboCustomer.Items.Clear()
        ' The "< ALL>" entry is added first so that index 0 means no customer filter in
        ' bntSearch_Click.
        cboCustomer.Items.Add("< ALL>")
        While dr.Read
            cboCustomer.Items.Add(dr(0))

        End While
        dr.Close()
        con.dupcon.Close()
    End Sub

    Private Sub SearchByQty_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadCustomer()
        dtpFromdate.Value = Now
        dtpTodate.Value = Now

    End Sub

    Private Sub bntSearch_Click(sender As Object, e As EventArgs) Handles bntSearch.Click
        Try
            dgv.Rows.Clear()
            Dim query As String
            ' Index 0 is the "< ALL>" entry, so that choice drops the custname condition. Grouping
            ' merges lines of the same item and unit price across invoices, and HAVING keeps only
            ' totals above zero.
            If cboCustomer.SelectedIndex = 0 Then
                query = "SELECT d.company, d.Item, d.bcode, SUM(d.Qty) AS rate, d.UP, d.subcategory FROM SALESDETAILS AS d INNER JOIN SALESMASTER AS h ON h.invoiceNo = d.invoiceNo WHERE (d.status = 0) AND (h.BillDate BETWEEN @sdate AND @edate) and h.status=0  GROUP BY d.company, d.Item, d.bcode, d.UP, d.subcategory HAVING (SUM(d.Qty) > 0) "

            Else
                query = "SELECT d.company, d.Item, d.bcode, SUM(d.Qty) AS rate, d.UP, d.subcategory FROM SALESDETAILS AS d INNER JOIN SALESMASTER AS h ON h.invoiceNo = d.invoiceNo WHERE (d.status = 0) AND (h.BillDate BETWEEN @sdate AND @edate) AND (h.custname = @custname) and h.status=0 GROUP BY d.company, d.Item, d.bcode, d.UP, d.subcategory HAVING (SUM(d.Qty) > 0) "
            End If
            Dim cmd As New SqlCommand(query, con.dupcon)
            ' Each date is turned into a short date string and back into a DateTime, which drops
            ' the time of day from both bounds.
            cmd.Parameters.Add("@sdate", SqlDbType.DateTime).Value = (dtpFromdate.Value.ToShortDateString)
            cmd.Parameters.Add("@edate", SqlDbType.DateTime).Value = (dtpTodate.Value.ToShortDateString)
            ' The customer parameter is added in both cases but is used only by the
            ' single-customer query.
            cmd.Parameters.Add("@custname", SqlDbType.VarChar, 500).Value = cboCustomer.Text.Trim.ToUpper
            Dim dr As SqlDataReader
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            dr = cmd.ExecuteReader
            txttotal.Text = "" : txttotamt.Text = ""
            ' j starts at 0 and tracks the row just added, because the grid was cleared at the
            ' top.
            Dim j As Integer
            While dr.Read
                dgv.Rows.Add()
                dgv.Rows(j).Cells(0).Value = dr(0)
                dgv.Rows(j).Cells(1).Value = dr(1)
                dgv.Rows(j).Cells(2).Value = dr(2)
                dgv.Rows(j).Cells(3).Value = dr(3)
                dgv.Rows(j).Cells(4).Value = dr(4)
                dgv.Rows(j).Cells(5).Value = dr(5)
                ' The category comes from a second query per row, which is why fetchCategory opens
                ' its own connection.
                dgv.Rows(j).Cells(6).Value = fetchCategory(dr(0), dr(1), dr(5))
                ' Both totals are kept as text and re-read with Val on each row. For example, rows
                ' with Qty 3 at UP 10 and Qty 2 at UP 5 give a quantity total of 5 and an amount
                ' of 40.
                txttotal.Text = Val(txttotal.Text) + dr(3)
                txttotamt.Text = Val(txttotamt.Text) + (dr(3) * dr(4))
                j = j + 1
            End While
            dr.Close()
            con.dupcon.Close()
        Catch ex As Exception
            ' On any error the partly filled grid and totals are cleared, so no partial result
            ' stays on screen.
            dgv.Rows.Clear()
            txttotal.Text = "" : txttotamt.Text = ""
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function fetchCategory(ByVal company As String, ByVal item As String, ByVal subcat As String) As String
        ' A connection of its own: the search's reader holds dupcon while this runs.
        Dim cmd As New SqlClient.SqlCommand("select category from itemmaster where company=@COMPANY and item=@item and subcategory=@subcat", New SqlConnection(con.dupconstr))
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat

        Dim P As String = ""
        Try
            cmd.Connection.Open()
            ' Any failure while opening or reading leaves P as the empty string. The connection is
            ' still closed after the Try block.
            P = cmd.ExecuteScalar
        Catch ex As Exception

        End Try
        cmd.Connection.Close()
        fetchCategory = P
    End Function

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The preview form gets 4 here and "4a" from Button2 as its print selector.
        PrintPriview.lblprint.Text = 4
        PrintPriview.Show()
    End Sub
    Function salessearchprint() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("company")
        dt.Columns.Add("Item")
        dt.Columns.Add("Batchcode")
        dt.Columns.Add("Qty")
        dt.Columns.Add("Rate")
        dt.Columns.Add("Date")
        dt.Columns.Add("Customer")
        dt.Columns.Add("ccompany")
        dt.Columns.Add("caption")
        dt.Columns.Add("caddress")
        dt.Columns.Add("cphone")
        dt.Columns.Add("cmobile")
        ' One table row is built per grid row, and the date range, customer and company details
        ' are repeated on every row.
        For j As Integer = 0 To dgv.Rows.Count - 1
            dt.Rows.Add()
            dt.Rows(j)("company") = dgv.Rows(j).Cells("colcompany").Value
            dt.Rows(j)("Item") = dgv.Rows(j).Cells("colitem").Value
            dt.Rows(j)("Batchcode") = dgv.Rows(j).Cells("colbcode").Value
            dt.Rows(j)("Qty") = dgv.Rows(j).Cells("colqty").Value
            dt.Rows(j)("Rate") = dgv.Rows(j).Cells("colamt").Value
            dt.Rows(j)("Date") = "From " & (dtpFromdate.Text.Trim) & " To " & (dtpTodate.Text.Trim)
            dt.Rows(j)("Customer") = cboCustomer.Text.Trim.ToUpper
            dt.Rows(j)("ccompany") = com.fetch_company
            dt.Rows(j)("caddress") = com.fetch_address
            dt.Rows(j)("cphone") = com.fetch_phone(com.fetch_company)

        Next
        Return dt
    End Function

    ''' <summary>
    ''' Opens SearchByGroupQty inside the main window's panel at a fixed offset, then closes this
    ''' form.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SearchByGroupQty.MdiParent = UniversalMaster
        SearchByGroupQty.Show()
        UniversalMaster.Panel1.Controls.Add(SearchByGroupQty)
        Shortcuts.SendToBack()
        SearchByGroupQty.Location = New Point(0, 25)
        SearchByGroupQty.WindowState = FormWindowState.Normal
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        PrintPriview.lblprint.Text = "4a"
        PrintPriview.Show()
    End Sub
End Class
