Imports System.Data.SqlClient
''' <summary>
''' The discounts given on sales lines between two dates, of one customer or of all; Print hands
''' the same selection (dates, customer and the filter in whr) to the print preview's discount
''' report.
''' </summary>
Public Class discountlist
    Dim con As New connection
    ' The customer filter of the query; PrintPriview adds it to its own discount query.
    Public whr As String = ""

    Private Sub discountlist_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim da As New SqlDataAdapter("select distinct custname from SALESMASTER where status=0 order by custname", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        cbodealer.Items.Clear()
        cbodealer.Items.Add("ALL")
        For i As Integer = 0 To dt.Rows.Count - 1
            cbodealer.Items.Add(dt.Rows(i)(0).ToString)
        Next
        ' Selecting ALL lists the discounts of every customer.
        cbodealer.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' No filter for ALL or an empty box, else the bills of that customer.
    ''' </summary>
    Sub setwhr()
        If cbodealer.Text.Trim = "" Or cbodealer.Text.Trim = "ALL" Then
            whr = ""
        Else
            whr = " and m.custname=@company"
        End If
    End Sub

    Sub loadgrid()
        setwhr()
        Dim qry As String = "SELECT d.invoiceNo, m.custname, d.Discount, d.taxPercent, m.billdate FROM SALESDETAILS AS d INNER JOIN SALESMASTER AS m ON d.invoiceNo = m.invoiceNo WHERE (m.status = 0) AND (d.status = 0) and m.billdate between @fdate and @todate " & whr & " and d.discount>0 order by m.billdate, m.custname"
        Dim da As New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@fdate", SqlDbType.DateTime).Value = dtp1.Value.Date
        da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime).Value = dtp2.Value.Date
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbodealer.Text.Trim
        Dim dt As New DataTable
        da.Fill(dt)
        dgv.Rows.Clear()
        Dim total As Double = 0
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add()
            dgv.Rows(i).Cells("colinvoice").Value = dt.Rows(i)("invoiceNo")
            dgv.Rows(i).Cells("coldate").Value = Format(dt.Rows(i)("billdate"), "dd/MM/yyyy")
            dgv.Rows(i).Cells("colcustomer").Value = dt.Rows(i)("custname")
            dgv.Rows(i).Cells("coltaxper").Value = dt.Rows(i)("taxPercent")
            dgv.Rows(i).Cells("coldiscount").Value = Format(Val(dt.Rows(i)("Discount").ToString), "0.00")
            total = total + Val(dt.Rows(i)("Discount").ToString)
        Next
        lblTotal.Text = "Total Discount: " & Format(total, "0.00")
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        loadgrid()
    End Sub

    Private Sub cbodealer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbodealer.SelectedIndexChanged
        loadgrid()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        setwhr()
        PrintPriview.lblprint.Text = "dis"
        PrintPriview.Show()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
