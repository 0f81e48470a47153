Imports System.Data.SqlClient

''' <summary>
''' Stock kept at another station (otherstationstock): Send takes the quantity out of a batch of
''' the shop's stock and adds it to the station's stock of that item; Return takes it back from the
''' station into the batch. Each runs in one transaction.
''' </summary>
Public Class otherstationstock
    Dim con As New connection
    Dim fc As New Finantialclass

    Private Sub otherstationstock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpdate.Value = Now
        FillList(cbostation, "SELECT stationname FROM OTHERSTATIONENTRY WHERE status = 0 UNION SELECT stationname FROM OTHERSTATIONSTOCK WHERE status = 0 ORDER BY stationname", False)
        FillStock(cbocompany)
        LoadStock()
    End Sub

    Private Sub FillStock(ByVal cbo As ComboBox)
        Dim dt As DataTable
        If cbo Is cbocompany Then
            dt = stockclass.stocknames("", "", "")
        ElseIf cbo Is cboitem Then
            dt = stockclass.stocknames(cbocompany.Text.Trim, "", "")
        ElseIf cbo Is cbosubcat Then
            dt = stockclass.stocknames(cbocompany.Text.Trim, cboitem.Text.Trim, "")
        Else
            dt = stockclass.stocknames(cbocompany.Text.Trim, cboitem.Text.Trim, cbosubcat.Text.Trim)
        End If
        cbo.Items.Clear()
        FillList(cbo, dt)
    End Sub

    Private Sub cbocompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocompany.SelectedIndexChanged
        FillStock(cboitem)
    End Sub

    Private Sub cboitem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboitem.SelectedIndexChanged
        FillStock(cbosubcat)
    End Sub

    Private Sub cbosubcat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosubcat.SelectedIndexChanged
        FillStock(cbobatch)
        If cbobatch.Items.Count > 0 Then cbobatch.SelectedIndex = 0
    End Sub

    Private Sub cbobatch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobatch.SelectedIndexChanged
        Dim row As DataRow = StockRow()
        lblstock.Text = If(row Is Nothing, "", "In stock : " & Val(row("qty").ToString))
    End Sub

    ''' <summary>
    ''' The chosen batch's item code and quantity in the shop's stock (all its racks together), and
    ''' the last of its stock rows, which sending and returning change.
    ''' </summary>
    Private Function StockRow() As DataRow
        Dim da As New SqlDataAdapter("SELECT ItemCode, SUM(qty) AS qty, MAX(slno) AS slno FROM STOCKREPORT WHERE status = 0 AND company = @company AND Item = @item AND subcategory = @subcat AND batchcode = @batch GROUP BY ItemCode", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cboitem.Text.Trim
        da.SelectCommand.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = cbosubcat.Text.Trim
        da.SelectCommand.Parameters.Add("@batch", SqlDbType.VarChar, 500).Value = cbobatch.Text.Trim
        Dim dt As DataTable = FillTable(da)
        If dt.Rows.Count = 0 Then Return Nothing
        Return dt.Rows(0)
    End Function

    Private Sub LoadStock()
        Dim da As New SqlDataAdapter("SELECT sdate, stationname, itemcode, company, item, qty FROM OTHERSTATIONSTOCK WHERE status = 0 AND stationname LIKE @station ORDER BY stationname, company, item", con.dupcon)
        da.SelectCommand.Parameters.Add("@station", SqlDbType.VarChar, 500).Value = IIf(cbostation.Text.Trim = "", "%", cbostation.Text.Trim)
        ShowRows(dgv, FillTable(da))
    End Sub

    Private Sub cbostation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbostation.SelectedIndexChanged
        LoadStock()
    End Sub

    ''' <summary>
    ''' Moves qty of the chosen batch to the station (toStation True) or back from it, in one
    ''' transaction: the shop's stock row of the batch and the station's row of the item change by
    ''' the same quantity, and a first sending makes the station's row.
    ''' </summary>
    Public Sub Move(ByVal toStation As Boolean, ByVal qty As Double)
        Dim row As DataRow = StockRow()
        Dim fyear As String = ""
        Dim dtf As DataTable = fc.fetch_fina_year()
        If dtf.Rows.Count > 0 Then fyear = dtf.Rows(0).Item(0) & "/" & dtf.Rows(0).Item(1)
        Dim sign As Integer = IIf(toStation, 1, -1)
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            Dim cmd As New SqlCommand("UPDATE STOCKREPORT SET qty = qty - @qty WHERE slno = @slno", con1, trans)
            cmd.Parameters.Add("@qty", SqlDbType.Float).Value = sign * qty
            cmd.Parameters.Add("@slno", SqlDbType.BigInt).Value = CLng(row("slno"))
            cmd.ExecuteNonQuery()
            cmd = New SqlCommand("UPDATE OTHERSTATIONSTOCK SET qty = qty + @qty, sdate = @sdate WHERE status = 0 AND stationname = @station AND itemcode = @itemcode", con1, trans)
            cmd.Parameters.Add("@qty", SqlDbType.Float).Value = sign * qty
            cmd.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpdate.Value.Date
            cmd.Parameters.Add("@station", SqlDbType.VarChar, 500).Value = cbostation.Text.Trim.ToUpper
            cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = row("ItemCode").ToString
            If cmd.ExecuteNonQuery = 0 Then
                cmd = New SqlCommand("INSERT INTO OTHERSTATIONSTOCK (stationname, sdate, item, qty, company, itemcode, fina_year, status) VALUES (@station, @sdate, @item, @qty, @company, @itemcode, @fina_year, 0)", con1, trans)
                cmd.Parameters.Add("@station", SqlDbType.VarChar, 500).Value = cbostation.Text.Trim.ToUpper
                cmd.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpdate.Value.Date
                cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cboitem.Text.Trim
                cmd.Parameters.Add("@qty", SqlDbType.Float).Value = sign * qty
                cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim
                cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = row("ItemCode").ToString
                cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
                cmd.ExecuteNonQuery()
            End If
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            con1.Close()
            Throw
        End Try
        con1.Close()
    End Sub

    ''' <summary>
    ''' What the station holds of the chosen batch's item.
    ''' </summary>
    Private Function StationQty(ByVal itemcode As String) As Double
        Dim da As New SqlDataAdapter("SELECT SUM(qty) FROM OTHERSTATIONSTOCK WHERE status = 0 AND stationname = @station AND itemcode = @itemcode", con.dupcon)
        da.SelectCommand.Parameters.Add("@station", SqlDbType.VarChar, 500).Value = cbostation.Text.Trim.ToUpper
        da.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        Return Val(FillTable(da).Rows(0)(0).ToString)
    End Function

    Private Sub SendOrReturn(ByVal toStation As Boolean)
        Dim row As DataRow = StockRow()
        If cbostation.Text.Trim = "" Or row Is Nothing Then
            MsgBox("Please select the station and a batch in stock", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim qty As Double = Val(txtqty.Text)
        If qty <= 0 Then
            MsgBox("Please enter the quantity", MsgBoxStyle.Information)
            txtqty.Focus()
            Exit Sub
        End If
        If toStation And qty > Val(row("qty").ToString) Then
            MsgBox("Only " & Val(row("qty").ToString) & " in stock", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not toStation AndAlso qty > StationQty(row("ItemCode").ToString) Then
            MsgBox("The station holds only " & StationQty(row("ItemCode").ToString), MsgBoxStyle.Information)
            Exit Sub
        End If
        Move(toStation, qty)
        txtqty.Clear()
        cbobatch_SelectedIndexChanged(Nothing, Nothing)
        LoadStock()
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        SendOrReturn(True)
    End Sub

    Private Sub btnReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturn.Click
        SendOrReturn(False)
    End Sub
End Class
