' Totals sales, partner payments and purchase-order advances for the trial balance, over the
' period set in the from and to date pickers. Each function runs its own parameterized query
' through con.dupcon and fills a DataTable. It then returns that table, or reduces its single row
' to a Double. The functions share only the two pickers and the connection, so they can be called
' in any order.
Imports System.Data.SqlClient

Partial Public Class Fx_TrialBalance
    Inherits System.Windows.Forms.Form

    Private Function FxFetchSales() As Double
        Dim da As New SqlDataAdapter("SELECT  SUM(h.netamount) AS Expr2 FROM fx_sales_header AS h  where pdate between @from and @to ", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        Dim dt As New DataTable()
        da.Fill(dt)
        Dim amt
        amt = 0
        If dt.Rows.Count > 0 Then
            ' SUM over no matching rows still returns one row holding NULL, so this yields 0
            ' rather than DBNull.
            amt = IIf(Not IsDBNull(dt.Rows(0).Item(0)), dt.Rows(0).Item(0), 0)
        End If
        Return amt
    End Function
    Public Function fetchPartnersPayment() As DataTable
        Dim dt = New DataTable
        ' Returns one row per businesman and purpose pair, holding that pair's total d_value.
        Dim da = New SqlDataAdapter("SELECT businesman,purpose, SUM(d_value) AS amt FROM  fx_payment WHERe (d_date BETWEEN @from AND @to)  group by businesman,purpose", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        da.Fill(dt)
        Return dt
    End Function
    Public Function fetchPartnersPaymentNew() As DataTable
        Dim dt = New DataTable
        ' Joins the two keys into one unnamed column, so businesman A with purpose Rent is
        ' totalled under A-Rent.
        Dim da = New SqlDataAdapter("SELECT businesman+'-'+purpose, SUM(d_value) AS amt FROM  fx_payment WHERe (d_date BETWEEN @from AND @to)  group by businesman+'-'+purpose", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        da.Fill(dt)
        Return dt
    End Function
    Public Function fetchPartnersPaymenSum() As Double
        Dim amt As Double
        Dim dt = New DataTable
        Dim da = New SqlDataAdapter("SELECT SUM(d_value) AS amt FROM  fx_payment WHERe (d_date BETWEEN @from AND @to)  ", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        da.Fill(dt)
        ' With no payments in range the sum is DBNull, and converting it to Double throws, so the
        ' catch leaves amt at 0.
        Try
            amt = dt.Rows(0).Item(0)
        Catch ex As Exception

        End Try
        Return amt
    End Function
    Public Function FetchAdvance() As Double
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("SELECT SUM(advance) AS credit FROM Purch_Order_Header where (pdate BETWEEN @sdate AND @edate) ", con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        ' The upper bound is midnight after the chosen to-date, so orders timed during that day
        ' are still counted.
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        da.Fill(dt)

        Dim amount As Double
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0).Item(0)) Then
                amount = dt.Rows(0).Item(0)
            End If
        End If
        Return amount
    End Function
End Class
