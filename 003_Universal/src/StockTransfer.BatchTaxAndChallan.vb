' Fills the transfer form's item, tax and rate fields from a comma-separated selection, and loads
' one stock transfer's header and line rows for the delivery challan. The selection handler sets
' the shared com33, itm33 and subcat33 fields before the item-code and tax lookups.
Imports System.Data.SqlClient

Partial Public Class StockTransfer
    Inherits System.Windows.Forms.Form

    Private Sub cbobcode_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbobcode.SelectedIndexChanged
        Dim itemText As String
        itemText = ComboBoxEx1.Text
        Dim yy() As String
        Dim ss() As Char = {","c}
        ' The parts run item, subcategory, company, so "A,B,C" gives itm33 A, subcat33 B and com33
        ' C; fewer than three parts throws.
        yy = itemText.Split(ss)
        com33 = yy(2)
        itm33 = yy(0)
        subcat33 = yy(1)

        txtcode.Text = fetchitemcode(com33, itm33, subcat33)
        cbocompany.Text = com33
        cboitem.Text = itm33
        cboSubcat.Text = subcat33

        Dim dt85 As New DataTable
        dt85 = fetch_TAX_dup(cbocompany.Text.Trim.ToUpper(), cboitem.Text.Trim.ToUpper(), cboSubcat.Text.Trim.ToUpper(), txtcode.Text.Trim(), cbobcode.Text.Trim())
        ' Column 0 goes to tax and column 1 to txtUp; an empty result throws here.
        txtTax.Text = dt85.Rows(0).Item(0)
        txtUp.Text = dt85.Rows(0).Item(1)

    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        DeliveryPrintForm.ShowDialog()
    End Sub
    Public Function GetDeliveryChalan(ByVal id As String) As DataTable

        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        ' The STATUS filters on both tables keep only masters that have matching detail rows, so
        ' the full outer join returns inner-join rows.
        da = New SqlDataAdapter("SELECT STOCKTRANSFERMASTER.id, purpose, trans_date, TONAME, ADDRESS, VEHICLENO, TRANSPORTER, TOTCGST, TOTSGST, TOTTAXABLE, TOTGST, TOTVAL, company, item, subcategory, qty, LINESLNO, CGST, SGST, CGSTPER, SGSTPER, HSN, TAXABLE, TOTAL, Rate  FROM(STOCKTRANSFERMASTER) full OUTER JOIN STOCKTRANSFERDETAILS ON STOCKTRANSFERMASTER.ID=STOCKTRANSFERDETAILS.ID WHERE STOCKTRANSFERMASTER.STATUS=0 AND STOCKTRANSFERDETAILS.STATUS=0 and STOCKTRANSFERMASTER.Id=@Id", con.dupcon)

        da.SelectCommand.Parameters.Add("@Id", SqlDbType.VarChar, 120).Value = id
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Try
            da.Fill(dt)
        Finally
            ' This runs even if the connection was already open before the call.
            con.dupcon.Close()
        End Try
        Return dt
    End Function

End Class
