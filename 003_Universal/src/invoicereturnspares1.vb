Imports System.Data.SqlClient

''' <summary>
''' Returns a whole purchase bill: the bill (also marked return_status 1), its lines and its
''' purchase account row get status 1, and every line's quantity is taken back out of the stock row
''' it was bought into. PurchaseReturnList lists the bills returned this way.
''' </summary>
Public Class invoicereturnspares1
    Dim con As New connection

    Private Sub invoicereturnspares1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearBill()
    End Sub

    Private Sub ClearBill()
        txtPurchaseNo.Clear()
        txtdate.Clear()
        txtparty.Clear()
        txttotal.Clear()
        txtbalance.Clear()
        dgv.Rows.Clear()
        btnReturn.Enabled = False
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearBill()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim da As New SqlDataAdapter("SELECT DOP, Dealer, ActualAmt, BalAmt FROM PURCHASEMASTER WHERE PurchaseNo = @pno AND status = 0", con.dupcon)
        da.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 50).Value = txtPurchaseNo.Text.Trim.ToUpper
        Dim dt As DataTable = FillTable(da)
        dgv.Rows.Clear()
        If dt.Rows.Count = 0 Then
            btnReturn.Enabled = False
            MsgBox("No bill found", MsgBoxStyle.Information)
            Exit Sub
        End If
        txtdate.Text = Format(dt.Rows(0)("DOP"), "dd/MM/yyyy")
        txtparty.Text = dt.Rows(0)("Dealer").ToString
        txttotal.Text = Val(dt.Rows(0)("ActualAmt").ToString)
        txtbalance.Text = Val(dt.Rows(0)("BalAmt").ToString)
        ShowRows(dgv, Lines(txtPurchaseNo.Text.Trim.ToUpper, con.dupcon, Nothing))
        btnReturn.Enabled = True
    End Sub

    Private Sub txtPurchaseNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPurchaseNo.KeyDown
        If e.KeyCode = Keys.Enter Then btnSearch_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The bill's live lines; purchase lines keep no item code, so that column is blank.
    ''' </summary>
    Private Shared Function Lines(ByVal pno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As DataTable
        Dim da As New SqlDataAdapter("SELECT ItemSlno, '' AS itemcode, company, item, subcategory, bcode, rack, Quantity, up, total FROM PURCHASEDETAILS WHERE PurchaseNo = @pno AND status = 0 ORDER BY ItemSlno", con1)
        da.SelectCommand.Transaction = trans
        da.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 50).Value = pno
        If trans Is Nothing Then Return FillTable(da)
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Returns the bill in one transaction and gives the number of lines taken out of stock, or -1
    ''' when no live bill has this number.
    ''' </summary>
    Public Shared Function ReturnBill(ByVal pno As String) As Integer
        Dim con As New connection
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            Dim cmd As New SqlCommand("UPDATE PURCHASEMASTER SET status = 1, return_status = 1 WHERE PurchaseNo = @pno AND status = 0", con1, trans)
            cmd.Parameters.Add("@pno", SqlDbType.VarChar, 50).Value = pno
            If cmd.ExecuteNonQuery = 0 Then
                trans.Rollback()
                con1.Close()
                Return -1
            End If
            Dim dt As DataTable = Lines(pno, con1, trans)
            For Each r As DataRow In dt.Rows
                Dim stk As New SqlCommand("UPDATE STOCKREPORT SET qty = qty - @qty WHERE status = 0 AND company = @company AND Item = @item AND subcategory = @subcategory AND batchcode = @bcode AND rack = @rack", con1, trans)
                stk.Parameters.Add("@qty", SqlDbType.Float).Value = Val(r("Quantity").ToString)
                stk.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = r("company").ToString
                stk.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = r("item").ToString
                stk.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = r("subcategory").ToString
                stk.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = r("bcode").ToString
                stk.Parameters.Add("@rack", SqlDbType.VarChar, 500).Value = r("rack").ToString
                stk.ExecuteNonQuery()
            Next
            cmd = New SqlCommand("UPDATE PURCHASEDETAILS SET status = 1 WHERE PurchaseNo = @pno AND status = 0", con1, trans)
            cmd.Parameters.Add("@pno", SqlDbType.VarChar, 50).Value = pno
            cmd.ExecuteNonQuery()
            cmd = New SqlCommand("UPDATE PURCHASEACCOUNTS SET status = 1 WHERE pno = @pno AND status = 0", con1, trans)
            cmd.Parameters.Add("@pno", SqlDbType.VarChar, 50).Value = pno
            cmd.ExecuteNonQuery()
            trans.Commit()
            con1.Close()
            Return dt.Rows.Count
        Catch ex As Exception
            trans.Rollback()
            con1.Close()
            Throw
        End Try
    End Function

    Private Sub btnReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturn.Click
        If MsgBox("Return purchase " & txtPurchaseNo.Text.Trim.ToUpper & "? Its items are taken out of stock.", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        If ReturnBill(txtPurchaseNo.Text.Trim.ToUpper) < 0 Then
            MsgBox("No bill found", MsgBoxStyle.Information)
        Else
            MsgBox("Purchase returned", MsgBoxStyle.Information)
            ClearBill()
        End If
    End Sub
End Class
