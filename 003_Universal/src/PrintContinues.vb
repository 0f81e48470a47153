Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Prints the sales bills of a date range (of one form type, or all at index 0) one after another
''' in a single job, through the bill layout report8.rpt that Form8Printing uses, fed with the
''' ticked bills' lines in the columns of All_Bill_Master.
''' </summary>
Public Class PrintContinues
    Dim con As New connection

    Private Sub PrintContinues_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
        FillList(cboformtype, "SELECT DISTINCT invoicetype FROM SALESMASTER WHERE status = 0 ORDER BY invoicetype", True)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim qry As String = "SELECT invoiceNo, BillDate, invoicetype, custname, GrantTotal FROM SALESMASTER WHERE status = 0 AND BillDate >= @sdate AND BillDate < @edate"
        If cboformtype.SelectedIndex > 0 Then qry = qry & " AND invoicetype = @invoicetype"
        Dim da As New SqlDataAdapter(qry & " ORDER BY BillDate, Slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@invoicetype", SqlDbType.VarChar, 50).Value = cboformtype.Text.Trim
        ShowRows(dgv, FillTable(da))
        For Each r As DataGridViewRow In dgv.Rows
            r.Cells("colcheck").Value = chkall.Checked
        Next
        If dgv.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    Private Sub chkall_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkall.CheckedChanged
        For Each r As DataGridViewRow In dgv.Rows
            r.Cells("colcheck").Value = chkall.Checked
        Next
    End Sub

    ''' <summary>
    ''' The lines of the ticked bills, bill after bill, each with its bill's header and the company's
    ''' details.
    ''' </summary>
    Public Function BillTable() As DataTable
        Dim com As New companyregisteration
        Dim company As String = com.fetch_company
        Dim address As String = com.fetch_address
        Dim phone As String = com.fetch_phone(company)
        Dim dt As New DataTable
        For Each r As DataGridViewRow In dgv.Rows
            If r.Cells("colcheck").Value = True Then
                Dim da As New SqlDataAdapter("SELECT h.invoiceNo AS Bill_No, h.BillDate AS Bill_Date, h.custname AS Cus_name, h.address, h.tin AS Cus_Tin, d.ItemSlno AS Sl_No, d.Item AS Item_Name, d.bcode AS batchcode, " & _
                    "d.Qty, d.UP AS Rate, d.taxPercent AS Tax, d.taxamt AS Tax_amt, d.total, h.SubTotal, h.discount, h.GrantTotal AS Grant_Total FROM SALESMASTER AS h INNER JOIN SALESDETAILS AS d ON d.invoiceNo = h.invoiceNo " & _
                    "WHERE h.invoiceNo = @invoiceno AND h.status = 0 AND d.status = 0 ORDER BY d.ItemSlno", con.dupcon)
                da.SelectCommand.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = Convert.ToString(r.Cells("colinvoiceno").Value)
                dt.Merge(FillTable(da))
            End If
        Next
        dt.Columns.Add("company1")
        dt.Columns.Add("address1")
        dt.Columns.Add("phone1")
        For Each row As DataRow In dt.Rows
            row("company1") = company
            row("address1") = address
            row("phone1") = phone
        Next
        Return dt
    End Function

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        dgv.EndEdit()
        Dim dt As DataTable = BillTable()
        If dt.Rows.Count = 0 Then
            MsgBox("Please select the bills to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim rptdoc As New ReportDocument
        rptdoc.Load(Application.StartupPath & "\report8.rpt")
        rptdoc.SetDataSource(dt)
        rptdoc.PrintToPrinter(1, True, 0, 0)
        MsgBox("Sent to the printer", MsgBoxStyle.Information)
    End Sub
End Class
