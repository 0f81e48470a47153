Imports System.Data.SqlClient
''' <summary>
''' Tax of a composition dealer: such a dealer collects no tax on its bills and pays a rate on its
''' turnover instead. Lists the sales bills of the period with the tax at the rate entered, and
''' prints them through the print preview's composition tax report.
''' </summary>
Public Class composition_tax_report
    Dim con As New connection

    Private Sub composition_tax_report_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        loadgrid()
    End Sub

    Sub loadgrid()
        Dim da As New SqlDataAdapter("SELECT invoiceNo, BillDate, custname, GrantTotal FROM SALESMASTER WHERE status=0 and BillDate between @fdate and @tdate order by BillDate, invoiceNo", con.dupcon)
        da.SelectCommand.Parameters.Add("@fdate", SqlDbType.DateTime).Value = dtFrom.Value.Date
        da.SelectCommand.Parameters.Add("@tdate", SqlDbType.DateTime).Value = dtTo.Value.Date
        Dim dt As New DataTable
        da.Fill(dt)
        dgv.Rows.Clear()
        Dim turnover, tax As Double
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add()
            dgv.Rows(i).Cells("coldate").Value = Format(dt.Rows(i)("BillDate"), "dd/MM/yyyy")
            dgv.Rows(i).Cells("colinvoice").Value = dt.Rows(i)("invoiceNo")
            dgv.Rows(i).Cells("colcustomer").Value = dt.Rows(i)("custname")
            dgv.Rows(i).Cells("colamount").Value = Format(Val(dt.Rows(i)("GrantTotal").ToString), "0.00")
            ' For example, a bill of 1000 at 1% gives 10.00.
            dgv.Rows(i).Cells("coltax").Value = Format(Math.Round(Val(dt.Rows(i)("GrantTotal").ToString) * Val(txtper.Text) / 100, 2), "0.00")
            turnover = turnover + Val(dt.Rows(i)("GrantTotal").ToString)
            tax = tax + Val(dgv.Rows(i).Cells("coltax").Value)
        Next
        lblTotal.Text = "Bills: " & dt.Rows.Count & "    Turnover: " & Format(turnover, "0.00") & "    Tax: " & Format(tax, "0.00")
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        If Not IsNumeric(txtper.Text) Then
            MsgBox("Enter the tax percent", MsgBoxStyle.Information, "Composition Tax")
            txtper.Focus()
            Exit Sub
        End If
        loadgrid()
    End Sub

    ''' <summary>
    ''' The listed bills, with the period and rate on every row, go to the print preview.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim DtPrint As New DataTable
        DtPrint.Columns.Add("Date")
        DtPrint.Columns.Add("InvoiceNo")
        DtPrint.Columns.Add("Customer")
        DtPrint.Columns.Add("Turnover")
        DtPrint.Columns.Add("Tax")
        DtPrint.Columns.Add("TaxPer")
        DtPrint.Columns.Add("FromDate")
        DtPrint.Columns.Add("ToDate")
        For i As Integer = 0 To dgv.Rows.Count - 1
            DtPrint.Rows.Add(dgv.Rows(i).Cells("coldate").Value, dgv.Rows(i).Cells("colinvoice").Value, dgv.Rows(i).Cells("colcustomer").Value, dgv.Rows(i).Cells("colamount").Value, dgv.Rows(i).Cells("coltax").Value, txtper.Text, dtFrom.Value.ToShortDateString, dtTo.Value.ToShortDateString)
        Next
        PrintPriview.lblprint.Text = "Composition Tax"
        PrintPriview.dtSal = DtPrint
        PrintPriview.Show()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
