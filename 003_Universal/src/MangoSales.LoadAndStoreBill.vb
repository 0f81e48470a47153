Imports System.Data.SqlClient

''' <summary>
''' The mango sales bill of a MANGO company: the party, the lines sold (particulars, grade, unit,
''' box, pieces, quantity and rate), up to six named expenses added to or taken off the net amount,
''' and the cash paid. Saved in SALESMASTERMANGO and MANGO_SALESDETAILS under the next K number,
''' with the party's account row in SALESACCOUNTS; found again by its number to change, delete or
''' print (PurchasePrint, TrnType "SAL").
''' </summary>
Partial Public Class MangoSales

    Private Sub MangoSales_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        username = UniversalMaster.UserName
        action = ""
        FINA = financialyear()
        Dim parties As New AutoCompleteStringCollection
        Dim phones As New AutoCompleteStringCollection
        Dim da As New SqlDataAdapter("select distinct party, phone from SALESMASTERMANGO where status=0", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        For Each r As DataRow In dt.Rows
            parties.Add(r(0) & "")
            phones.Add(r(1) & "")
        Next
        Party1.AutoCompleteCustomSource = parties
        Party1.AutoCompleteMode = AutoCompleteMode.Suggest
        Party1.AutoCompleteSource = AutoCompleteSource.CustomSource
        Phone1.AutoCompleteCustomSource = phones
        Phone1.AutoCompleteMode = AutoCompleteMode.Suggest
        Phone1.AutoCompleteSource = AutoCompleteSource.CustomSource
        clear()
    End Sub

    ''' <summary>
    ''' The next mango sales number: "K" and one more than the highest used.
    ''' </summary>
    Public Function fetchpnoduplicate() As String
        Return NextNo("K", "SELECT pno FROM SALESMASTERMANGO")
    End Function

    ''' <summary>
    ''' The expenses added to (checked) or taken off the net amount with the discount, then the
    ''' balance with the party's old balance and the cash paid.
    ''' </summary>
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

    ''' <summary>
    ''' The party's balance from the sales before this bill.
    ''' </summary>
    Private Sub Party1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Party1.Leave
        If Party1.Text.Trim = "" Or Not btnSubmit.Enabled Then Exit Sub
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        txtOldBal.Text = getBalFromSalesAccByBill(Party1.Text.Trim.ToUpper, lblPurchaseno.Text)
        con.dupcon.Close()
    End Sub

    ''' <summary>
    ''' Adds the line typed: its total is quantity times rate, or for a box sold less expense,
    ''' the unit count times rate (as a line edited in the grid is priced).
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If Item_Description.Text.Trim = "" Then
            MsgBox("Please enter the particulars", MsgBoxStyle.Information)
            Item_Description.Focus()
            Exit Sub
        ElseIf Not IsNumeric(Quantity.Text) Or Not IsNumeric(ItemRate.Text) Then
            ToolStripStatusLabel1.Text = "Please enter Numeric value!"
            MsgBox("Please enter Numeric value!", MsgBoxStyle.Information)
            Quantity.Focus()
            Exit Sub
        End If
        Dim container As String = IIf(chkContainer.Checked, "Box", "")
        Dim total As Double = IIf(Not chkExpChecker.Checked And container = "Box", Val(Unit.Text), Val(Quantity.Text)) * Val(ItemRate.Text)
        dgv.Rows.Add(dgv.Rows.Count + 1, Item_Description.Text.Trim.ToUpper, Item_Grade.Text.Trim.ToUpper, Val(Quantity.Text), Val(Unit.Text), container, Val(TXTPCS.Text), Val(ItemRate.Text), total, "Remove")
        Totals()
        For Each t As TextBox In {Item_Description, Item_Grade, Quantity, Unit, TXTPCS, ItemRate}
            t.Clear()
        Next
        ToolStripStatusLabel1.Text = ""
        Item_Description.Focus()
    End Sub

    Private Sub Totals()
        txtNetamt.Text = SumColumn(dgv, "Total")
        lblTotalQty.Text = SumColumn(dgv, "Qty")
        Pkgs.Text = SumColumn(dgv, "colUnit")
        addExp()
    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse dgv.Rows(e.RowIndex).IsNewRow OrElse dgv.Columns(e.ColumnIndex).Name <> "colbtnRemove" Then Exit Sub
        dgv.Rows.RemoveAt(e.RowIndex)
        For i As Integer = 0 To dgv.Rows.Count - 1
            dgv.Rows(i).Cells("Slno").Value = i + 1
        Next
        Totals()
    End Sub

    ''' <summary>
    ''' Writes the bill on screen, its lines and the party's account row, inside trans.
    ''' </summary>
    Private Sub InsertBill(ByVal con1 As SqlConnection, ByVal trans As SqlTransaction)
        Dim cmd As New SqlCommand("INSERT INTO SALESMASTERMANGO (pno, party, partyaddress, phone, mt1, mt1v, mt2, mt2v, mt3, mt3v, mt4, mt4v, mt5, mt5v, mt6, mt6v, mt7, mt7v, netval, dis, exp, total, oldbal, cashpaid, totbal, pdate, totqty, remarks, vehicleno, plgs, pmode, status) " &
            "VALUES (@pno, @party, @partyaddress, @phone, @mt1, @mt1v, @mt2, @mt2v, @mt3, @mt3v, @mt4, @mt4v, @mt5, @mt5v, @mt6, @mt6v, @mt7, @mt7v, @netval, @dis, @exp, @total, @oldbal, @cashpaid, @totbal, @pdate, @totqty, @remarks, @vehicleno, @plgs, @pmode, 0)", con1, trans)
        With cmd.Parameters
            .Add("@pno", SqlDbType.VarChar, 500).Value = lblPurchaseno.Text
            .Add("@party", SqlDbType.VarChar, 500).Value = Party1.Text.Trim.ToUpper
            .Add("@partyaddress", SqlDbType.VarChar, 500).Value = Address1.Text.Trim
            .Add("@phone", SqlDbType.VarChar, 500).Value = Phone1.Text.Trim
            Dim names() As DevComponents.DotNetBar.Controls.TextBoxX = {txtmt1, txtmt2, txtmt3, txtmt4, txtmt5, txtmt6}
            Dim values() As DevComponents.DotNetBar.Controls.TextBoxX = {txtMTV1, txtMTV2, txtMTV3, txtMTV4, txtMTV5, txtMTV6}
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
            If r.IsNewRow Then Continue For
            Dim cmdd As New SqlCommand("INSERT INTO MANGO_SALESDETAILS (particulars, grade, qty, rate, amt, unit, container, pcs, pno) VALUES (@particulars, @grade, @qty, @rate, @amt, @unit, @container, @pcs, @pno)", con1, trans)
            cmdd.Parameters.Add("@particulars", SqlDbType.VarChar, 500).Value = r.Cells("Description").Value & ""
            cmdd.Parameters.Add("@grade", SqlDbType.VarChar, 500).Value = r.Cells("Grade").Value & ""
            cmdd.Parameters.Add("@qty", SqlDbType.Float).Value = Val(r.Cells("Qty").Value & "")
            cmdd.Parameters.Add("@rate", SqlDbType.Money).Value = Val(r.Cells("Rate").Value & "")
            cmdd.Parameters.Add("@amt", SqlDbType.Money).Value = Val(r.Cells("Total").Value & "")
            cmdd.Parameters.Add("@unit", SqlDbType.VarChar, 500).Value = r.Cells("colUnit").Value & ""
            cmdd.Parameters.Add("@container", SqlDbType.VarChar, 500).Value = r.Cells("colContainer").Value & ""
            cmdd.Parameters.Add("@pcs", SqlDbType.Float).Value = Val(r.Cells("colpcs").Value & "")
            cmdd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = lblPurchaseno.Text
            cmdd.ExecuteNonQuery()
        Next
        Dim acc As New SqlCommand("insert into salesaccounts(invoiceno,dop,customer,custcode,actualamt,paidamt,balamt,camt,billno,billamt,chno,bankname,mode,sid,fina_year,status) values(@pno,@dop,@party,@party,@total,@cashpaid,@balamt,0,@pno,@total,'nill','','Cash',0,@fyear,0)", con1, trans)
        acc.Parameters.Add("@pno", SqlDbType.VarChar, 300).Value = lblPurchaseno.Text
        acc.Parameters.Add("@dop", SqlDbType.DateTime).Value = dtp.Value.Date
        acc.Parameters.Add("@party", SqlDbType.VarChar, 300).Value = Party1.Text.Trim.ToUpper
        acc.Parameters.Add("@total", SqlDbType.Money).Value = Val(txtTotal.Text)
        acc.Parameters.Add("@cashpaid", SqlDbType.Money).Value = Val(txtCashpaid.Text)
        acc.Parameters.Add("@balamt", SqlDbType.Money).Value = Val(txtTotal.Text) - Val(txtCashpaid.Text)
        acc.Parameters.Add("@fyear", SqlDbType.VarChar, 300).Value = FINA
        acc.ExecuteNonQuery()
    End Sub

    Private Sub DeleteBill(ByVal pno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction)
        For Each sql As String In {"DELETE FROM MANGO_SALESDETAILS WHERE pno=@pno", "DELETE FROM SALESMASTERMANGO WHERE pno=@pno", "DELETE FROM SALESACCOUNTS WHERE invoiceno=@pno"}
            Dim cmd As New SqlCommand(sql, con1, trans)
            cmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = pno
            cmd.ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' One save, change or delete in a transaction; False when it failed and was rolled back.
    ''' </summary>
    Private Function Store(ByVal delete As Boolean, ByVal insert As Boolean) As Boolean
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            If delete Then DeleteBill(lblPurchaseno.Text, con1, trans)
            If insert Then InsertBill(con1, trans)
            insertactivitydetailsWithTrans(Now.Date, Now.TimeOfDay.ToString, username, "Mango sales to " & Party1.Text.Trim.ToUpper & " Total:" & txtTotal.Text, "Mango Sales " & IIf(delete, IIf(insert, "Modify", "Delete"), "Save"), lblPurchaseno.Text, Val(txtTotal.Text), " ", con1, trans)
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
        ElseIf dgv.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow) = 0 Then
            MsgBox("Please add the items", MsgBoxStyle.Information)
            Item_Description.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        If Not Valid() Then Exit Sub
        lblPurchaseno.Text = fetchpnoduplicate()
        If Store(False, True) Then
            action = "Save"
            MsgBox("Saved bill " & lblPurchaseno.Text, MsgBoxStyle.Information)
            Search.Text = lblPurchaseno.Text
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
    ''' Loads the bill whose number is typed in Search; only change, delete and print apply then.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim da As New SqlDataAdapter("SELECT * FROM SALESMASTERMANGO WHERE pno=@pno and status=0", con.dupcon)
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
        Dim names() As DevComponents.DotNetBar.Controls.TextBoxX = {txtmt1, txtmt2, txtmt3, txtmt4, txtmt5, txtmt6}
        Dim values() As DevComponents.DotNetBar.Controls.TextBoxX = {txtMTV1, txtMTV2, txtMTV3, txtMTV4, txtMTV5, txtMTV6}
        For i As Integer = 0 To 5
            names(i).Text = h("mt" & (i + 1)).ToString
            values(i).Text = h("mt" & (i + 1) & "v").ToString
        Next
        txtDis.Text = Val(h("dis").ToString)
        txtOldBal.Text = Val(h("oldbal").ToString)
        txtCashpaid.Text = Val(h("cashpaid").ToString)
        Dim dad As New SqlDataAdapter("SELECT slno, particulars, grade, qty, unit, container, pcs, rate, amt FROM MANGO_SALESDETAILS WHERE pno=@pno ORDER BY slno", con.dupcon)
        dad.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = lblPurchaseno.Text
        dgv.Rows.Clear()
        For Each r As DataRow In FillTable(dad).Rows
            dgv.Rows.Add(dgv.Rows.Count + 1, r("particulars"), r("grade"), r("qty"), r("unit"), r("container"), r("pcs"), r("rate"), r("amt"), "Remove")
        Next
        Totals()
        Pkgs.Text = h("plgs").ToString
        lblLoadedDate.Text = CDate(h("pdate")).ToShortDateString
        btnSubmit.Enabled = False
        btnModify.Enabled = True
        btnDelete.Enabled = True
    End Sub
End Class
