Imports System.Data.SqlClient

''' <summary>
''' Lists the stock transfers (cbostatus index 0, ids "T…") or the stock returns (index 1, ids
''' "S…", written by creditnote) of a date range, with their purchase and proposed sales value. The
''' same default instance serves both menus, so the callers set cbostatus before Show.
''' </summary>
Public Class StocktransferReport
    Dim con As New connection
    Dim st As New Transferclass

    ''' <summary>
    ''' The state letter that StockTransferMaster keeps for the chosen view.
    ''' </summary>
    Private Function State() As String
        If cbostatus.SelectedIndex = 1 Then
            Return "S"
        End If
        Return "T"
    End Function

    Private Sub StocktransferReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtp1.Value = Now
        Dtp2.Value = Now
        If cbostatus.SelectedIndex < 0 Then cbostatus.SelectedIndex = 0
        LoadPurpose()
    End Sub

    ''' <summary>
    ''' Index 0 of the purpose list stands for every purpose.
    ''' </summary>
    Private Sub LoadPurpose()
        Dim dt As DataTable = st.getpurpose(State)
        cbopurpose.Items.Clear()
        cbopurpose.Items.Add("< ALL>")
        For i As Integer = 0 To dt.Rows.Count - 1
            cbopurpose.Items.Add(dt.Rows(i).Item(0).ToString)
        Next
        cbopurpose.SelectedIndex = 0
    End Sub

    Private Sub cbostatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbostatus.SelectedIndexChanged
        dgviewitem.Rows.Clear()
        txtpv.Text = "" : txtsv.Text = "" : txtpamt.Text = ""
        Me.Text = IIf(cbostatus.SelectedIndex = 1, "Stock Return Report", "Stock Transfer Report")
        ' The menus set the index before the first Show; Load fills the purposes then.
        If Me.IsHandleCreated Then LoadPurpose()
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        ' Prices come from the stock row of the line's item code and batch; a line whose stock row
        ' is gone shows 0.
        Dim qry As String = "SELECT h.id, h.purpose, h.trans_date, d.company, d.item, d.subcategory, d.bcode, d.qty, d.rack, " & _
            "ISNULL((SELECT MAX(s.p_price) FROM STOCKREPORT AS s WHERE s.ItemCode = d.itemcode AND s.batchcode = d.bcode), 0) AS p_price, " & _
            "ISNULL((SELECT MAX(s.s_price) FROM STOCKREPORT AS s WHERE s.ItemCode = d.itemcode AND s.batchcode = d.bcode), 0) AS s_price " & _
            "FROM STOCKTRANSFERMASTER AS h INNER JOIN STOCKTRANSFERDETAILS AS d ON d.id = h.id " & _
            "WHERE h.status = 0 AND d.status = 0 AND h.state = @state AND h.trans_date >= @sdate AND h.trans_date < @edate"
        If cbopurpose.SelectedIndex > 0 Or (cbopurpose.SelectedIndex = -1 And cbopurpose.Text.Trim <> "") Then
            qry = qry & " AND h.purpose = @purpose"
        End If
        qry = qry & " ORDER BY h.trans_date, h.slno, d.slno"
        Dim da As New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@state", SqlDbType.VarChar, 500).Value = State()
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtp1.Value.Date
        ' The To day is taken whole.
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = Dtp2.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = cbopurpose.Text.Trim
        Dim dt As New DataTable
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        da.Fill(dt)
        con.dupcon.Close()
        dgviewitem.Rows.Clear()
        Dim pv, sv As Double
        For i As Integer = 0 To dt.Rows.Count - 1
            dgviewitem.Rows.Add()
            dgviewitem.Rows(i).Cells("colslno").Value = i + 1
            dgviewitem.Rows(i).Cells("colid").Value = dt.Rows(i)("id")
            dgviewitem.Rows(i).Cells("colpurpose").Value = dt.Rows(i)("purpose").ToString
            dgviewitem.Rows(i).Cells("coldate").Value = Format(dt.Rows(i)("trans_date"), "dd/MM/yyyy")
            dgviewitem.Rows(i).Cells("colcompany").Value = dt.Rows(i)("company").ToString
            dgviewitem.Rows(i).Cells("colItem").Value = dt.Rows(i)("item").ToString
            dgviewitem.Rows(i).Cells("colSubcategory").Value = dt.Rows(i)("subcategory").ToString
            dgviewitem.Rows(i).Cells("colbcode").Value = dt.Rows(i)("bcode").ToString
            dgviewitem.Rows(i).Cells("colqty").Value = Val(dt.Rows(i)("qty").ToString)
            dgviewitem.Rows(i).Cells("colrack").Value = dt.Rows(i)("rack").ToString
            dgviewitem.Rows(i).Cells("colpprice").Value = Val(dt.Rows(i)("p_price").ToString)
            dgviewitem.Rows(i).Cells("colsprice").Value = Val(dt.Rows(i)("s_price").ToString)
            pv = pv + Val(dt.Rows(i)("qty").ToString) * Val(dt.Rows(i)("p_price").ToString)
            sv = sv + Val(dt.Rows(i)("qty").ToString) * Val(dt.Rows(i)("s_price").ToString)
        Next
        txtpv.Text = Format(pv, "0.00")
        txtsv.Text = Format(sv, "0.00")
        txtpamt.Text = Format(sv - pv, "0.00")
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' The listed lines for the print preview (lblprint "7"), with the range and the view on every
    ''' row.
    ''' </summary>
    Public Function StockTransfer() As DataTable
        Dim dt As DataTable = GridTable(dgviewitem)
        dt.Columns.Add("fromdate")
        dt.Columns.Add("todate")
        dt.Columns.Add("caption")
        For Each r As DataRow In dt.Rows
            r("fromdate") = dtp1.Text
            r("todate") = Dtp2.Text
            r("caption") = Me.Text
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Printing goes through the shared print preview, which reads StockTransfer for lblprint "7".
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If dgviewitem.Rows.Count = 0 Then
            MsgBox("Nothing to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        PrintPriview.lblprint.Text = "7"
        PrintPriview.Show()
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgviewitem)
    End Sub
End Class
