Imports System.Data.SqlClient

''' <summary>
''' The sales lines of a date range whose batch code contains the text typed, to see who bought a
''' batch.
''' </summary>
Public Class SearchBachcodeDetails
    Dim con As New connection

    Private Sub SearchBachcodeDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If txtbcode.Text.Trim = "" Then
            MsgBox("Please enter the batch code", MsgBoxStyle.Information)
            txtbcode.Focus()
            Exit Sub
        End If
        Dim da As New SqlDataAdapter("SELECT h.BillDate, h.invoiceNo, h.custname, d.company, d.Item, d.subcategory, d.bcode, d.Qty, d.UP, d.total " & _
            "FROM SALESDETAILS AS d INNER JOIN SALESMASTER AS h ON h.invoiceNo = d.invoiceNo " & _
            "WHERE h.status = 0 AND d.status = 0 AND h.BillDate >= @sdate AND h.BillDate < @edate AND d.bcode LIKE @bcode ORDER BY d.bcode, h.BillDate, h.Slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@bcode", SqlDbType.VarChar, 300).Value = "%" & txtbcode.Text.Trim & "%"
        Dim dt As DataTable = FillTable(da)
        ShowRows(dgv, dt)
        txtqty.Text = SumColumn(dgv, "colqty")
        txttotal.Text = Format(SumColumn(dgv, "coltotal"), "0.00")
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class
