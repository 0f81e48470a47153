Imports System.Data.SqlClient

''' <summary>
''' The mango purchase's bill found by its number (Search, Enter), its print, Clear, the expense
''' rule and the amounts recalculating the totals, and the vendor kind (lease or party
''' advance) starting a fresh entry.
''' </summary>
Partial Public Class MangoPurchase

    ''' <summary>
    ''' Enter loads the bill whose number is typed, header and lines, to be seen or printed.
    ''' </summary>
    Private Sub Search_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Search.KeyDown
        If e.KeyCode <> Keys.Enter Or Search.Text.Trim = "" Then Exit Sub
        Dim da As New SqlDataAdapter("SELECT * FROM PURCHASEMASTERMANGO WHERE pno=@pno and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = Search.Text.Trim.ToUpper
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count = 0 Then
            MsgBox("No bill found", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim h As DataRow = dt.Rows(0)
        clear()
        lblPurchaseno.Text = h("pno").ToString
        Party.Text = h("party").ToString
        PartyAddress.Text = h("partyaddress").ToString
        Phone.Text = h("phone").ToString
        txtremarks.Text = h("remarks").ToString
        dtp.Value = h("pdate")
        chkExpChecker.Checked = h("pmode").ToString <> "Less Expence"
        Dim names() As DevComponents.DotNetBar.Controls.TextBoxX = {txtmt1, txtmt2, txtmt3, txtmt4, txtmt5, txtmt6}
        Dim values() As DevComponents.DotNetBar.Controls.TextBoxX = {txtMTV1, txtMTV2, txtMTV3, txtMTV4, txtMTV5, txtMTV6}
        For i As Integer = 0 To 5
            names(i).Text = h("mt" & (i + 1)).ToString
            values(i).Text = h("mt" & (i + 1) & "v").ToString
        Next
        Dim dd As New SqlDataAdapter("SELECT slno, particulars, grade, qty, rate, amt FROM MANGO_PURCHASEDETAILS WHERE pno=@pno ORDER BY slno", con.dupcon)
        dd.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = lblPurchaseno.Text
        Dim dtd As New DataTable
        dd.Fill(dtd)
        For Each r As DataRow In dtd.Rows
            dgv.Rows.Add(r(0), r(1), r(2), r(3), r(4), r(5))
        Next
        lblTotalQty.Text = Val(h("totqty").ToString)
        txtNetamt.Text = Val(h("netval").ToString)
        txtDis.Text = Val(h("dis").ToString)
        txtOldBal.Text = Val(h("oldbal").ToString)
        txtCashpaid.Text = Val(h("cashpaid").ToString)
        addExp()
        btnSubmit.Enabled = False
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        PurchasePrint.INVNO = IIf(Search.Text.Trim = "", lblPurchaseno.Text, Search.Text.Trim.ToUpper)
        PurchasePrint.TrnType = "PUR"
        PurchasePrint.ShowDialog()
    End Sub

    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        clear()
        Search.Clear()
        btnSubmit.Enabled = True
    End Sub

    ''' <summary>
    ''' Checked the expenses are added to the bill, unchecked they are taken off it.
    ''' </summary>
    Private Sub chkExpChecker_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpChecker.CheckedChanged
        chkExpChecker.Text = IIf(chkExpChecker.Checked, "Add Expence", "Less Expence")
        addExp()
    End Sub

    ''' <summary>
    ''' Every amount of the bill recalculates its total and balance, as the mango sale's do.
    ''' </summary>
    Private Sub txtOldBal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOldBal.TextChanged, txtOldBal.Leave, txtNetamt.TextChanged, txtDis.TextChanged, txtExpense.TextChanged, txtCashpaid.TextChanged, txtMTV1.TextChanged, txtMTV2.TextChanged, txtMTV3.TextChanged, txtMTV4.TextChanged, txtMTV5.TextChanged, txtMTV6.TextChanged
        addExp()
    End Sub

    ''' <summary>
    ''' A lease vendor or a party-advance vendor is a fresh entry of that kind.
    ''' </summary>
    Private Sub chkLease_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLease.CheckedChanged, chkPartyAdvance.CheckedChanged
        If Not CType(sender, RadioButton).Checked Then Exit Sub
        clearParty_Lease()
        lblVendorType.Text = IIf(chkLease.Checked, "Lease", "Party")
    End Sub
End Class
