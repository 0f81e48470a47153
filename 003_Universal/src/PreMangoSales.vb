Imports System.Data.SqlClient

''' <summary>
''' The mango pre-sale bill (the sales order menu of a MANGO company): the party, the lines sold
''' ahead (particulars, grade, unit, container, pieces, quantity and rate), up to six named expenses
''' and the cash paid, saved in PRESALESMASTERMANGO and PREMANGO_SALESDETAILS. The totals follow
''' MangoPurchase's addExp: checked, the expenses are added to the net amount, unchecked they are
''' deducted with the discount. PurchasePrint prints the bill (TrnType "PRESALES") and reads its
''' number from lblPurchaseno.
''' </summary>
Public Class PreMangoSales
    Dim con As New connection

    Private Sub PreMangoSales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        clear()
    End Sub

    ''' <summary>
    ''' The next bill number: "PS" and one more than the highest number used.
    ''' </summary>
    Public Function fetchpno() As String
        Return NextNo("PS", "SELECT pno FROM PRESALESMASTERMANGO")
    End Function

    Sub clear()
        For Each t As TextBox In New TextBox() {Party1, Address1, Phone1, VehicleNo, txtremarks, Search, Pkgs, txtmt1, txtMTV1, txtmt2, txtMTV2, txtmt3, txtMTV3, txtmt4, txtMTV4, txtmt5, txtMTV5, txtmt6, txtMTV6}
            t.Clear()
        Next
        dgv.Rows.Clear()
        txtNetamt.Text = 0
        txtDis.Text = 0
        txtOldBal.Text = 0
        txtCashpaid.Text = 0
        lblTotalQty.Text = 0
        chkExpChecker.Checked = True
        dtp.Value = Now
        lblPurchaseno.Text = fetchpno()
        addExp()
        btnSubmit.Enabled = True
        btnModify.Enabled = False
        btnDelete.Enabled = False
    End Sub

    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        clear()
    End Sub

    Public Sub addExp()
        txtMTV7.Text = Val(txtMTV1.Text) + Val(txtMTV2.Text) + Val(txtMTV3.Text) + Val(txtMTV4.Text) + Val(txtMTV5.Text) + Val(txtMTV6.Text)
        txtExpense.Text = Val(txtMTV7.Text)
        If chkExpChecker.Checked Then
            txtTotal.Text = Val(txtNetamt.Text) + Val(txtExpense.Text) - Val(txtDis.Text)
        Else
            txtTotal.Text = Val(txtNetamt.Text) - (Val(txtDis.Text) + Val(txtExpense.Text))
        End If
        txtTotalBal.Text = Val(txtTotal.Text) + Val(txtOldBal.Text) - Val(txtCashpaid.Text)
    End Sub

    Private Sub amounts_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMTV1.TextChanged, txtMTV2.TextChanged, txtMTV3.TextChanged, txtMTV4.TextChanged, txtMTV5.TextChanged, txtMTV6.TextChanged, txtNetamt.TextChanged, txtDis.TextChanged, txtOldBal.TextChanged, txtCashpaid.TextChanged
        addExp()
    End Sub

    Private Sub chkExpChecker_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpChecker.CheckedChanged
        chkExpChecker.Text = IIf(chkExpChecker.Checked, "Add Expence", "Less Expence")
        addExp()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If Item_Description.Text.Trim = "" Then
            MsgBox("Please enter the particulars", MsgBoxStyle.Information)
            Item_Description.Focus()
            Exit Sub
        End If
        If Not IsNumeric(txtqty.Text) Or Not IsNumeric(txtrate.Text) Then
            MsgBox("Please enter Numeric value!", MsgBoxStyle.Information)
            txtqty.Focus()
            Exit Sub
        End If
        dgv.Rows.Add(Item_Description.Text.Trim.ToUpper, Item_Grade.Text.Trim.ToUpper, txtunit.Text.Trim, cbocontainer.Text.Trim, Val(txtpcs.Text), Val(txtqty.Text), Val(txtrate.Text), Val(txtqty.Text) * Val(txtrate.Text))
        Totals()
        Item_Description.Clear()
        Item_Grade.Clear()
        txtunit.Clear()
        txtpcs.Clear()
        txtqty.Clear()
        txtrate.Clear()
        Item_Description.Focus()
    End Sub

    Private Sub Totals()
        txtNetamt.Text = SumColumn(dgv, "colTotal")
        lblTotalQty.Text = SumColumn(dgv, "colQty")
        Pkgs.Text = SumColumn(dgv, "colPcs")
    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse dgv.Columns(e.ColumnIndex).Name <> "colremove" Then Exit Sub
        dgv.Rows.RemoveAt(e.RowIndex)
        Totals()
    End Sub

    ''' <summary>
    ''' Writes the bill on screen under lblPurchaseno inside the caller's transaction.
    ''' </summary>
    Private Sub InsertBill(ByVal con1 As SqlConnection, ByVal trans As SqlTransaction)
        Dim cmd As New SqlCommand("INSERT INTO PRESALESMASTERMANGO (pno, party, partyaddress, phone, mt1, mt1v, mt2, mt2v, mt3, mt3v, mt4, mt4v, mt5, mt5v, mt6, mt6v, mt7, mt7v, netval, dis, exp, total, oldbal, cashpaid, totbal, pdate, totqty, remarks, vehicleno, plgs, pmode) " & _
            "VALUES (@pno, @party, @partyaddress, @phone, @mt1, @mt1v, @mt2, @mt2v, @mt3, @mt3v, @mt4, @mt4v, @mt5, @mt5v, @mt6, @mt6v, @mt7, @mt7v, @netval, @dis, @exp, @total, @oldbal, @cashpaid, @totbal, @pdate, @totqty, @remarks, @vehicleno, @plgs, @pmode)", con1, trans)
        With cmd.Parameters
            .Add("@pno", SqlDbType.VarChar, 500).Value = lblPurchaseno.Text
            .Add("@party", SqlDbType.VarChar, 500).Value = Party1.Text.Trim.ToUpper
            .Add("@partyaddress", SqlDbType.VarChar, 500).Value = Address1.Text.Trim
            .Add("@phone", SqlDbType.VarChar, 500).Value = Phone1.Text.Trim
            Dim names() As TextBox = {txtmt1, txtmt2, txtmt3, txtmt4, txtmt5, txtmt6}
            Dim values() As TextBox = {txtMTV1, txtMTV2, txtMTV3, txtMTV4, txtMTV5, txtMTV6}
            For i As Integer = 0 To 5
                .Add("@mt" & (i + 1), SqlDbType.VarChar, 500).Value = names(i).Text.Trim
                .Add("@mt" & (i + 1) & "v", SqlDbType.VarChar, 500).Value = Val(values(i).Text).ToString
            Next
            .Add("@mt7", SqlDbType.VarChar, 500).Value = "TOTAL EXPENSE"
            .Add("@mt7v", SqlDbType.VarChar, 500).Value = Val(txtMTV7.Text).ToString
            .Add("@netval", SqlDbType.Money).Value = Val(txtNetamt.Text)
            .Add("@dis", SqlDbType.VarChar, 500).Value = Val(txtDis.Text).ToString
            .Add("@exp", SqlDbType.Money).Value = Val(txtExpense.Text)
            .Add("@total", SqlDbType.Money).Value = Val(txtTotal.Text)
            .Add("@oldbal", SqlDbType.Money).Value = Val(txtOldBal.Text)
            .Add("@cashpaid", SqlDbType.Money).Value = Val(txtCashpaid.Text)
            .Add("@totbal", SqlDbType.Money).Value = Val(txtTotalBal.Text)
            .Add("@pdate", SqlDbType.DateTime).Value = dtp.Value.Date
            .Add("@totqty", SqlDbType.Float).Value = Val(lblTotalQty.Text)
            .Add("@remarks", SqlDbType.VarChar, 500).Value = txtremarks.Text.Trim
            .Add("@vehicleno", SqlDbType.VarChar, 500).Value = VehicleNo.Text.Trim.ToUpper
            .Add("@plgs", SqlDbType.VarChar, 500).Value = Pkgs.Text.Trim
            .Add("@pmode", SqlDbType.VarChar, 500).Value = chkExpChecker.Text
        End With
        cmd.ExecuteNonQuery()
        For Each r As DataGridViewRow In dgv.Rows
            Dim cmdd As New SqlCommand("INSERT INTO PREMANGO_SALESDETAILS (particulars, grade, qty, rate, amt, unit, container, pcs, pno) VALUES (@particulars, @grade, @qty, @rate, @amt, @unit, @container, @pcs, @pno)", con1, trans)
            cmdd.Parameters.Add("@particulars", SqlDbType.VarChar, 500).Value = r.Cells("colparticulars").Value
            cmdd.Parameters.Add("@grade", SqlDbType.VarChar, 500).Value = r.Cells("colgrade").Value
            cmdd.Parameters.Add("@qty", SqlDbType.Float).Value = Val(Convert.ToString(r.Cells("colQty").Value))
            cmdd.Parameters.Add("@rate", SqlDbType.Money).Value = Val(Convert.ToString(r.Cells("colRate").Value))
            cmdd.Parameters.Add("@amt", SqlDbType.Money).Value = Val(Convert.ToString(r.Cells("colTotal").Value))
            cmdd.Parameters.Add("@unit", SqlDbType.VarChar, 500).Value = Convert.ToString(r.Cells("colUnit").Value)
            cmdd.Parameters.Add("@container", SqlDbType.VarChar, 500).Value = Convert.ToString(r.Cells("colContainer").Value)
            cmdd.Parameters.Add("@pcs", SqlDbType.Float).Value = Val(Convert.ToString(r.Cells("colPcs").Value))
            cmdd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = lblPurchaseno.Text
            cmdd.ExecuteNonQuery()
        Next
    End Sub

    Private Sub DeleteBill(ByVal pno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction)
        For Each table As String In New String() {"PREMANGO_SALESDETAILS", "PRESALESMASTERMANGO"}
            Dim cmd As New SqlCommand("DELETE FROM " & table & " WHERE pno = @pno", con1, trans)
            cmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = pno
            cmd.ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' Runs one save, modify or delete in a transaction; False when it failed and was rolled back.
    ''' </summary>
    Private Function Store(ByVal delete As Boolean, ByVal insert As Boolean) As Boolean
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            If delete Then DeleteBill(lblPurchaseno.Text, con1, trans)
            If insert Then InsertBill(con1, trans)
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            con1.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
        con1.Close()
        Return True
    End Function

    Private Function Valid() As Boolean
        If Party1.Text.Trim = "" Then
            MsgBox("Please enter the party", MsgBoxStyle.Information)
            Party1.Focus()
            Return False
        End If
        If dgv.Rows.Count = 0 Then
            MsgBox("Please add the items", MsgBoxStyle.Information)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Saves the bill on screen as a new bill under the next number.
    ''' </summary>
    Public Function SaveBill() As Boolean
        lblPurchaseno.Text = fetchpno()
        Return Store(False, True)
    End Function

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        If Not Valid() Then Exit Sub
        If SaveBill() Then
            MsgBox("Saved bill " & lblPurchaseno.Text, MsgBoxStyle.Information)
            btnSubmit.Enabled = False
            btnModify.Enabled = True
            btnDelete.Enabled = True
        End If
    End Sub

    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        If Not Valid() Then Exit Sub
        If Store(True, True) Then MsgBox("Modified bill " & lblPurchaseno.Text, MsgBoxStyle.Information)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If MsgBox("Delete bill " & lblPurchaseno.Text & "?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        If Store(True, False) Then clear()
    End Sub

    ''' <summary>
    ''' Loads the bill whose number is typed in Search; only modify, delete and print apply then.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim da As New SqlDataAdapter("SELECT * FROM PRESALESMASTERMANGO WHERE pno = @pno", con.dupcon)
        da.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = Search.Text.Trim.ToUpper
        Dim dt As DataTable = FillTable(da)
        If dt.Rows.Count = 0 Then
            MsgBox("No bill found", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim h As DataRow = dt.Rows(0)
        lblPurchaseno.Text = h("pno").ToString
        Party1.Text = h("party").ToString
        Address1.Text = h("partyaddress").ToString
        Phone1.Text = h("phone").ToString
        VehicleNo.Text = h("vehicleno").ToString
        txtremarks.Text = h("remarks").ToString
        dtp.Value = h("pdate")
        chkExpChecker.Checked = h("pmode").ToString <> "Less Expence"
        Dim names() As TextBox = {txtmt1, txtmt2, txtmt3, txtmt4, txtmt5, txtmt6}
        Dim values() As TextBox = {txtMTV1, txtMTV2, txtMTV3, txtMTV4, txtMTV5, txtMTV6}
        For i As Integer = 0 To 5
            names(i).Text = h("mt" & (i + 1)).ToString
            values(i).Text = h("mt" & (i + 1) & "v").ToString
        Next
        txtDis.Text = Val(h("dis").ToString)
        txtOldBal.Text = Val(h("oldbal").ToString)
        txtCashpaid.Text = Val(h("cashpaid").ToString)
        Dim dad As New SqlDataAdapter("SELECT particulars, grade, unit, container, pcs, qty, rate, amt FROM PREMANGO_SALESDETAILS WHERE pno = @pno ORDER BY slno", con.dupcon)
        dad.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = lblPurchaseno.Text
        ShowRows(dgv, FillTable(dad))
        Totals()
        Pkgs.Text = h("plgs").ToString
        btnSubmit.Enabled = False
        btnModify.Enabled = True
        btnDelete.Enabled = True
    End Sub

    Private Sub Search_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Search.KeyDown
        If e.KeyCode = Keys.Enter Then btnSearch_Click(sender, e)
    End Sub
End Class
