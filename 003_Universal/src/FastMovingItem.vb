' Lists the items sold within a chosen date range, with each item's total quantity sold and its
' category, and ranks them with the largest quantity first. The load handler fills the financial
' year box, which the search query then uses as a filter. The search runs one reader over the
' distinct sold items, then two lookups per item on a second connection, and finally reorders the
' grid rows. Changing either date picker reruns the search.
Imports System.Data.Sql
Imports System.Data.SqlClient

Public Class FastMovingItem
    Dim con As New connection
    Dim co As New commissionclass
    Dim fc As New Finantialclass
    Private Sub FastMovingItem_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim dt As New DataTable
        dt = fc.fetch_fina_year
        Try
            ' The first row's two columns are joined with "/" to form the year text. When no row
            ' comes back, the exception is swallowed and the box stays blank.
            txtfyear.Text = dt.Rows(0).Item(0) & "/" & dt.Rows(0).Item(1)
        Catch ex As System.IndexOutOfRangeException
        End Try
    End Sub

    Private Sub bntSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntSearch.Click
        dgviewdetails.Rows.Clear()
        txttotal.Text = ""
        Dim thisarray As ArrayList = New ArrayList
        ' Each returned row is one distinct combination of item, company, subcategory and item
        ' code sold in the range, with status 0 and the current financial year.
        Dim cmd As New SqlCommand("SELECT distinct(Item),company,subcategory,itemcode FROM Salesdetails where status=0 and sop between @fdate and @tdate and fina_year=@fina_year ", con.dupcon)
        ' ToShortDateString keeps only the date, so each bound is compared as that day's midnight.
        cmd.Parameters.Add("@fdate", SqlDbType.DateTime, 300).Value = dtpFromdate.Value.ToShortDateString
        cmd.Parameters.Add("@tdate", SqlDbType.DateTime, 300).Value = dtpTodate.Value.ToShortDateString
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = txtfyear.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim tDr As SqlDataReader = cmd.ExecuteReader
        ' The look-ups per item run on a connection of their own: tDr holds dupcon meanwhile.
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        If tDr.HasRows Then
            While tDr.Read = True
                ' The new-row index is read before Add, because the added row takes that position
                ' and the cell writes below address it.
                Dim rowno As Integer = dgviewdetails.NewRowIndex()
                dgviewdetails.Rows.Add()
                dgviewdetails.Rows(rowno).Cells("colitem").Value = tDr(0)
                dgviewdetails.Rows(rowno).Cells("colcompany").Value = tDr(1)
                dgviewdetails.Rows(rowno).Cells("colSubcategory").Value = tDr(2)
                ' The sum is the quantity sold for this item, company and subcategory over the
                ' same dates. It is an aggregate, so the reader yields one row.
                Dim cmd1 As New SqlCommand("SELECT sum(qty) FROM Salesdetails where status=0 and sop between @fdate and @tdate and company=@company and item=@item and subcategory=@subcategory", con1)
                cmd1.Parameters.Add("@fdate", SqlDbType.DateTime, 300).Value = dtpFromdate.Value.ToShortDateString
                cmd1.Parameters.Add("@tdate", SqlDbType.DateTime, 300).Value = dtpTodate.Value.ToShortDateString
                cmd1.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = tDr(1)
                cmd1.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = tDr(0)
                cmd1.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = tDr(2)
                Dim tDr1 As SqlDataReader = cmd1.ExecuteReader
                Do While tDr1.Read
                    dgviewdetails.Rows(rowno).Cells("colqty").Value = tDr1(0)
                    ' Val parses the running total before the quantity is added and the result is
                    ' rounded to 2 places. For example, "10.5" plus 2.25 gives 12.75.
                    txttotal.Text = Math.Round(Val(txttotal.Text) + tDr1(0), 2)
                Loop
                tDr1.Close()
                ' The category comes from the item master and is matched on the item code alone.
                Dim cmd12 As New SqlCommand("SELECT category FROM itemmaster where status=0  and itemcode=@itemcode", con1)
                cmd12.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = tDr(1)
                cmd12.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = tDr(2)
                cmd12.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = tDr(0)
                cmd12.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = tDr(3)
                Dim tdr12 As SqlDataReader = cmd12.ExecuteReader
                While tdr12.Read = True
                    dgviewdetails.Rows(rowno).Cells("colCategory").Value = tdr12(0)
                End While
                tdr12.Close()
            End While
        Else
            ' With no sales in the range, the user is told, the total is cleared and the method
            ' exits before the sort.
            MsgBox(" No items sold between these dates", MsgBoxStyle.Information, "No Items")
            txttotal.Clear()
            tDr.Close()
            con1.Close()
            Exit Sub
        End If

        tDr.Close()
        con.dupcon.Close()
        con1.Close()

        ' Rows.Count includes the grid's blank new-entry row, so the sort runs only when at least
        ' two real rows exist.
        If dgviewdetails.Rows.Count - 1 >= 2 Then
            For i As Integer = 0 To dgviewdetails.Rows.Count - 2
                For j As Integer = 0 To dgviewdetails.Rows.Count - 2 - i

                    ' Adjacent rows are swapped when the upper one has the smaller quantity, so
                    ' larger quantities rise to the top. For example, quantities 3 then 7 become 7
                    ' then 3.
                    If dgviewdetails.Rows(j).Cells("colqty").Value < dgviewdetails.Rows(j + 1).Cells("colqty").Value Then

                        Dim tstrItem As String = dgviewdetails.Rows(j).Cells("colitem").Value
                        Dim tstrcompany As String = dgviewdetails.Rows(j).Cells("colcompany").Value
                        Dim tstrcategory As String = dgviewdetails.Rows(j).Cells("colCategory").Value
                        Dim tstrsubcategory As String = dgviewdetails.Rows(j).Cells("colSubcategory").Value
                        ' All five displayed cells are held before overwriting, so the whole row
                        ' moves together rather than only its quantity.
                        Dim tintQty As Double = dgviewdetails.Rows(j).Cells("colqty").Value

                        dgviewdetails.Rows(j).Cells("colitem").Value = dgviewdetails.Rows(j + 1).Cells("colitem").Value
                        dgviewdetails.Rows(j).Cells("colcompany").Value = dgviewdetails.Rows(j + 1).Cells("colcompany").Value
                        dgviewdetails.Rows(j).Cells("colCategory").Value = dgviewdetails.Rows(j + 1).Cells("colCategory").Value
                        dgviewdetails.Rows(j).Cells("colqty").Value = dgviewdetails.Rows(j + 1).Cells("colqty").Value
                        dgviewdetails.Rows(j).Cells("colSubcategory").Value = dgviewdetails.Rows(j + 1).Cells("colSubcategory").Value

                        dgviewdetails.Rows(j + 1).Cells("colitem").Value = tstrItem
                        dgviewdetails.Rows(j + 1).Cells("colcompany").Value = tstrcompany
                        dgviewdetails.Rows(j + 1).Cells("colCategory").Value = tstrcategory
                        dgviewdetails.Rows(j + 1).Cells("colqty").Value = tintQty
                        dgviewdetails.Rows(j + 1).Cells("colSubcategory").Value = tstrsubcategory


                    End If
                Next
            Next

        End If
    End Sub

    Private Sub dtpFromdate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFromdate.ValueChanged
        ' Each date change reruns the full search, so the grid and total track the pickers without
        ' a button click.
        bntSearch_Click(sender, e)
    End Sub

    Private Sub dtpTodate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTodate.ValueChanged
        bntSearch_Click(sender, e)
    End Sub
End Class
