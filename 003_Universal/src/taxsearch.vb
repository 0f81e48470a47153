Imports System.Data.SqlClient

''' <summary>
''' The purchase lines of a date range at one tax rate (or all rates), with their tax. For
''' printing, the lines are written to TAXSEARCH_PRINTING, which the print reads back.
''' </summary>
Public Class taxsearch
    Dim con As New connection

    Private Sub taxsearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
        FillList(cmbTax, "SELECT DISTINCT tax FROM PURCHASEDETAILS WHERE status = 0 ORDER BY tax", True)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim qry As String = "SELECT h.PurchaseNo, h.DOP, h.InvoiceNo, h.Dealer, d.company, d.item, d.tax, d.taxamt, d.total " & _
            "FROM PURCHASEDETAILS AS d INNER JOIN PURCHASEMASTER AS h ON h.PurchaseNo = d.PurchaseNo " & _
            "WHERE h.status = 0 AND d.status = 0 AND h.DOP >= @sdate AND h.DOP < @edate"
        If cmbTax.SelectedIndex > 0 Then qry = qry & " AND d.tax = @tax"
        qry = qry & " ORDER BY d.tax, h.DOP, h.Slno"
        Dim da As New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@tax", SqlDbType.Float).Value = Val(cmbTax.Text)
        Dim dt As DataTable = FillTable(da)
        ShowRows(dgv, dt)
        txttax.Text = Format(SumColumn(dgv, "coltaxamt"), "0.00")
        txttotal.Text = Format(SumColumn(dgv, "coltotal"), "0.00")
        txttaxable.Text = Format(Val(txttotal.Text) - Val(txttax.Text), "0.00")
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Replaces the rows of TAXSEARCH_PRINTING with the lines of a tax search grid (this form's or
    ''' SalesTaxSearch's: bill number, date, invoice number when the grid has one, party, company,
    ''' item, tax amount and total) in one transaction, and returns the table as stored, each row
    ''' with its tax rate as taxper.
    ''' </summary>
    Friend Shared Function SavePrinting(ByVal grid As DataGridView) As DataTable
        Dim con As New connection
        Dim fc As New Finantialclass
        Dim fyear As String = ""
        Dim dtf As DataTable = fc.fetch_fina_year()
        If dtf.Rows.Count > 0 Then fyear = dtf.Rows(0).Item(0) & "/" & dtf.Rows(0).Item(1)
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            Dim del As New SqlCommand("delete from TAXSEARCH_PRINTING", con1, trans)
            del.ExecuteNonQuery()
            For Each r As DataGridViewRow In grid.Rows
                Dim cmd As New SqlCommand("insert into TAXSEARCH_PRINTING (pno, pdate, invoiceno, dealer, company, item, taxamt, total, fina_year) values (@pno, @pdate, @invoiceno, @dealer, @company, @item, @taxamt, @total, @fina_year)", con1, trans)
                cmd.Parameters.Add("@pno", SqlDbType.VarChar, 50).Value = Convert.ToString(r.Cells("colpno").Value)
                cmd.Parameters.Add("@pdate", SqlDbType.DateTime).Value = r.Cells("coldate").Value
                If grid.Columns.Contains("colinvoiceno") Then
                    cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50).Value = Convert.ToString(r.Cells("colinvoiceno").Value)
                Else
                    cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50).Value = Convert.ToString(r.Cells("colpno").Value)
                End If
                cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 50).Value = Microsoft.VisualBasic.Left(Convert.ToString(r.Cells("coldealer").Value), 50)
                cmd.Parameters.Add("@company", SqlDbType.VarChar, 50).Value = Microsoft.VisualBasic.Left(Convert.ToString(r.Cells("colcompany").Value), 50)
                cmd.Parameters.Add("@item", SqlDbType.VarChar, 50).Value = Microsoft.VisualBasic.Left(Convert.ToString(r.Cells("colitem").Value), 50)
                cmd.Parameters.Add("@taxamt", SqlDbType.Money).Value = Val(Convert.ToString(r.Cells("coltaxamt").Value))
                cmd.Parameters.Add("@total", SqlDbType.Money).Value = Val(Convert.ToString(r.Cells("coltotal").Value))
                cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
                cmd.ExecuteNonQuery()
            Next
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            con1.Close()
            Throw
        End Try
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select pno, pdate, invoiceno, dealer, company, item, taxamt, total, fina_year from TAXSEARCH_PRINTING order by slno", con1)
        da.Fill(dt)
        con1.Close()
        ' The table keeps no rate, so it is added from the grid, row by row.
        dt.Columns.Add("taxper")
        For i As Integer = 0 To dt.Rows.Count - 1
            dt.Rows(i)("taxper") = grid.Rows(i).Cells("coltaxper").Value
        Next
        Return dt
    End Function

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class
