''' <summary>
''' Old (opening) balances of customers and dealers brought in from before the program was used.
''' Each is an account row with sstatus=1 in salesaccounts (customers) or purchaseaccounts
''' (dealers), written through oldsundryclass.
''' </summary>
Public Class OLD_CUSTOMER_ENTRY
    Dim os As New oldsundryclass

    Private Sub OLD_CUSTOMER_ENTRY_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadgrid()
    End Sub

    Sub loadgrid()
        Dim dt As DataTable
        ' Each list gives the name and the slno of its last row; the balance is read from that row.
        If rbcustomer.Checked Then
            If txtsearch.Text.Trim = "" Then
                dt = os.loaddgvfromsalesaccountsduplicate()
            Else
                dt = os.loaddgvbyitemfromsalesaccountsduplicate(txtsearch.Text.Trim & "%")
            End If
        Else
            If txtsearch.Text.Trim = "" Then
                dt = os.loaddgvfrompurchaseaccountsduplicate()
            Else
                dt = os.loaddgvbyitemfrompurchaseaccountsduplicate(txtsearch.Text.Trim & "%")
            End If
        End If
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim bal As Double
            If rbcustomer.Checked Then
                bal = os.loadlastbalancefromsalesaccountsduplicate(dt.Rows(i).Item(1))
            Else
                bal = os.loadlastbalancefrompurchaseaccountsduplicate(dt.Rows(i).Item(1))
            End If
            dgv.Rows.Add(dt.Rows(i).Item(1), dt.Rows(i).Item(0), bal)
        Next
    End Sub

    ''' <summary>
    ''' Returns the rows written, or 0 with the class's message when the name already has an account.
    ''' </summary>
    Function saveoldbalance(ByRef msg As String) As Integer
        If rbcustomer.Checked Then
            msg = os.Checksalesaccountsduplicate(txtname.Text.Trim.ToUpper)
            If msg <> "" Then Return 0
            Return os.insertsalesaccountsduplicate(txtname.Text.Trim.ToUpper, Val(txtbalance.Text.Trim))
        Else
            msg = os.Checkpurchaseaccountsduplicate(txtname.Text.Trim.ToUpper)
            If msg <> "" Then Return 0
            Return os.insertpurchaseaccountsduplicate(txtname.Text.Trim.ToUpper, Val(txtbalance.Text.Trim))
        End If
    End Function

    Function modifyoldbalance() As Integer
        If rbcustomer.Checked Then
            Return os.modifysalesaccountsduplicate(txtname.Text.Trim.ToUpper, Val(txtbalance.Text.Trim))
        Else
            Return os.modifypurchaseaccountsduplicate(txtname.Text.Trim.ToUpper, Val(txtbalance.Text.Trim))
        End If
    End Function

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        If txtname.Text.Trim = "" Then
            MsgBox("Please enter the name", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not IsNumeric(txtbalance.Text.Trim) Then
            MsgBox("Please enter the old balance", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim msg As String = ""
        If saveoldbalance(msg) > 0 Then
            MsgBox("Old balance saved", MsgBoxStyle.Information)
            clear()
        Else
            MsgBox(msg, MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnmodify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodify.Click
        If lblslno.Text = "" Then
            MsgBox("Please select the account from the list", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not IsNumeric(txtbalance.Text.Trim) Then
            MsgBox("Please enter the old balance", MsgBoxStyle.Information)
            Exit Sub
        End If
        If modifyoldbalance() > 0 Then
            MsgBox("Old balance modified", MsgBoxStyle.Information)
            clear()
        End If
    End Sub

    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        clear()
    End Sub

    Sub clear()
        txtname.Text = ""
        txtbalance.Text = ""
        lblslno.Text = ""
        txtname.ReadOnly = False
        loadgrid()
    End Sub

    Private Sub rbdealer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbdealer.CheckedChanged
        clear()
    End Sub

    Private Sub txtsearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsearch.TextChanged
        loadgrid()
    End Sub

    Private Sub dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellClick
        If e.RowIndex < 0 Then Exit Sub
        lblslno.Text = dgv.Rows(e.RowIndex).Cells("colslno").Value
        txtname.Text = dgv.Rows(e.RowIndex).Cells("colname").Value
        txtbalance.Text = dgv.Rows(e.RowIndex).Cells("colbalance").Value
        ' The name is the account's key, so it stays as it is while modifying.
        txtname.ReadOnly = True
    End Sub
End Class
