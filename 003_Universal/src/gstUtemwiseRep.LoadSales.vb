Imports System.Data.SqlClient

Partial Public Class gstUtemwiseRep

    ''' <summary>
    ''' The sales side of the item-wise GST report, after LoadPurchase: one grid row per bill line
    ''' of the dates and filters, the bill's party, state and totals on its first line only, CGST
    ''' and SGST within the company's state or the whole tax as IGST for another, and the totals on
    ''' the last row (which the print and the exports read).
    ''' </summary>
    Private Sub LoadSales()
        Try
            Dim cmd As String = "SELECT h.BillDate, d.invoiceNo, h.custname, h.address, d.s_unit, h.cu_state, h.cu_gst, d.company, d.Item, d.subcategory, d.bcode, " & _
                "d.Qty, d.UP, d.TaxableVal, d.CGSTper, d.CGSTamt, d.SGSTper, d.SGSTamt, d.taxPercent, d.taxamt, d.Discount, d.cess, " & _
                "h.discount AS tot_disc, h.fright, h.TaxAmt AS tot_tax, h.CessAmt, h.RoundOff, h.GrantTotal " & _
                "FROM SALESDETAILS AS d INNER JOIN SALESMASTER AS h ON h.invoiceNo = d.invoiceNo WHERE d.status = 0 AND h.status = 0 AND h.BillDate BETWEEN @sdate AND @edate"
            If cmbTax.SelectedIndex > 0 Then cmd &= " and d.taxPercent=" & Val(cmbTax.Text)
            If cmbDist.SelectedIndex > 0 Then cmd &= " and h.custname=@custname"
            If cmbCat.SelectedIndex > 0 Then cmd &= " and d.ItemCode in (select ItemCode from ITEMMASTER where category=@category)"
            If cmbCompany.SelectedIndex > 0 Then cmd &= " and d.company=@company"
            If cmbItem.SelectedIndex > 0 Then cmd &= " and d.Item=@item"
            If cmbSubcat.SelectedIndex > 0 Then cmd &= " and d.subcategory=@subcategory"
            If cmbinvty.Text = "B2B" Then
                cmd &= " and (h.cu_gst IS NOT null and h.cu_gst<>'') "
            ElseIf cmbinvty.Text = "B2C" Then
                cmd &= " and (h.cu_gst IS null or h.cu_gst='') "
            End If
            If cmbTin.Text = "Intra State" Then
                cmbstate.Enabled = False
                cmd &= " and h.cu_state=@com_state"
                cmbstate.Text = state.ToUpper
            ElseIf cmbTin.Text = "Inter State" Then
                cmd &= " and h.cu_state<>@com_state"
                cmbstate.Enabled = True
            Else
                cmbstate.Enabled = False
                cmbstate.SelectedIndex = 0
            End If
            If cmbstate.Text <> "All" Then cmd &= " and h.cu_state=@cu_state"
            Dim da As New SqlDataAdapter(cmd & " order by h.BillDate, h.inno, d.ItemSlno", dupcon)
            da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtfrom.Value.Date
            da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtTo.Value.Date
            da.SelectCommand.Parameters.Add("@com_state", SqlDbType.VarChar, 200).Value = state
            da.SelectCommand.Parameters.Add("@cu_state", SqlDbType.VarChar, 200).Value = cmbstate.Text
            da.SelectCommand.Parameters.Add("@custname", SqlDbType.VarChar, 500).Value = cmbDist.Text.Trim
            da.SelectCommand.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = cmbCat.Text.Trim
            da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cmbCompany.Text.Trim
            da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cmbItem.Text.Trim
            da.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = cmbSubcat.Text.Trim
            Dim dt As New DataTable
            da.Fill(dt)
            dgv1.Rows.Clear()

            ' Totals of the columns summed on the last row; the bill's own amounts count once.
            Dim sums() As String = {"coltaxable", "colcgstamt1", "colsgstamt1", "coligstamt", "colitemdis", "colitemtottax1", "colitemcess", "coltotdis", "colfright", "coltottax", "colcess", "colrou", "colnet"}
            Dim tot(sums.Length - 1) As Double
            Dim billno As String = ""
            For Each r As DataRow In dt.Rows
                Dim i As Integer = dgv1.Rows.Add()
                Dim cells As DataGridViewCellCollection = dgv1.Rows(i).Cells
                Dim intra As Boolean = UCase(r("cu_state") & "") = UCase(state)
                If billno <> r("invoiceNo") Then
                    cells("coldate").Value = r("BillDate")
                    cells("colinvoice").Value = r("invoiceNo")
                    cells("colcusto").Value = r("custname")
                    cells("colplace").Value = r("address")
                    cells("colstate1").Value = r("cu_state")
                    cells("colgst1").Value = r("cu_gst")
                    cells("coltype1").Value = IIf(intra, "Intra State", "Inter State")
                    cells("coltotdis").Value = Val(r("tot_disc") & "")
                    cells("colfright").Value = Val(r("fright") & "")
                    cells("coltottax").Value = Val(r("tot_tax") & "")
                    cells("colcess").Value = Val(r("CessAmt") & "")
                    cells("colrou").Value = Val(r("RoundOff") & "")
                    cells("colnet").Value = Val(r("GrantTotal") & "")
                End If
                billno = r("invoiceNo")
                cells("colPNo").Value = r("invoiceNo")
                cells("coltin").Value = r("s_unit")
                cells("colcompany").Value = r("company")
                cells("colitem").Value = r("Item")
                cells("colsub").Value = r("subcategory")
                cells("colhsn2").Value = fetchhsn1(r("company") & "", r("Item") & "", r("subcategory") & "")
                cells("colbatch").Value = r("bcode")
                cells("colqty").Value = Val(r("Qty") & "")
                cells("colup").Value = Val(r("UP") & "")
                cells("coltaxable").Value = Val(r("TaxableVal") & "")
                cells("colitemdis").Value = Val(r("Discount") & "")
                cells("colitemtottax1").Value = Val(r("taxamt") & "")
                cells("colitemcess").Value = Val(r("cess") & "")
                cells("colcgst2").Value = IIf(intra, Val(r("CGSTper") & ""), 0)
                cells("colcgstamt1").Value = IIf(intra, Val(r("CGSTamt") & ""), 0)
                cells("colSGST2").Value = IIf(intra, Val(r("SGSTper") & ""), 0)
                cells("colsgstamt1").Value = IIf(intra, Val(r("SGSTamt") & ""), 0)
                cells("coligst1").Value = IIf(intra, 0, Val(r("taxPercent") & ""))
                cells("coligstamt").Value = IIf(intra, 0, Val(r("taxamt") & ""))
                For k As Integer = 0 To sums.Length - 1
                    tot(k) += Val(cells(sums(k)).Value & "")
                Next
            Next
            ' A blank row, then the totals on the grid's last row, as LoadPurchase leaves them.
            dgv1.AllowUserToAddRows = False
            dgv1.Rows.Add(2)
            Dim last As DataGridViewRow = dgv1.Rows(dgv1.Rows.Count - 1)
            For k As Integer = 0 To sums.Length - 1
                last.Cells(sums(k)).Value = Math.Round(tot(k), 2)
            Next
            last.Cells("colup").Value = "Total =========>"
            granttot1 = last.Cells("colnet").Value
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
