' Counts sales invoices for a GST item-wise report, both over the shared connection con.dupcon.
' headers returns, for a date range and one tax rate, the number of distinct customer GST numbers
' and of distinct invoices, joined as one "gst,invoices" string. fetch_totinv takes a caller's
' base query and appends filters read from the form's combo boxes. It runs the query and stores
' the row count in the form field totinv. Along the way it also resets the enabled state and text
' of cmbstate.
Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

Partial Public Class gstUtemwiseRep
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Master and detail rows are joined on both invoiceNo and status. The query aggregates without
    ''' GROUP BY, so the reader yields one row and arr holds one entry, such as "3,12" for 3 GST
    ''' numbers across 12 invoices.
    ''' </summary>
    Public Function headers(ByVal fromdate As Date, ByVal todate As Date, ByVal taxper As Double) As ArrayList

        Dim arr As New ArrayList
        ' COUNT(DISTINCT m.invoiceNo) counts each invoice once, however many lines it has at this
        ' rate. COUNT(DISTINCT m.cu_gst) skips null GST numbers.
        Dim taxvalcmd As New SqlCommand("SELECT  COUNT(DISTINCT m.cu_gst) AS Expr1, COUNT(DISTINCT m.invoiceNo) AS Expr2 FROM SALESMASTER AS m INNER JOIN  SALESDETAILS AS d ON m.invoiceNo = d.invoiceNo AND m.status = d.status WHERE        (m.BillDate BETWEEN @fromd AND @tod) AND (d.taxPercent = @taxper)", con.dupcon)
        taxvalcmd.Parameters.Add("@fromd", SqlDbType.DateTime, 8).Value = fromdate
        taxvalcmd.Parameters.Add("@tod", SqlDbType.DateTime, 8).Value = todate
        taxvalcmd.Parameters.Add("@taxper", SqlDbType.Float, 8).Value = taxper
        Dim reader As SqlDataReader
        ' The connection is opened only if it is closed, but it is closed afterwards in every
        ' case, even when the caller left it open.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        reader = taxvalcmd.ExecuteReader
        While reader.Read
            arr.Add(reader.Item(0) & "," & reader.Item(1))
        End While
        reader.Close()
        con.dupcon.Close()

        Return arr
    End Function
    Public Function fetch_totinv(ByVal qry1 As String) As Integer
        Dim qry As String = ""
        qry = qry1
        Dim cond As String
        If cmbDist.SelectedIndex <> 0 Then
            cond = cond + " and h.custname=@custname"
        End If
        If cmbTax.SelectedIndex <> 0 Then
            ' The tax rate goes into the text through Val, so "18" adds "and d.taxpercent=18".
            cond = cond + " and d.taxpercent=" & Val(cmbTax.Text)
        End If
        If cmbCompany.SelectedIndex <> 0 Then
            cond = cond + " and d.company=@company"
        End If
        If cmbItem.SelectedIndex <> 0 Then
            cond = cond + " and d.item=@item"
        End If
        If cmbSubcat.SelectedIndex <> 0 Then
            cond = cond + " and d.subcategory=@subcategory"
        End If
        If cmbinvty.Text = "B2B" Then
            cond = cond + " and (cu_gst IS NOT null and cu_gst<>'') "
        ElseIf cmbinvty.Text = "B2C" Then
            cond = cond + " and (cu_gst IS null or cu_gst='') "
        End If
        ' Intra State sets cmbstate to the company state, so the check below also adds
        ' h.cu_state=@cu_state with that same value.
        If cmbTin.Text = "Intra State" Then
            cmbstate.Enabled = False
            cond = cond + " and h.cu_state=@com_state"
            cmbstate.Text = state.ToUpper
        ElseIf cmbTin.Text = "Inter State" Then
            cond = cond + " and h.cu_state<>@com_state"
            cmbstate.Enabled = True
        Else
            cmbstate.Enabled = False
            cmbstate.SelectedIndex = 0
        End If
        If cmbstate.Text <> "All" Then
            cond = cond + " and h.cu_state=@cu_state"
        End If
        qry = qry + cond
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter(qry, con.dupcon)

        ' ToShortDateString drops the time of day before the value is converted back to DateTime.
        da.SelectCommand.Parameters.Add("@Sdate", SqlDbType.DateTime).Value = dtfrom.Value.ToShortDateString
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtTo.Value.ToShortDateString
        ' Every parameter is added whatever conditions were appended, so any combination of
        ' filters finds its values.
        da.SelectCommand.Parameters.Add("@com_state", SqlDbType.VarChar, 200).Value = state
        da.SelectCommand.Parameters.Add("@cu_state", SqlDbType.VarChar, 200).Value = cmbstate.Text
        da.SelectCommand.Parameters.AddWithValue("@custname", cmbDist.Text.Trim)
        da.SelectCommand.Parameters.AddWithValue("@company", cmbCompany.Text.Trim)
        da.SelectCommand.Parameters.AddWithValue("@item", cmbItem.Text.Trim)
        da.SelectCommand.Parameters.AddWithValue("@subcategory", cmbSubcat.Text.Trim)
        da.Fill(dt)
        ' This equals an invoice count only if qry1 returns one row per invoice.
        totinv = dt.Rows.Count
        Return totinv
    End Function
End Class
