Imports System.Data.SqlClient

''' <summary>
''' The purchase, sales or manufacturing orders (TrnType "PUR", "SAL" or "MAN", the typ that
''' PurchaseSaleOrder and ManufactOrder save) of a date range. Show Items lists an order's lines
''' with the quantity already billed against it (sale_qty, kept by the purchase and sales entries)
''' and what is still pending; Print prints the selected order.
''' </summary>
Public Class OrderReport
    Public TrnType As String
    Dim con As New connection

    Private Sub OrderReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
        cbostatus.SelectedIndex = 0
        ShowType()
    End Sub

    Private Sub OrderReport_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ShowType()
    End Sub

    ''' <summary>
    ''' The menus set TrnType on the shared instance, so the title and parties follow it each time
    ''' the report comes to the front.
    ''' </summary>
    Private Sub ShowType()
        Dim title As String = IIf(TrnType = "PUR", "Purchase", IIf(TrnType = "MAN", "Manufacturing", "Sales"))
        If Me.Text <> title & " Order Report" Then
            Me.Text = title & " Order Report"
            lblParty.Text = IIf(TrnType = "PUR", "Distributor :", "Customer :")
            Dim da As New SqlDataAdapter("SELECT DISTINCT distributor FROM PURCH_ORDER_HEADER WHERE typ = @typ ORDER BY distributor", con.dupcon)
            da.SelectCommand.Parameters.Add("@typ", SqlDbType.VarChar, 500).Value = TrnType
            Dim dt As DataTable = FillTable(da)
            cboDistributer.Items.Clear()
            cboDistributer.Items.Add("< ALL>")
            For i As Integer = 0 To dt.Rows.Count - 1
                cboDistributer.Items.Add(dt.Rows(i).Item(0).ToString)
            Next
            cboDistributer.SelectedIndex = 0
            dgv.Rows.Clear()
            dgv1.Rows.Clear()
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' status 0 is an open order, 1 one that has been processed.
        Dim qry As String = "SELECT pno, pdate, distributor, narration, advance, CASE WHEN status = 1 THEN 'Completed' ELSE 'Pending' END FROM PURCH_ORDER_HEADER WHERE typ = @typ AND pdate >= @sdate AND pdate < @edate"
        If cboDistributer.SelectedIndex > 0 Then qry = qry & " AND distributor = @party"
        If cbostatus.SelectedIndex = 0 Then qry = qry & " AND status = 0"
        If cbostatus.SelectedIndex = 1 Then qry = qry & " AND status = 1"
        Dim da As New SqlDataAdapter(qry & " ORDER BY pdate, id", con.dupcon)
        da.SelectCommand.Parameters.Add("@typ", SqlDbType.VarChar, 500).Value = TrnType
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@party", SqlDbType.VarChar, 500).Value = cboDistributer.Text.Trim
        Dim dt As DataTable = FillTable(da)
        ShowRows(dgv, dt)
        dgv1.Rows.Clear()
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse dgv.Columns(e.ColumnIndex).Name <> "colSelect" Then Exit Sub
        Dim da As New SqlDataAdapter("SELECT company, itemname, subcategory, qty, rate, taxper, ISNULL(sale_qty, 0), qty - ISNULL(sale_qty, 0) FROM PURCH_ORDER_DETAILS WHERE pno = @pno", con.dupcon)
        da.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = Convert.ToString(dgv.Rows(e.RowIndex).Cells("colpno").Value)
        ShowRows(dgv1, FillTable(da))
    End Sub

    ''' <summary>
    ''' Form8Printing shows the order named by OrderNo when flag is set.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If dgv.CurrentRow Is Nothing Then
            MsgBox("Please select an order", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim prn As New Form8Printing
        prn.flag = True
        prn.OrderNo = Convert.ToString(dgv.CurrentRow.Cells("colpno").Value)
        prn.Show()
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class
