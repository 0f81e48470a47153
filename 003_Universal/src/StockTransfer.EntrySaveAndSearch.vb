Imports System.Data.SqlClient

''' <summary>
''' The stock transfer's load, entry, save, search and refresh, and the lookups its other pieces
''' call: a transfer (state "T") takes the batches' quantities out of STOCKREPORT and keeps its lines
''' in STOCKTRANSFERMASTER/DETAILS, through Transferclass, as btnmodify_Click does.
''' </summary>
Partial Public Class StockTransfer
    Inherits System.Windows.Forms.Form

    Private Sub StockTransfer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        username = UniversalMaster.UserName
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        Dim dt As New DataTable
        dt = fc.fetch_fina_year()
        If dt.Rows.Count > 0 Then
            txtfyear.Text = dt.Rows(0)(0) & "/" & dt.Rows(0)(1)
        Else
            MsgBox("Please set the financial year", MsgBoxStyle.Information)
        End If
        lblid.Text = st.fetch_idforsr("T")
        dtp1.Value = Today
        txtTo.AutoCompleteCustomSource = st.autocompletepurpose()
        cbocompany.DataSource = op.getitemcompanyduplicate1()
        cbocompany.SelectedIndex = -1
        ComboBoxEx1.DataSource = fetchTotItem()
        btnmodify.Enabled = False
        btnonline_modify.Enabled = False
        txtTo.Focus()
    End Sub

    Private Sub cbocompany_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbocompany.SelectedIndexChanged
        cboitem.DataSource = op.loaditemsduplicate(cbocompany.Text.Trim)
        cboitem.SelectedIndex = -1
    End Sub

    Private Sub cboitem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboitem.SelectedIndexChanged
        cboSubcat.DataSource = op.loaditemsduplicatescat(cbocompany.Text.Trim, cboitem.Text.Trim)
        cboSubcat.SelectedIndex = -1
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        If txtcode.Text.Trim = "" Or cbobcode.Text.Trim = "" Then
            MsgBox("Please select the item and its batch", MsgBoxStyle.Information, "Information")
            ComboBoxEx1.Focus()
            Exit Sub
        End If
        If Val(txtQty.Text) <= 0 Then
            MsgBox("Please enter the quantity", MsgBoxStyle.Information, "Information")
            txtQty.Focus()
            Exit Sub
        End If
        If txtrack.Text.Trim = "" Then txtrack.Text = "0"
        Dim stock As Double = op.getmaximumqtyduplicate(cbocompany.Text.Trim, cboitem.Text.Trim, txtrack.Text.Trim, cbobcode.Text.Trim, cboSubcat.Text.Trim, txtcode.Text.Trim)
        For i As Integer = 0 To dgviewitem.Rows.Count - 2
            If dgviewitem.Rows(i).Cells("colitemcode").Value = txtcode.Text.Trim And dgviewitem.Rows(i).Cells("colbcode").Value = cbobcode.Text.Trim And dgviewitem.Rows(i).Cells("colrack").Value = txtrack.Text.Trim Then
                stock = stock - Val(dgviewitem.Rows(i).Cells("colqty").Value)
            End If
        Next
        If Val(txtQty.Text) > stock Then
            MsgBox("Only " & stock & " in stock of this batch in rack " & txtrack.Text.Trim, MsgBoxStyle.Information, "Information")
            txtQty.Focus()
            Exit Sub
        End If
        Dim taxable As Double = Math.Round(Val(txtUp.Text) * Val(txtQty.Text), 2)
        Dim halftax As Double = Val(txtTax.Text) / 2
        Dim gst As Double = Math.Round(taxable * halftax / 100, 2)
        dgviewitem.Rows.Add("Remove", dgviewitem.Rows.Count, txtcode.Text.Trim, cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cboSubcat.Text.Trim.ToUpper, Val(txtQty.Text), Val(txtUp.Text), taxable, Val(txtTax.Text), halftax, gst, halftax, gst, 0, 0, taxable + 2 * gst, txtrack.Text.Trim, cbobcode.Text.Trim)
        totals()
        txtQty.Clear()
        ComboBoxEx1.Focus()
    End Sub

    Private Sub dgviewitem_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgviewitem.CellContentClick
        If e.RowIndex < 0 Or e.ColumnIndex <> dgviewitem.Columns("bntremove").Index Then Exit Sub
        If e.RowIndex >= dgviewitem.Rows.Count - 1 Then Exit Sub
        dgviewitem.Rows.RemoveAt(e.RowIndex)
        For i As Integer = 0 To dgviewitem.Rows.Count - 2
            dgviewitem.Rows(i).Cells("colslno").Value = i + 1
        Next
        totals()
    End Sub

    ''' <summary>
    ''' The footer totals from the lines: taxable value, CGST, SGST and the value with tax.
    ''' </summary>
    Sub totals()
        Dim taxable, cgst, sgst, total As Double
        For i As Integer = 0 To dgviewitem.Rows.Count - 2
            taxable += Val(dgviewitem.Rows(i).Cells("colTaxable").Value)
            cgst += Val(dgviewitem.Rows(i).Cells("colCgstAmt").Value)
            sgst += Val(dgviewitem.Rows(i).Cells("colSgstAmount").Value)
            total += Val(dgviewitem.Rows(i).Cells("colTotVal").Value)
        Next
        txtTotTaxable.Text = Format(taxable, "0.00")
        txtTotCgst.Text = Format(cgst, "0.00")
        txtTotSgst.Text = Format(sgst, "0.00")
        txtTotValue.Text = Format(total, "0.00")
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Dim i, id, k, result As Integer
        If Not Usr.Right_To_Add_Trn Then
            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If txtTo.Text.Trim = "" Then
            MsgBox("Please enter the purpose", MsgBoxStyle.Information, "Information")
            txtTo.Focus()
            Exit Sub
        End If
        If dgviewitem.RowCount = 1 Then
            MsgBox("Please enter any item to stock transfer", MsgBoxStyle.Information, "Information")
            ComboBoxEx1.Focus()
            Exit Sub
        End If
        totals()
        lblid.Text = st.fetch_idforsr("T")
        trans = Nothing
        Try
            If con1.State = ConnectionState.Closed Then con1.Open()
            trans = con1.BeginTransaction
            result = st.insertmaster1(lblid.Text.Trim.ToUpper, txtTo.Text.Trim.ToUpper, dtp1.Value.ToShortDateString, txtfyear.Text.Trim, "T", txtToName.Text.Trim.ToUpper, txtAddress.Text.Trim, txtTransporter.Text.Trim, txtTransporterNo.Text.Trim, Val(txtTotCgst.Text), Val(txtTotSgst.Text), Val(txtTotCgst.Text) + Val(txtTotSgst.Text), Val(txtTotTaxable.Text), Val(txtTotValue.Text), con1, trans)
            If result > 0 Then
                For i = 0 To dgviewitem.Rows.Count - 2
                    id = stockreductionduplicate(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colqty").Value, dgviewitem.Rows(i).Cells("colrack").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colSubcategory").Value, dgviewitem.Rows(i).Cells("colitemcode").Value, con1, trans)
                    If id = 0 Then Exit For
                Next
            End If
            If id > 0 Then
                For i = 0 To dgviewitem.Rows.Count - 2
                    Dim hsncode As String = fetchhsn(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)
                    k = st.insertdetails1(lblid.Text.Trim.ToUpper, dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colrack").Value, dtp1.Value.ToShortDateString, dgviewitem.Rows(i).Cells("colqty").Value, txtfyear.Text.Trim, dgviewitem.Rows(i).Cells("colSubcategory").Value, Val(dgviewitem.Rows(i).Cells("colTaxper").Value), dgviewitem.Rows(i).Cells("colitemcode").Value, dgviewitem.Rows(i).Cells("colslno").Value, dgviewitem.Rows(i).Cells("colCgstAmt").Value, dgviewitem.Rows(i).Cells("colSgstAmount").Value, hsncode, dgviewitem.Rows(i).Cells("colPrice").Value, dgviewitem.Rows(i).Cells("colTaxable").Value, dgviewitem.Rows(i).Cells("colTotVal").Value, Val(dgviewitem.Rows(i).Cells("colcgstper").Value), Val(dgviewitem.Rows(i).Cells("colsgstper").Value), con1, trans)
                Next
            End If
            If k > 0 Then
                trans.Commit()
                con1.Close()
                search = lblid.Text.Trim.ToUpper
                For i = 0 To dgviewitem.Rows.Count - 2
                    act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString(), username, dgviewitem.Rows(i).Cells("colItem").Value & "  " & dgviewitem.Rows(i).Cells("colSubcategory").Value, dgviewitem.Rows(i).Cells("colqty").Value & lblQty.Text & "  Item(s) Transfferd using Stock Transfer ", dgviewitem.Rows(i).Cells("colitemcode").Value, 0, "Purpose:" & txtTo.Text & " " & ":" & ":" & " " & "With Transfer Id:" & lblid.Text)
                Next
                MsgBox("Successfully saved with ID " & search, MsgBoxStyle.Information, "Stock Transfer")
                If onlineflag = 0 Then
                    btnrefresh_Click(sender, e)
                End If
            Else
                trans.Rollback()
                con1.Close()
                MsgBox("The stock transfer is not saved", MsgBoxStyle.Information, "Stock Transfer")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            If trans IsNot Nothing Then trans.Rollback()
            con1.Close()
        End Try
    End Sub

    Private Sub btnsearch_Click(sender As Object, e As EventArgs) Handles btnsearch.Click
        Dim dtm As DataTable = st.fetch_detals_master(txtsearchpno.Text.Trim.ToUpper, "T")
        If dtm.Rows.Count = 0 Then
            MsgBox("No stock transfer with this ID", MsgBoxStyle.Information, "Information")
            txtsearchpno.Focus()
            Exit Sub
        End If
        Dim dtd As DataTable = st.fetch_detals(txtsearchpno.Text.Trim.ToUpper)
        dgviewitem.Rows.Clear()
        lblid.Text = txtsearchpno.Text.Trim.ToUpper
        search = lblid.Text
        txtTo.Text = dtm.Rows(0)("purpose").ToString
        dtp1.Value = dtm.Rows(0)("trans_date")
        txtToName.Text = dtm.Rows(0)("TONAME").ToString
        txtAddress.Text = dtm.Rows(0)("ADDRESS").ToString
        txtTransporter.Text = dtm.Rows(0)("TRANSPORTER").ToString
        txtTransporterNo.Text = dtm.Rows(0)("VEHICLENO").ToString
        For Each r As DataRow In dtd.Rows
            Dim halftax As Double = Val(r("taxper").ToString) / 2
            dgviewitem.Rows.Add("Remove", r("LINESLNO"), r("itemcode"), r("company"), r("item"), r("subcategory"), r("qty"), r("RATE"), r("TAXABLE"), r("taxper"), halftax, r("CGST"), halftax, r("SGST"), 0, 0, r("TOTAL"), r("rack"), r("bcode"))
        Next
        totals()
        btnmodify.Enabled = True
        btnonline_modify.Enabled = True
        btnsave.Enabled = False
        btnonlinesave.Enabled = False
    End Sub

    Private Sub btnrefresh_Click(sender As Object, e As EventArgs) Handles btnrefresh.Click
        dgviewitem.Rows.Clear()
        txtTo.Clear()
        txtToName.Clear()
        txtAddress.Clear()
        txtTransporter.Clear()
        txtTransporterNo.Clear()
        txtsearchpno.Clear()
        txtQty.Clear()
        txtrack.Clear()
        txtTax.Text = "0"
        txtUp.Clear()
        totals()
        btnmodify.Enabled = False
        btnonline_modify.Enabled = False
        btnsave.Enabled = True
        btnonlinesave.Enabled = True
        lblid.Text = st.fetch_idforsr("T")
        txtTo.AutoCompleteCustomSource = st.autocompletepurpose()
        txtTo.Focus()
    End Sub

    ''' <summary>
    ''' The saved lines of a transfer in the order stockupdate2DUPLICATE takes them: company, item,
    ''' qty, rack, batch code, subcategory, item code.
    ''' </summary>
    Function fetchtranfer(ByVal id As String) As DataTable
        Dim da As New SqlDataAdapter("select company, item, qty, rack, bcode, subcategory, itemcode from Stocktransferdetails where id=@id and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' The batch's tax percent and its purchase price, the rate a transfer moves stock at.
    ''' </summary>
    Function fetch_TAX_dup(ByVal company As String, ByVal item As String, ByVal subcategory As String, ByVal itemcode As String, ByVal bcode As String) As DataTable
        Dim da As New SqlDataAdapter("select isnull(tax,0), isnull(p_price,0) from stockreport where status=0 and itemcode=@itemcode and batchcode=@batchcode", con.dupcon)
        da.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        da.SelectCommand.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count = 0 Then dt.Rows.Add(0, 0)
        Return dt
    End Function
End Class
