Imports System.Data.SqlClient

''' <summary>
''' The daily expenses of a mango business. Each expense tab keeps its amounts in the
''' PAYMENTEXPENSE column of its own name, one entry a row (the others 0, so the monthly totals
''' add up); the party advances and leases are rows of PARTYADVANCE of their type. Every tab has
''' its Save, Modify, Delete and Clear, and its list, from which a row is picked.
''' </summary>
Partial Public Class PaymentExpense

    ''' <summary>
    ''' The expense tabs: amount box, remarks box, list and column.
    ''' </summary>
    Private Function kinds() As Object(,)
        Return New Object(,) {{txtLabSalAmt, txtLabSalRemarks, dgvLabSal, "laboursalary"}, {txtAddLabCash, txtAddLabRemarks, dgvAddLab, "labouraditionalcash"}, _
            {txtThottamExp, txtThottamRemarks, dgvThottam, "thottamexpence"}, {txtShedExp, txtShedRemarks, dgvShed, "shedexpence"}, _
            {txtOwnVehFuel, txtOwnVehiclFuelRemarks, dgvOwnFuel, "vehicle_fuel"}, {txtOwnVehiExp, txtOwnVehExpRemarks, dgvOwnVehExp, "vhicleexpence"}, _
            {txtOtherFuelexp, txtOtherFuelRemarks, dgvOther, "othervehiclefuel"}, {txtshajiexp, txtPelterenRemarks, dgvPelteren, "partners_expence"}, _
            {txtKhExp, txtKhremarks, dgvKh, "kh_expence"}}
    End Function
    Private Const allcolumns As String = "laboursalary,labouraditionalcash,thottamexpence,shedexpence,vehicle_fuel,vhicleexpence,othervehiclefuel,partners_expence,kh_expence,partyadvanceamt,lease"

    ''' <summary>
    ''' The tab of a button or list by its place in the lists of buttons (Save, Modify, Delete,
    ''' Clear) and lists.
    ''' </summary>
    Private Function kindof(ByVal sender As Object) As Integer
        Dim groups()() As Object = {New Object() {Button5, Button4, Button3, Button7, dgvLabSal}, New Object() {btnAddLabSave, btnAddLabModify, btnAddLabDelete, Button8, dgvAddLab}, _
            New Object() {btnThottamSave, btnThottamModify, btnThottamDelete, Button9, dgvThottam}, New Object() {btnShedSave, btnShedModify, btnShedDelete, Button10, dgvShed}, _
            New Object() {btnOwnFuelSave, btnOwnFuelModify, btnOwnFuelDelete, Button11, dgvOwnFuel}, New Object() {btnOwnVehExpSave, btnOwnVehExpModify, btnOwnVehExpDelete, Button12, dgvOwnVehExp}, _
            New Object() {btnOtherSave, btnOtherModify, btnOtherDelete, Button13, dgvOther}, New Object() {btnPelterenSave, btnPelterenModify, btnPelterenDelete, Button14, dgvPelteren}, _
            New Object() {btnKhSave, btnKhModify, btnKhDelete, Button15, dgvKh}}
        For i As Integer = 0 To groups.Length - 1
            If Array.IndexOf(groups(i), sender) >= 0 Then Return i
        Next
        Return -1
    End Function

    Private Sub PaymentExpense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        username = UniversalMaster.UserName
        Dim fy As DataTable = fc.fetch_fina_year
        If fy.Rows.Count > 0 Then FINA = fy.Rows(0)(0) & "/" & fy.Rows(0)(1)
        dtpexpdate.Value = Date.Today
        newentry()
        For i As Integer = 0 To kinds.GetLength(0) - 1
            loadkind(i)
        Next
        loadadvances()
    End Sub

    Private Sub PaymentExpense_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        ElseIf e.KeyCode = Keys.Escape Then
            SendKeys.Send("+{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' The next entry's number, and the cash in hand.
    ''' </summary>
    Private Sub newentry()
        Dim cmd As New SqlCommand("select count(*)+1 from paymentexpense", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        pid = "PE" & cmd.ExecuteScalar
        con.dupcon.Close()
        txtPayId.Text = pid
        existing = False
        txtCashBal.Text = getcashinhand()
    End Sub

    Private Function table(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim da As New SqlDataAdapter(sql, con.dupcon)
        For i As Integer = 0 To values.Length - 1
            da.SelectCommand.Parameters.AddWithValue("@p" & i, values(i))
        Next
        Dim t As New DataTable
        da.Fill(t)
        Return t
    End Function
    Private Function run(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Dim cmd As New SqlCommand(sql, con.dupcon)
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, values(i))
        Next
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        run = cmd.ExecuteNonQuery
        con.dupcon.Close()
    End Function

    Private Sub loadkind(ByVal k As Integer)
        Dim col As String = kinds(k, 3)
        CType(kinds(k, 2), DataGridView).DataSource = table("select peno,expdate," & col & " as amount from paymentexpense where status=0 and isnull(" & col & ",0)<>0 order by expdate desc,peno")
    End Sub

    ''' <summary>
    ''' The rows of PAYMENTEXPENSE not removed; filter adds the caller's own condition.
    ''' </summary>
    Public Function LoadExpence(ByVal filter As String) As DataTable
        Return table("select * from paymentexpense where status=0 " & filter & " order by expdate")
    End Function
    ''' <summary>
    ''' The rows of a party-advance query, its @param the value given.
    ''' </summary>
    Public Function GetPartyAdavanceBy(ByVal sql As String, ByVal param As String) As DataTable
        Dim da As New SqlDataAdapter(sql, con.dupcon)
        If sql.Contains("@param") Then da.SelectCommand.Parameters.Add("@param", SqlDbType.VarChar, 500).Value = param
        Dim t As New DataTable
        da.Fill(t)
        Return t
    End Function

    Private Sub kindsave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click, btnAddLabSave.Click, btnThottamSave.Click, btnShedSave.Click, btnOwnFuelSave.Click, btnOwnVehExpSave.Click, btnOtherSave.Click, btnPelterenSave.Click, btnKhSave.Click
        Dim k As Integer = kindof(sender)
        Dim amt As TextBox = kinds(k, 0)
        If Not IsNumeric(amt.Text) OrElse Val(amt.Text) <= 0 Then
            MsgBox("Please enter the amount", MsgBoxStyle.Information)
            amt.Focus()
            Exit Sub
        End If
        Dim cols As String = allcolumns
        Dim vals As String = String.Join(",", Array.ConvertAll(allcolumns.Split(","), Function(c) IIf(c = kinds(k, 3), "@p2", "0")))
        If run("insert into paymentexpense(peno,expdate," & cols & ",status) values(@p0,@p1," & vals & ",0)", pid, dtpexpdate.Value.Date, Val(amt.Text)) = 1 Then
            act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, username, "Expense " & kinds(k, 3) & " " & amt.Text, "Payment Expense", pid, Val(amt.Text), " ")
            toolStatus.Text = "Saved " & pid
            kindclear(sender, e)
            newentry()
            loadkind(k)
        End If
    End Sub

    Private Sub kindmodify(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click, btnAddLabModify.Click, btnThottamModify.Click, btnShedModify.Click, btnOwnFuelModify.Click, btnOwnVehExpModify.Click, btnOtherModify.Click, btnPelterenModify.Click, btnKhModify.Click
        Dim k As Integer = kindof(sender)
        Dim amt As TextBox = kinds(k, 0)
        If Not existing Or Not IsNumeric(amt.Text) Then
            MsgBox("Select the entry from the list and enter the amount", MsgBoxStyle.Information)
            Exit Sub
        End If
        If run("update paymentexpense set " & kinds(k, 3) & "=@p1,expdate=@p2 where peno=@p0 and status=0", pid, Val(amt.Text), dtpexpdate.Value.Date) > 0 Then
            toolStatus.Text = "Modified " & pid
            kindclear(sender, e)
            newentry()
            loadkind(k)
        End If
    End Sub

    Private Sub kinddelete(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, btnAddLabDelete.Click, btnThottamDelete.Click, btnShedDelete.Click, btnOwnFuelDelete.Click, btnOwnVehExpDelete.Click, btnOtherDelete.Click, btnPelterenDelete.Click, btnKhDelete.Click
        Dim k As Integer = kindof(sender)
        If Not existing OrElse MsgBox("Remove the entry " & pid & " ?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        If run("update paymentexpense set status=1 where peno=@p0", pid) > 0 Then
            toolStatus.Text = "Removed " & pid
            kindclear(sender, e)
            newentry()
            loadkind(k)
        End If
    End Sub

    Private Sub kindclear(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click, Button8.Click, Button9.Click, Button10.Click, Button11.Click, Button12.Click, Button13.Click, Button14.Click, Button15.Click
        Dim k As Integer = kindof(sender)
        CType(kinds(k, 0), TextBox).Text = ""
        CType(kinds(k, 1), TextBox).Text = ""
        If existing Then newentry()
    End Sub

    Private Sub kindpick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvLabSal.CellContentClick, dgvAddLab.CellContentClick, dgvThottam.CellContentClick, dgvShed.CellContentClick, dgvOwnFuel.CellContentClick, dgvOwnVehExp.CellContentClick, dgvOther.CellContentClick, dgvKh.CellContentClick, dgvPelteren.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        Dim k As Integer = kindof(sender)
        Dim r As DataGridViewRow = CType(sender, DataGridView).Rows(e.RowIndex)
        If r.IsNewRow Then Exit Sub
        pid = r.Cells("peno").Value & ""
        txtPayId.Text = pid
        dtpexpdate.Value = r.Cells("expdate").Value
        CType(kinds(k, 0), TextBox).Text = Val(r.Cells("amount").Value & "")
        existing = True
    End Sub

    ''' <summary>
    ''' Labour salary: Search lists the entries of the date; Load All every entry.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        dgvLabSal.DataSource = table("select peno,expdate,laboursalary as amount from paymentexpense where status=0 and isnull(laboursalary,0)<>0 and expdate between @p0 and @p1", dtpLabSalEntry.Value.Date, dtpLabSalEntry.Value.Date.AddDays(1).AddSeconds(-1))
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        loadkind(0)
    End Sub

    Private Sub txtKhExp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKhExp.Leave
        lblNumericMessage.Visible = txtKhExp.Text.Trim <> "" AndAlso Not IsNumeric(txtKhExp.Text)
    End Sub

#Region "Party advance and lease"
    Private Sub loadadvances()
        dgvPA.DataSource = table("select pid,partyname,mobile,partyaddress,advanceamt,expdate,remarks from partyadvance where status=0 and type='Party Advance' order by expdate desc")
        dgvLease.DataSource = table("select pid,partyname,mobile,partyaddress,advanceamt,expdate,remarks from partyadvance where status=0 and type='Lease' order by expdate desc")
        Dim dtlist As DataTable = table("select distinct partyname from partyadvance where status=0")
        autoc.Clear()
        For Each r As DataRow In dtlist.Rows
            autoc.Add(r(0) & "")
        Next
        txtPartyname.AutoCompleteCustomSource = autoc
        txtPartyname.AutoCompleteMode = AutoCompleteMode.Suggest
        txtPartyname.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub

    Private Function advancesave(ByVal type As String, ByVal name As TextBox, ByVal mobile As TextBox, ByVal address As TextBox, ByVal amt As TextBox, ByVal remarks As TextBox, ByVal paydate As Date, ByVal modify As Boolean) As Boolean
        If name.Text.Trim = "" Or Not IsNumeric(amt.Text) Then
            MsgBox("Please enter the party name and the amount", MsgBoxStyle.Information)
            name.Focus()
            Return False
        End If
        Dim n As Integer
        If modify Then
            n = run("update partyadvance set partyname=@p1,mobile=@p2,partyaddress=@p3,advanceamt=@p4,remarks=@p5,expdate=@p6 where pid=@p0 and status=0", VID, name.Text.Trim.ToUpper, mobile.Text.Trim, address.Text.Trim, Val(amt.Text), remarks.Text.Trim, paydate)
        Else
            Dim cmd As New SqlCommand("select count(*)+1 from partyadvance", con.dupcon)
            con.dupcon.Open()
            VID = IIf(type = "Lease", "LS", "PA") & cmd.ExecuteScalar
            con.dupcon.Close()
            n = run("insert into partyadvance(pid,type,partyname,mobile,partyaddress,advanceamt,remarks,expdate,status) values(@p0,@p7,@p1,@p2,@p3,@p4,@p5,@p6,0)", VID, name.Text.Trim.ToUpper, mobile.Text.Trim, address.Text.Trim, Val(amt.Text), remarks.Text.Trim, paydate, type)
        End If
        If n > 0 Then
            ' The day's expenses count the advance or lease under its own column as well.
            Dim col As String = IIf(type = "Lease", "lease", "partyadvanceamt")
            If modify Then
                run("update paymentexpense set " & col & "=@p1,expdate=@p2 where peno=@p0 and status=0", VID, Val(amt.Text), paydate)
            Else
                Dim vals As String = String.Join(",", Array.ConvertAll(allcolumns.Split(","), Function(c) IIf(c = col, "@p2", "0")))
                run("insert into paymentexpense(peno,expdate," & allcolumns & ",status) values(@p0,@p1," & vals & ",0)", VID, paydate, Val(amt.Text))
            End If
            act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, username, type & " " & name.Text & " " & amt.Text, "Payment Expense", VID, Val(amt.Text), " ")
            toolStatus.Text = type & " saved " & VID
            loadadvances()
        End If
        Return n > 0
    End Function
    Private Sub clearadvance()
        For Each t As TextBox In New TextBox() {txtPartyname, txtMobile, txtAddress, txtAdvanceamt, txtPARemarks, txtLeasePartyName1, txtLeasePArtyMob, txtLeasePArtyAddress, txtLeasePartyAmt, txtLeasePartyRemarks}
            t.Text = ""
        Next
        VID = ""
    End Sub

    Private Sub btnPASave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPASave.Click
        If advancesave("Party Advance", txtPartyname, txtMobile, txtAddress, txtAdvanceamt, txtPARemarks, DTPPartyadvPaydate.Value.Date, False) Then clearadvance()
    End Sub
    Private Sub btnPAModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPAModify.Click
        If VID & "" = "" Then Exit Sub
        If advancesave("Party Advance", txtPartyname, txtMobile, txtAddress, txtAdvanceamt, txtPARemarks, DTPPartyadvPaydate.Value.Date, True) Then clearadvance()
    End Sub
    Private Sub btnLeaseSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeaseSave.Click
        If advancesave("Lease", txtLeasePartyName1, txtLeasePArtyMob, txtLeasePArtyAddress, txtLeasePartyAmt, txtLeasePartyRemarks, dtpexpdate.Value.Date, False) Then clearadvance()
    End Sub
    Private Sub btnLeaseModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeaseModify.Click
        If VID & "" = "" Then Exit Sub
        If advancesave("Lease", txtLeasePartyName1, txtLeasePArtyMob, txtLeasePArtyAddress, txtLeasePartyAmt, txtLeasePartyRemarks, dtpexpdate.Value.Date, True) Then clearadvance()
    End Sub
    Private Sub advancedelete(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPADelete.Click, btnLeaseDelete.Click
        If VID & "" = "" OrElse MsgBox("Remove " & VID & " ?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        If run("update partyadvance set status=1 where pid=@p0", VID) > 0 Then
            run("update paymentexpense set status=1 where peno=@p0", VID)
            clearadvance()
            loadadvances()
        End If
    End Sub
    Private Sub advanceclear(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click, btnLeaseClear.Click
        clearadvance()
    End Sub

    ''' <summary>
    ''' A row picked from the advances or the leases goes into its entry for Modify or Delete.
    ''' </summary>
    Private Sub dgvPA_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPA.CellContentClick, dgvLease.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        Dim r As DataGridViewRow = CType(sender, DataGridView).Rows(e.RowIndex)
        If r.IsNewRow Then Exit Sub
        VID = r.Cells("pid").Value & ""
        Dim boxes() As TextBox = IIf(sender Is dgvPA, New TextBox() {txtPartyname, txtMobile, txtAddress, txtAdvanceamt, txtPARemarks}, New TextBox() {txtLeasePartyName1, txtLeasePArtyMob, txtLeasePArtyAddress, txtLeasePartyAmt, txtLeasePartyRemarks})
        Dim cols() As String = {"partyname", "mobile", "partyaddress", "advanceamt", "remarks"}
        For i As Integer = 0 To 4
            boxes(i).Text = r.Cells(cols(i)).Value & ""
        Next
    End Sub

    ''' <summary>
    ''' Search finds the advances of a party by name or, with the other choice, by mobile number;
    ''' the second Search the advance of an id.
    ''' </summary>
    Private Sub btnPASearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPASearch.Click
        dgvPA.DataSource = table("select pid,partyname,mobile,partyaddress,advanceamt,expdate,remarks from partyadvance where status=0 and type='Party Advance' and " & IIf(RadioButton2.Checked, "mobile", "partyname") & " like @p0", "%" & txtPASearch.Text.Trim & "%")
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        dgvPA.DataSource = table("select pid,partyname,mobile,partyaddress,advanceamt,expdate,remarks from partyadvance where status=0 and pid like @p0", "%" & txtPA_AdvanceSearch.Text.Trim & "%")
    End Sub
    Private Sub btnLeaseGridLoadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeaseGridLoadAll.Click
        loadadvances()
    End Sub
#End Region

    ''' <summary>
    ''' The printed reports of the expenses and advances, and the lease masters.
    ''' </summary>
    Private Sub btnPrintAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintAll.Click
        pf = "ALLPRINT"
        Dim f As New ExpenseFormForPrinting
        f.Show()
    End Sub
    Private Sub btnPrintAdv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintAdv.Click, btnLeasePrint.Click
        pf = "ADVPRINT"
        Dim f As New ExpenseFormForPrinting
        f.Show()
    End Sub
    Private Sub btnprintnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprintnew.Click
        Dim f As New RdlcMonthlyPrint
        f.Show()
    End Sub
    Private Sub btnMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaster.Click
        Masters.MdiParent = Me.MdiParent
        Masters.Show()
        Masters.BringToFront()
    End Sub
End Class
