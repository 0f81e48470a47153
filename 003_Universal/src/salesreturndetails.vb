Imports System.Data.SqlClient
Imports System.Drawing.Printing
''' <summary>
''' A sales bill taken back whole. Add (or Enter) shows the bill of the invoice number; Save
''' returns its items to stock and marks the bill returned on the return date: its account row
''' gets status 1 and the date, its master row return_status 1. Modify changes the date of a
''' returned bill, Print prints the return note. The sales return list opens this form on a
''' returned bill with every button hidden, to view it.
''' </summary>
Public Class salesreturndetails
    Dim con As New connection
    ' True once the bill shown has been returned.
    Dim returned As Boolean

    Private Sub txtInvoiceNo_TextChanged(sender As Object, e As EventArgs) Handles txtInvoiceNo.TextChanged
        loadbill(txtInvoiceNo.Text.Trim)
    End Sub

    Private Sub txtInvoiceNo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtInvoiceNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnAdd_Click(sender, e)
        End If
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        If Not loadbill(txtInvoiceNo.Text.Trim) Then
            MsgBox("This invoice number does not exist", MsgBoxStyle.Information, "Sales Return")
            txtInvoiceNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Shows the bill: customer, date and total, its item lines and whether it has been returned.
    ''' False when there is no such bill.
    ''' </summary>
    Function loadbill(ByVal invoiceno As String) As Boolean
        clearbill()
        Dim da As New SqlDataAdapter("SELECT BillDate, custname, address, GrantTotal FROM SALESMASTER WHERE invoiceNo=@invoiceno", con.dupcon)
        da.SelectCommand.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count = 0 Then
            Return False
        End If
        txtBillDate.Text = Format(dt.Rows(0)("BillDate"), "dd/MM/yyyy")
        txtTo.Text = dt.Rows(0)("custname").ToString
        txtAddress.Text = dt.Rows(0)("address").ToString
        txtGrandTotal.Text = Format(Val(dt.Rows(0)("GrantTotal").ToString), "0.00")

        da = New SqlDataAdapter("SELECT rtn_date FROM SALESACCOUNTS WHERE invoiceno=@invoiceno and status=1", con.dupcon)
        da.SelectCommand.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
        Dim dtacc As New DataTable
        da.Fill(dtacc)
        returned = dtacc.Rows.Count > 0
        If returned Then
            If Not IsDBNull(dtacc.Rows(0)(0)) Then
                dtpReturn.Value = dtacc.Rows(0)(0)
            End If
            lblStatus.Text = "Returned on " & dtpReturn.Value.ToShortDateString
        End If
        btnSave.Enabled = Not returned
        btnmodify1.Enabled = returned

        Dim dtl As DataTable = fetchlines(invoiceno)
        For i As Integer = 0 To dtl.Rows.Count - 1
            dgviewitem.Rows.Add()
            dgviewitem.Rows(i).Cells("colslno").Value = i + 1
            dgviewitem.Rows(i).Cells("colcompany").Value = dtl.Rows(i)("company")
            dgviewitem.Rows(i).Cells("colItem").Value = dtl.Rows(i)("Item")
            dgviewitem.Rows(i).Cells("colSubcategory").Value = dtl.Rows(i)("subcategory")
            dgviewitem.Rows(i).Cells("colbcode").Value = dtl.Rows(i)("bcode")
            dgviewitem.Rows(i).Cells("colQuantity").Value = dtl.Rows(i)("Qty")
            dgviewitem.Rows(i).Cells("colUP").Value = Format(Val(dtl.Rows(i)("UP").ToString), "0.00")
            dgviewitem.Rows(i).Cells("colTotal").Value = Format(Val(dtl.Rows(i)("total").ToString), "0.00")
            dgviewitem.Rows(i).Cells("colitemcode").Value = dtl.Rows(i)("ItemCode")
        Next
        Return True
    End Function

    Function fetchlines(ByVal invoiceno As String) As DataTable
        Dim da As New SqlDataAdapter("SELECT company, Item, subcategory, bcode, Qty, UP, total, ItemCode FROM SALESDETAILS WHERE invoiceNo=@invoiceno and status>=0 order by ItemSlno", con.dupcon)
        da.SelectCommand.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    Private Sub dgviewitem_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgviewitem.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        If dgviewitem.Columns(e.ColumnIndex).Name = "btnselect" Then
            Dim r As DataGridViewRow = dgviewitem.Rows(e.RowIndex)
            txtItem.Text = r.Cells("colItem").Value & " " & r.Cells("colSubcategory").Value
            txtQty.Text = r.Cells("colQuantity").Value
            txtUP.Text = r.Cells("colUP").Value
            txtTotal.Text = r.Cells("colTotal").Value
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If dgviewitem.Rows.Count = 0 Or returned Then
            MsgBox("Select a bill that is not returned", MsgBoxStyle.Information, "Sales Return")
            Exit Sub
        End If
        If MsgBox("Return the whole bill " & txtInvoiceNo.Text.Trim & "?", MsgBoxStyle.YesNo, "Sales Return") = MsgBoxResult.No Then
            Exit Sub
        End If
        If savereturn(txtInvoiceNo.Text.Trim, dtpReturn.Value.Date) > 0 Then
            MsgBox("Sales return saved", MsgBoxStyle.Information, "Sales Return")
            loadbill(txtInvoiceNo.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' Returns the bill in one transaction: each line's quantity goes back to its stock batch,
    ''' the live account row of the bill gets status 1 and the return date, and the master row
    ''' return_status 1. Gives the account rows changed; 0 when the bill had no live account row,
    ''' and then nothing is changed.
    ''' </summary>
    Public Function savereturn(ByVal invoiceno As String, ByVal rtndate As Date) As Integer
        Dim lines As DataTable = fetchlines(invoiceno)
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            Dim cmd As New SqlCommand("update SALESACCOUNTS set status=1, rtn_date=@rtn_date where invoiceno=@invoiceno and status=0", con1, trans)
            cmd.Parameters.Add("@rtn_date", SqlDbType.DateTime).Value = rtndate
            cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
            Dim n As Integer = cmd.ExecuteNonQuery
            If n = 0 Then
                trans.Rollback()
                con1.Close()
                Return 0
            End If
            For Each r As DataRow In lines.Rows
                cmd = New SqlCommand("update STOCKREPORT set qty=qty+@qty where ItemCode=@itemcode and batchcode=@batchcode and status=0", con1, trans)
                cmd.Parameters.Add("@qty", SqlDbType.Float).Value = Val(r("Qty").ToString)
                cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = r("ItemCode").ToString
                cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = r("bcode").ToString
                cmd.ExecuteNonQuery()
            Next
            cmd = New SqlCommand("update SALESMASTER set return_status=1 where invoiceNo=@invoiceno", con1, trans)
            cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
            cmd.ExecuteNonQuery()
            trans.Commit()
            con1.Close()
            Return n
        Catch ex As SqlException
            trans.Rollback()
            con1.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Sales Return")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Moves the return date of a returned bill.
    ''' </summary>
    Private Sub btnmodify1_Click(sender As Object, e As EventArgs) Handles btnmodify1.Click
        Dim cmd As New SqlCommand("update SALESACCOUNTS set rtn_date=@rtn_date where invoiceno=@invoiceno and status=1", con.dupcon)
        cmd.Parameters.Add("@rtn_date", SqlDbType.DateTime).Value = dtpReturn.Value.Date
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim n As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        If n > 0 Then
            MsgBox("Return date changed", MsgBoxStyle.Information, "Sales Return")
            lblStatus.Text = "Returned on " & dtpReturn.Value.ToShortDateString
        End If
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If dgviewitem.Rows.Count = 0 Then Exit Sub
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' The return note: bill, customer and dates over the returned lines and the bill total.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        scalepage(sender, e)
        Dim font9 As New Font("Calibri", 9)
        Dim font12B As New Font("Calibri", 12, FontStyle.Bold)
        Dim x As Integer = e.MarginBounds.Left
        Dim y As Integer = e.MarginBounds.Top
        e.Graphics.DrawString("SALES RETURN", font12B, Brushes.Black, x, y)
        y += 25
        e.Graphics.DrawString("Invoice No: " & txtInvoiceNo.Text & "    Bill Date: " & txtBillDate.Text & "    Return Date: " & dtpReturn.Value.ToShortDateString, font9, Brushes.Black, x, y)
        y += 16
        e.Graphics.DrawString("Customer: " & txtTo.Text & ", " & txtAddress.Text, font9, Brushes.Black, x, y)
        y += 24
        Dim cols() As String = {"colslno", "colcompany", "colItem", "colSubcategory", "colQuantity", "colUP", "colTotal"}
        Dim widths() As Integer = {40, 110, 200, 110, 60, 80, 90}
        Dim cx As Integer = x
        For c As Integer = 0 To cols.Length - 1
            e.Graphics.DrawString(dgviewitem.Columns(cols(c)).HeaderText, font9, Brushes.Black, cx, y)
            cx += widths(c)
        Next
        y += 16
        For Each r As DataGridViewRow In dgviewitem.Rows
            cx = x
            For c As Integer = 0 To cols.Length - 1
                e.Graphics.DrawString(r.Cells(cols(c)).Value & "", font9, Brushes.Black, cx, y)
                cx += widths(c)
            Next
            y += 15
        Next
        y += 10
        e.Graphics.DrawString("Bill Total: " & txtGrandTotal.Text, font12B, Brushes.Black, x, y)
    End Sub

    Sub clearbill()
        returned = False
        dgviewitem.Rows.Clear()
        txtBillDate.Clear()
        txtTo.Clear()
        txtAddress.Clear()
        txtGrandTotal.Clear()
        txtItem.Clear()
        txtQty.Clear()
        txtUP.Clear()
        txtTotal.Clear()
        lblStatus.Text = ""
        dtpReturn.Value = Today
        btnSave.Enabled = True
        btnmodify1.Enabled = False
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        txtInvoiceNo.Clear()
        clearbill()
        txtInvoiceNo.Focus()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
