Imports System.Data.SqlClient

''' <summary>
''' The mango purchase lines (trans_type "PUR", also when unset) or sales lines (trans_type "SAL",
''' which the sales menu sets on a MANGO company) of a date range for one item and grade, or all
''' (index 0).
''' </summary>
Public Class purchasebyitemsearch
    Public trans_type As String
    Dim con As New connection

    Private Function Sales() As Boolean
        Return trans_type = "SAL"
    End Function

    Private Sub purchasebyitemsearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
        If Sales() Then
            Me.Text = "Sales Search by Item"
            FillList(cboitem, "SELECT DISTINCT particulars FROM MANGO_SALESDETAILS ORDER BY particulars", True)
            FillList(cbograde, "SELECT DISTINCT grade FROM MANGO_SALESDETAILS ORDER BY grade", True)
        Else
            Me.Text = "Purchase Search by Item"
            FillList(cboitem, "SELECT DISTINCT particulars FROM MANGO_PURCHASEDETAILS ORDER BY particulars", True)
            FillList(cbograde, "SELECT DISTINCT grade FROM MANGO_PURCHASEDETAILS ORDER BY grade", True)
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim qry As String
        If Sales() Then
            qry = "SELECT h.pdate, h.pno, h.party, d.particulars, d.grade, d.qty, d.rate, d.amt FROM MANGO_SALESDETAILS AS d INNER JOIN SALESMASTERMANGO AS h ON h.pno = d.pno"
        Else
            qry = "SELECT h.pdate, h.pno, h.party, d.particulars, d.grade, d.qty, d.rate, d.amt FROM MANGO_PURCHASEDETAILS AS d INNER JOIN PURCHASEMASTERMANGO AS h ON h.pno = d.pno"
        End If
        qry = qry & " WHERE h.status = 0 AND h.pdate >= @sdate AND h.pdate < @edate"
        If cboitem.SelectedIndex > 0 Then qry = qry & " AND d.particulars = @item"
        If cbograde.SelectedIndex > 0 Then qry = qry & " AND d.grade = @grade"
        Dim da As New SqlDataAdapter(qry & " ORDER BY h.pdate, h.pno, d.slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 1000).Value = cboitem.Text.Trim
        da.SelectCommand.Parameters.Add("@grade", SqlDbType.VarChar, 1000).Value = cbograde.Text.Trim
        Dim dt As DataTable = FillTable(da)
        ShowRows(dgv, dt)
        txtqty.Text = SumColumn(dgv, "colqty")
        txttotal.Text = Format(SumColumn(dgv, "colamt"), "0.00")
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class
