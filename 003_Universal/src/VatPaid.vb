''' <summary>
''' Reports VAT for the date range chosen in dtpFromdate and dtpTodate, as tax collected on sales
''' (salesmaster) against tax paid on purchases (purchasemaster), using only rows with status=0.
''' Load and Search fill dgv with a two-row summary from the scalar fetches, Details lists each
''' invoice from the detailed fetches, and Print copies whatever dgv holds into a table for
''' stockvalueprint. Every query shares con.dupcon and opens it only if it is closed. The scalar
''' fetches leave it open after closing their reader, while the detailed fetches close it after
''' filling.
''' </summary>
Public Class VatPaid
    Dim con As New connection
    Private Sub VatPaid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Row 0 carries sales tax as a credit and row 1 carries purchase tax as a debit. txtTotal
        ' shows the net, so 500 collected and 320 paid give 180, and a negative value means more
        ' was paid than collected.
        Me.dgv.Rows.Add(2)
        Me.dgv.Rows(0).Cells("colparticulars").Value = "Vat Collected"
        Me.dgv.Rows(0).Cells("colCredit").Value = fetchsalestax()
        Me.dgv.Rows(1).Cells("colparticulars").Value = "Vat Paid"
        Me.dgv.Rows(1).Cells("colDebit").Value = fetchPurchasetax()
        txtTotal.Text = fetchsalestax() - fetchPurchasetax()
    End Sub

    Private Sub bntSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSearch.Click
        ' Clearing first stops the summary rows from piling up under whatever the previous search
        ' or the Details view left in the grid.
        Me.dgv.Rows.Clear()
        Me.dgv.Rows.Add(2)
        Me.dgv.Rows(0).Cells("colparticulars").Value = "Vat Collected"
        Me.dgv.Rows(0).Cells("colCredit").Value = fetchsalestax()
        Me.dgv.Rows(1).Cells("colparticulars").Value = "Vat Paid"
        Me.dgv.Rows(1).Cells("colDebit").Value = fetchPurchasetax()
        txtTotal.Text = fetchsalestax() - fetchPurchasetax()

    End Sub
    ''' <summary>
    ''' SUM yields a single row, and it is NULL when no sale matches, so the DBNull check keeps the
    ''' result at 0 in that case.
    ''' </summary>
    Public Function fetchsalestax() As Double
        Dim _total As Double = 0
        Dim cmd As New SqlClient.SqlCommand("Select sum(taxAmt) from salesmaster where status=0 and billdate between @from and @to", con.dupcon)

        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Value
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value
        ' The connection is opened only when it is closed, because an earlier fetch may have left
        ' it open. Calling Open on an open connection throws.
        If con.dupcon.State = ConnectionState.Closed Then : con.dupcon.Open()
        End If
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If Not IsDBNull(dr.Item(0)) Then
                _total = CDbl(dr.Item(0))
            End If
        End While
        ' Only the reader is closed here, which frees the connection for the next command. The
        ' connection itself stays open.
        dr.Close()
        Return _total
    End Function
    Public Function fetchPurchasetax() As Double
        Dim _total As Double = 0
        Dim cmd As New SqlClient.SqlCommand("Select sum(taxamt) from purchasemaster where  status=0 and dop between @from and @to", con.dupcon)

        ' Here the range is bound from the pickers' trimmed display text instead of their Value,
        ' and each parameter is typed as DateTime with size 8.
        cmd.Parameters.Add("@from", SqlDbType.DateTime, 8).Value = dtpFromdate.Text.Trim
        cmd.Parameters.Add("@to", SqlDbType.DateTime, 8).Value = dtpTodate.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then : con.dupcon.Open()
        End If

        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If Not IsDBNull(dr.Item(0)) Then
                _total = CDbl(dr.Item(0))
            End If
        End While
        dr.Close()
        Return _total
    End Function

    ''' <summary>
    ''' The grid is built as a "Vat Paid" heading, then one debit row per purchase, then a "Vat
    ''' Collected" heading, then one credit row per sale. NewRowIndex is read before each Add
    ''' because the added row takes that index.
    ''' </summary>
    Private Sub btnDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetails.Click
        Me.dgv.Rows.Clear()
        Dim rowIndx As Integer = Me.dgv.NewRowIndex
        Dim p, s As Integer
        Me.dgv.Rows.Add()
        Dim dtpurchase As New DataTable
        Dim dtSales As New DataTable
        dtpurchase = fetchPurchasetaxDetailed()
        dtSales = fetchsalestaxDetailed()
        Me.dgv.Rows(rowIndx).Cells("colparticulars").Value = "Vat Paid"
        Me.dgv.Rows(rowIndx).Cells("colparticulars").Style.ForeColor = Color.Blue
        ' Item(0), Item(1) and Item(2) follow the SELECT order of the detailed query: document
        ' number, tax amount, date.
        For i = 0 To dtpurchase.Rows.Count - 1
            rowIndx = Me.dgv.NewRowIndex
            Me.dgv.Rows.Add()
            Me.dgv.Rows(rowIndx).Cells("colparticulars").Value = "To PURCASE -" & dtpurchase.Rows(i).Item(0)
            Me.dgv.Rows(rowIndx).Cells("colparticulars").Style.Alignment = DataGridViewContentAlignment.BottomCenter
            Me.dgv.Rows(rowIndx).Cells("colDate").Value = dtpurchase.Rows(i).Item(2)
            Me.dgv.Rows(rowIndx).Cells("colDebit").Value = dtpurchase.Rows(i).Item(1)
        Next
        p = Me.dgv.NewRowIndex
        Me.dgv.Rows.Add()
        Me.dgv.Rows(p).Cells("colparticulars").Value = "Vat Collected"
        Me.dgv.Rows(p).Cells("colparticulars").Style.ForeColor = Color.BlueViolet
        For s = 0 To dtSales.Rows.Count - 1
            p = Me.dgv.NewRowIndex
            Me.dgv.Rows.Add()
            Me.dgv.Rows(p).Cells("colparticulars").Value = "BY SALES -" & dtSales.Rows(s).Item(0)
            Me.dgv.Rows(p).Cells("colparticulars").Style.Alignment = DataGridViewContentAlignment.BottomCenter
            Me.dgv.Rows(p).Cells("colDate").Value = dtSales.Rows(s).Item(2)
            Me.dgv.Rows(p).Cells("colCredit").Value = dtSales.Rows(s).Item(1)
        Next
        ' The total comes from the scalar queries again, not from the rows just listed. Both use
        ' the same status and date filters, and the taxamt>0 filter only drops rows that add
        ' nothing to the sum.
        txtTotal.Text = fetchsalestax() - fetchPurchasetax()
    End Sub
    ''' <summary>
    ''' Rows with zero tax are left out. The connection is opened before Fill so that Fill leaves it
    ''' open, and it is then closed explicitly.
    ''' </summary>
    Public Function fetchsalestaxDetailed() As DataTable
        Dim dtSales As New DataTable
        Dim da As New SqlClient.SqlDataAdapter("Select invoiceno,taxAmt,billdate from salesmaster where status=0 and billdate between @from and @to and taxamt>0", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim

        If con.dupcon.State = ConnectionState.Closed Then : con.dupcon.Open()
        End If

        da.Fill(dtSales)
        con.dupcon.Close()
        Return dtSales
    End Function
    Public Function fetchPurchasetaxDetailed() As DataTable
        Dim dtPurchase As New DataTable
        Dim da As New SqlClient.SqlDataAdapter("Select purchaseno,taxamt,dop from purchasemaster where  status=0 and dop between @from and @to and taxamt>0", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime, 8).Value = dtpFromdate.Text.Trim
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime, 8).Value = dtpTodate.Text.Trim

        If con.dupcon.State = ConnectionState.Closed Then : con.dupcon.Open()
        End If

        da.Fill(dtPurchase)
        con.dupcon.Close()
        Return dtPurchase
    End Function

    ''' <summary>
    ''' Copies the grid rows into a flat table, skipping the final grid row. DebitSum and CreditSum
    ''' hold running totals, so debits of 100 then 50 give 100 on the first row and 150 on the
    ''' second.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim dtNew As New DataTable
            dtNew.Columns.Add("part")
            dtNew.Columns.Add("date")
            dtNew.Columns.Add("debit")
            dtNew.Columns.Add("credit")
            dtNew.Columns.Add("fromdate")
            dtNew.Columns.Add("todate")
            dtNew.Columns.Add("DebitSum")
            dtNew.Columns.Add("CreditSum")
            Dim dblDebit, dblCredit As Double
            For i = 0 To dgv.Rows.Count - 2
                dtNew.Rows.Add()
                dtNew.Rows(i).Item("part") = Me.dgv.Rows(i).Cells("colparticulars").Value & " - " & Me.dgv.Rows(i).Cells("colDate").Value
                dtNew.Rows(i).Item("date") = Me.dgv.Rows(i).Cells("colDate").Value
                ' Val turns blank cells, such as the headings' empty amounts, into 0, so they add
                ' nothing to the sums.
                dtNew.Rows(i).Item("debit") = Val(Me.dgv.Rows(i).Cells("colDebit").Value)
                dtNew.Rows(i).Item("credit") = Val(Me.dgv.Rows(i).Cells("colCredit").Value)
                dtNew.Rows(i).Item("fromdate") = dtpFromdate.Value.ToShortDateString
                dtNew.Rows(i).Item("todate") = dtpTodate.Value.ToShortDateString
                dblDebit = dblDebit + Val(Me.dgv.Rows(i).Cells("colDebit").Value)
                dblCredit = dblCredit + Val(Me.dgv.Rows(i).Cells("colCredit").Value)
                dtNew.Rows(i).Item("DebitSum") = dblDebit
                dtNew.Rows(i).Item("CreditSum") = dblCredit

            Next
            ' The print form opens only when at least one row was copied. Any exception during the
            ' copy is shown in a message box.
            If dtNew.Rows.Count > 0 Then
                stockvalueprint.dt1 = dtNew
                stockvalueprint.FormType = "Tax"
                stockvalueprint.Show()

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
End Class
