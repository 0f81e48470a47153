Imports System.Data.SqlClient
Imports System.Data.Odbc

''' <summary>
''' The bill-wise GST report's start, its search, the sales side (LoadSales) and the look-ups its
''' other pieces call: written after its item-wise sibling gstUtemwiseRep.
''' </summary>
Partial Public Class gstBilltaxrepo

    Private Sub gstBilltaxrepo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The company state comes first: the state list and the searches its combos start compare
        ' with it.
        state = fetchcompanystate()
        Dim dt As New DataTable
        Call New SqlDataAdapter("select distinct state from StateMaster where status=0", con.dupcon).Fill(dt)
        cmbstate.Items.Clear()
        cmbstate.Items.Add("All")
        For Each r As DataRow In dt.Rows
            cmbstate.Items.Add(r(0) & "")
        Next
        Clear()
        cmbinvty.SelectedIndex = 0
        cmbstate.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Purchase bills (Trn_Type "PUR") in dgv, or sales bills in dgv1, each with its own export.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If Trn_Type = "PUR" Then
            dgv.Visible = True
            dgv1.Visible = False
            btnPrintNew.Visible = True
            btnpri1.Visible = False
            LoadPurchase()
        Else
            dgv.Visible = False
            dgv1.Visible = True
            btnPrintNew.Visible = False
            btnpri1.Visible = True
            btngstr1.Visible = True
            LoadSales()
        End If
    End Sub

    ''' <summary>
    ''' HSN TAX: the sales summed by HSN code and rate (the GSTR1 view's other form).
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim hsn As New HSNInvoiceTaxReprt
        hsn.FLAG = "HSN"
        hsn.Show()
    End Sub

    ''' <summary>
    ''' The names of the report's side (dealers or customers) and the dates of today.
    ''' </summary>
    Private Sub Clear()
        Dim dt As New DataTable
        If Trn_Type = "PUR" Then
            Call New SqlDataAdapter("select distinct dealer from purchasemaster where status=0", con.dupcon).Fill(dt)
        Else
            Call New SqlDataAdapter("select distinct custname from salesmaster where status=0", con.dupcon).Fill(dt)
        End If
        cmbDist.Items.Clear()
        cmbDist.Items.Add("< All>")
        For Each r As DataRow In dt.Rows
            cmbDist.Items.Add(UCase(r(0) & ""))
        Next
        cmbDist.SelectedIndex = 0
        dtfrom.Value = Now
        dtTo.Value = Now
        lblStatus.Text = "" : pb1.Value = 0
        cmbTin.SelectedIndex = 0
        dgv.Rows.Clear()
        dgv1.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Lists the sales bills with status 0 dated in the range, with the customer, invoice-type and
    ''' state filters of the purchase side: CGST and SGST within the company's state, the whole
    ''' tax as IGST for another state, and a totals row.
    ''' </summary>
    Private Sub LoadSales()
        Try
            Dim sql As String = "SELECT h.BillDate, h.invoiceNo, h.custname, h.address, h.tin, h.cu_state, h.cu_gst, " & _
                IIf(fetchaftertax(), "h.SubTotal - h.discount", "h.SubTotal") & " AS taxable, h.CGST, h.SGST, h.TaxAmt, " & _
                "h.discount, h.fright, h.RoundOff, h.CessAmt, h.GrantTotal FROM SALESMASTER AS h WHERE h.status = 0 AND h.BillDate BETWEEN @sdate AND @edate"
            If cmbDist.SelectedIndex > 0 Then sql &= " and h.custname=@custname"
            If cmbinvty.Text = "B2B" Then
                sql &= " and (h.cu_gst IS NOT null and h.cu_gst<>'') "
            ElseIf cmbinvty.Text = "B2C" Then
                sql &= " and (h.cu_gst IS null or h.cu_gst='') "
            End If
            If cmbTin.Text = "Intra State" Then
                cmbstate.Enabled = False
                sql &= " and h.cu_state=@com_state"
            ElseIf cmbTin.Text = "Inter State" Then
                cmbstate.Enabled = True
                sql &= " and h.cu_state<>@com_state"
            Else
                cmbstate.Enabled = False
            End If
            If cmbstate.Enabled And cmbstate.Text <> "All" Then sql &= " and h.cu_state=@cu_state"
            Dim da As New SqlDataAdapter(sql & " order by h.BillDate, h.inno", con.dupcon)
            da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtfrom.Value.Date
            da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtTo.Value.Date
            da.SelectCommand.Parameters.Add("@custname", SqlDbType.VarChar, 500).Value = cmbDist.Text.Trim
            da.SelectCommand.Parameters.Add("@com_state", SqlDbType.VarChar, 200).Value = state
            da.SelectCommand.Parameters.Add("@cu_state", SqlDbType.VarChar, 200).Value = cmbstate.Text
            Dim dt As New DataTable
            da.Fill(dt)
            dgv1.Rows.Clear()
            ' Totals of the columns from Taxable (7) to Grand_Total (16).
            Dim tot(16) As Double
            For Each r As DataRow In dt.Rows
                Dim x As Integer = dgv1.Rows.Add()
                Dim intra As Boolean = UCase(r("cu_state") & "") = UCase(state)
                dgv1.Rows(x).SetValues(r("BillDate"), r("invoiceNo"), r("custname"), r("address"), r("tin"), r("cu_state"), r("cu_gst"), _
                    Val(r("taxable") & ""), IIf(intra, Val(r("CGST") & ""), 0.0), IIf(intra, Val(r("SGST") & ""), 0.0), IIf(intra, 0.0, Val(r("TaxAmt") & "")), _
                    0.0, Val(r("discount") & ""), Val(r("fright") & ""), Val(r("RoundOff") & ""), Val(r("CessAmt") & ""), Val(r("GrantTotal") & ""), _
                    IIf(intra, "Intra State", "Inter State"))
                dgv1.Rows(x).Cells(11).Value = dgv1.Rows(x).Cells(7).Value + dgv1.Rows(x).Cells(8).Value + dgv1.Rows(x).Cells(9).Value + dgv1.Rows(x).Cells(10).Value
                For c As Integer = 7 To 16
                    tot(c) += dgv1.Rows(x).Cells(c).Value
                Next
            Next
            ' The rule line, then the totals, as on the purchase side.
            Dim t As Integer = dgv1.Rows.Add(3) - 2
            dgv1.Rows(t + 1).Cells(5).Value = "Total =====>"
            For c As Integer = 7 To 16
                dgv1.Rows(t).Cells(c).Value = "___________________"
                dgv1.Rows(t + 1).Cells(c).Value = Math.Round(tot(c), 2)
            Next
        Catch ex As Exception
            Clear()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The CGST (or SGST) of the live debit notes against a purchase bill, netted off the bill.
    ''' </summary>
    Function loadcgst(ByVal purchaseno As String) As Double
        Return debitnotegst(purchaseno, "CGSTamt")
    End Function

    Function loadsgst(ByVal purchaseno As String) As Double
        Return debitnotegst(purchaseno, "SGSTamt")
    End Function

    Private Function debitnotegst(ByVal purchaseno As String, ByVal column As String) As Double
        Dim cmd As New SqlCommand("SELECT SUM(d." & column & ") FROM debitnote_details AS d INNER JOIN debitnote_header AS h ON h.PurchaseNo = d.PurchaseNo WHERE h.status = 0 AND d.status = 0 AND d.PurchaseNo = @PurchaseNo", con.dupcon)
        cmd.Parameters.Add("@PurchaseNo", SqlDbType.VarChar, 500).Value = purchaseno
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim o As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        Return Val(o & "")
    End Function

    ''' <summary>
    ''' Appends the report's rows under the header row that btnExprint_Click saved at path, through
    ''' the ODBC Excel driver: the visible purchase columns, or every sales column.
    ''' </summary>
    Sub printxls_odbc(ByVal path As String)
        Dim g As DataGridView = IIf(Trn_Type = "PUR", dgv, dgv1)
        Dim cols = g.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible Or Trn_Type <> "PUR").ToList
        Dim excelcon As New OdbcConnection("Dsn=Excel Files;dbq=" & path & ";defaultdir=" & path.Substring(0, path.LastIndexOf("\")) & ";driverid=1046;maxbuffersize=2048;pagetimeout=5")
        excelcon.Open()
        Try
        Dim ins As String = "INSERT INTO [Sheet1$] (" & String.Join(",", cols.Select(Function(c) "[" & c.HeaderText & "]")) & ") values (" & String.Join(",", cols.Select(Function(c) "?")) & ")"
        For Each r As DataGridViewRow In g.Rows
            If r.IsNewRow Then Continue For
            Dim cmd As New OdbcCommand(ins, excelcon)
            For Each c In cols
                cmd.Parameters.AddWithValue("p" & c.Index, "" & r.Cells(c.Index).Value)
            Next
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Next
        Finally
        excelcon.Close()
        excelcon.Dispose()
        End Try
    End Sub
End Class
