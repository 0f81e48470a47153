Imports System.Data.SqlClient

''' <summary>
''' Removes a whole sales bill (the "Sales Remove" menu): the bill, its lines and its sales account
''' row get status 1, the account row the day of removal as rtn_date (SalesReturnList lists these),
''' and every line's quantity goes back into the stock row it was sold from. The money the bill's
''' save wrote goes too: the cash it received leaves the cash in hand and the cash book, and its
''' customer's balance is summed again from his live sales accounts.
''' </summary>
Public Class invoicereturnnew
    Dim con As New connection

    Private Sub invoicereturnnew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearBill()
    End Sub

    Private Sub ClearBill()
        txtInvoiceNo.Clear()
        txtdate.Clear()
        txtparty.Clear()
        txttotal.Clear()
        txtbalance.Clear()
        dgv.Rows.Clear()
        btnRemove.Enabled = False
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearBill()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim da As New SqlDataAdapter("SELECT BillDate, custname, GrantTotal, balamt FROM SALESMASTER WHERE invoiceNo = @invoiceno AND status = 0", con.dupcon)
        da.SelectCommand.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.ToUpper
        Dim dt As DataTable = FillTable(da)
        dgv.Rows.Clear()
        If dt.Rows.Count = 0 Then
            btnRemove.Enabled = False
            MsgBox("No bill found", MsgBoxStyle.Information)
            Exit Sub
        End If
        txtdate.Text = Format(dt.Rows(0)("BillDate"), "dd/MM/yyyy")
        txtparty.Text = dt.Rows(0)("custname").ToString
        txttotal.Text = Val(dt.Rows(0)("GrantTotal").ToString)
        txtbalance.Text = Val(dt.Rows(0)("balamt").ToString)
        ShowRows(dgv, Lines(txtInvoiceNo.Text.Trim.ToUpper, con.dupcon, Nothing))
        btnRemove.Enabled = True
    End Sub

    Private Sub txtInvoiceNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvoiceNo.KeyDown
        If e.KeyCode = Keys.Enter Then btnSearch_Click(sender, e)
    End Sub

    Private Shared Function Lines(ByVal invoiceno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As DataTable
        Dim da As New SqlDataAdapter("SELECT ItemSlno, ItemCode, company, Item, subcategory, bcode, rack, Qty, UP, total FROM SALESDETAILS WHERE invoiceNo = @invoiceno AND status = 0 ORDER BY ItemSlno", con1)
        da.SelectCommand.Transaction = trans
        da.SelectCommand.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
        If trans Is Nothing Then Return FillTable(da)
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Removes the bill in one transaction and returns the number of lines put back into stock, or
    ''' -1 when no live bill has this number.
    ''' </summary>
    Public Shared Function RemoveBill(ByVal invoiceno As String, ByVal rtndate As Date) As Integer
        Dim con As New connection
        Dim company As String = fetch_company()
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            Dim cmd As New SqlCommand("UPDATE SALESMASTER SET status = 1 WHERE invoiceNo = @invoiceno AND status = 0", con1, trans)
            cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
            If cmd.ExecuteNonQuery = 0 Then
                trans.Rollback()
                con1.Close()
                Return -1
            End If
            Dim dt As DataTable = Lines(invoiceno, con1, trans)
            For Each r As DataRow In dt.Rows
                ' The line goes back to the stock row of its item code, batch and rack; a line
                ' saved without an item code is matched by company, item and sub category.
                Dim stk As New SqlCommand("UPDATE STOCKREPORT SET qty = qty + @qty WHERE status = 0 AND batchcode = @bcode AND rack = @rack AND " & _
                    IIf(r("ItemCode").ToString = "", "company = @company AND Item = @item AND subcategory = @subcategory", "ItemCode = @itemcode"), con1, trans)
                stk.Parameters.Add("@qty", SqlDbType.Float).Value = Val(r("Qty").ToString)
                stk.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = r("bcode").ToString
                stk.Parameters.Add("@rack", SqlDbType.VarChar, 500).Value = r("rack").ToString
                stk.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = r("ItemCode").ToString
                stk.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = r("company").ToString
                stk.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = r("Item").ToString
                stk.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = r("subcategory").ToString
                stk.ExecuteNonQuery()
            Next
            cmd = New SqlCommand("UPDATE SALESDETAILS SET status = 1 WHERE invoiceNo = @invoiceno AND status = 0", con1, trans)
            cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
            cmd.ExecuteNonQuery()
            cmd = New SqlCommand("UPDATE SALESACCOUNTS SET status = 1, rtn_date = @rtn_date WHERE invoiceno = @invoiceno AND status = 0", con1, trans)
            cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50).Value = invoiceno
            cmd.Parameters.Add("@rtn_date", SqlDbType.DateTime).Value = rtndate
            cmd.ExecuteNonQuery()
            ' What the bill's save wrote of its money: the cash it received, in the cash book and the
            ' cash in hand, goes out of both; its customer's balance is summed again as the save sums it.
            cmd = New SqlCommand("SELECT coalesce(sum(cashinc) - sum(cashexp), 0) FROM cashtransactionhistory WHERE payid = @payid AND status = 0", con1, trans)
            cmd.Parameters.Add("@payid", SqlDbType.VarChar, 250).Value = invoiceno
            Dim cash As Double = Val(cmd.ExecuteScalar & "")
            cmd = New SqlCommand("UPDATE cashstatus SET cashinhand = cashinhand - @cashinhand WHERE company = @company AND status = 0", con1, trans)
            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
            cmd.Parameters.Add("@cashinhand", SqlDbType.Money).Value = cash
            cmd.ExecuteNonQuery()
            Call New operations().updatecashtrans(invoiceno, con1, trans)
            cmd = New SqlCommand("SELECT Customer FROM SALESACCOUNTS WHERE invoiceno = @invoiceno", con1, trans)
            cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50).Value = invoiceno
            Dim customer As String = cmd.ExecuteScalar & ""
            Call New purchaseentryclass().modifysundrydetailsduplicate1(customer, getbalancesalesaccountsduplicate(customer, "Debtor", con1, trans), "Debtor", con1, trans)
            trans.Commit()
            con1.Close()
            Return dt.Rows.Count
        Catch ex As Exception
            trans.Rollback()
            con1.Close()
            Throw
        End Try
    End Function

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If MsgBox("Remove bill " & txtInvoiceNo.Text.Trim.ToUpper & "? Its items go back to stock.", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim n As Integer = RemoveBill(txtInvoiceNo.Text.Trim.ToUpper, Now.Date)
        If n < 0 Then
            MsgBox("No bill found", MsgBoxStyle.Information)
        Else
            MsgBox("Bill removed", MsgBoxStyle.Information)
            ClearBill()
        End If
    End Sub
End Class
