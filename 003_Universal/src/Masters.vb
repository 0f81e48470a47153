' Maintains two kinds of party records through one shared PartyMaster object: lease parties, whose
' stored name ends in a "(from-to)" year suffix, and plain parties. Each Save, Modify or Delete
' handler sets p.LeaseOrNot and calls AssignValues to copy one panel's fields onto p. It then
' calls p.CreateLeaseParty and, when that returns a positive count, rebinds the matching grid and
' resets the panel with ClearValues. Clicking a grid row loads its cells back into the fields and
' swaps the enabled buttons from Save to Modify and Delete. Throughout, a Boolean argument of True
' selects the lease panel and False selects the plain party panel.
Imports Universal.PartyAdvancePaymentModule
Imports System.Data.SqlClient
Public Class Masters
    Dim con As New connection
    Dim username As String = ""
    Dim action As String = ""
    Dim act As New activityclass
    Dim trans As SqlTransaction
    Dim con1 As SqlConnection = New SqlConnection(con.dupconstr)
    Dim pid As String
    ''' <summary>
    ''' Set by AssignValues when a duplicate name is found; the Save and Modify handlers check it
    ''' right after that call and stop before anything is written.
    ''' </summary>
    Dim existing As Boolean = False
    Dim pay As New PaymentExpense
    ''' <summary>
    ''' Shared record object whose properties AssignValues fills before every CreateLeaseParty call,
    ''' so values left over from the other panel can remain on it.
    ''' </summary>
    Dim p As New PartyMaster
    Private Sub Masters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboFrom.DataSource = p.getListOfYears(4, True)
        cboTo.DataSource = p.getListOfYears(10, False)
        ' Each panel is cleared before its grid is bound, so both start in Save mode with only
        ' Save enabled.
        ClearValues(True)
        dgvLeaseMaster.DataSource = Nothing
        dgvLeaseMaster.DataSource = p.GetMasterRecord(True)
        ClearValues(False)
        dgvPartyMaster.DataSource = Nothing
        dgvPartyMaster.DataSource = p.GetMasterRecord(False)
    End Sub

    Private Sub btnPASave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPASave.Click
        Dim i As Integer = 0
        p.LeaseOrNot = True
        AssignValues(True, "Save")
        ' AssignValues must run first, because it both builds TXTYEARPART and sets existing.
        If existing Then Exit Sub

        ' An empty TXTYEARPART means no positive year range was ever built for the current From
        ' and To selection.
        If TXTYEARPART.Text <> "" Then
            i = p.CreateLeaseParty(True, "Save")
            If i > 0 Then
                dgvLeaseMaster.DataSource = Nothing
                dgvLeaseMaster.DataSource = p.GetMasterRecord(True)
                ClearValues(True)
                ' Close followed by Show on the default form instance opens PaymentExpense as a
                ' new instance after a successful save.
                PaymentExpense.Close()
                PaymentExpense.Show()
                MsgBox("Sucess", MsgBoxStyle.Information)
            End If
        Else
            MsgBox("Please Select Period!")
        End If

    End Sub
    ''' <summary>
    ''' Copies one panel's inputs onto p for the given action ("Save", "Modify" or "Delete"). On a
    ''' duplicate name it sets existing and returns early, leaving p partly filled.
    ''' </summary>
    Sub AssignValues(ByVal b As Boolean, ByVal Savemodify As String)
        existing = False
        If b = True Then
            Dim nameofp As String
            If Savemodify = "Save" Then
                ' lblNoOfYears is read here before it is recomputed further down, so this test
                ' sees the value last set by the Leave handlers or by a grid click. Example: From
                ' 2020 and To 2023, with a positive count, give the suffix "(2020-2023)" and the
                ' name "ABC(2020-2023)".
                If Val(lblNoOfYears.Text) <= 0 Then
                Else
                    TXTYEARPART.Text = "(" & cboFrom.Text & "-" & cboTo.Text & ")"
                    nameofp = txtPartyname.Text & TXTYEARPART.Text
                End If
                ' A False result from CheckDuplicate means the name is already taken.
                If p.CheckDuplicate(nameofp) = False Then
                    MsgBox("Duplicate Party name not Accepted!", MsgBoxStyle.Information)
                    txtPartyname.Text = ""
                    existing = True
                    Exit Sub
                End If
                p.name = nameofp
                ' New records get their id from fetchpayNo, while Modify and Delete reuse the id
                ' that the grid click loaded into lblLeaseNo.
                p.pid = p.fetchpayNo
            ElseIf Savemodify = "Modify" Then
                p.pid = lblLeaseNo.Text
                If Val(lblNoOfYears.Text) <= 0 Then
                Else
                    TXTYEARPART.Text = "(" & cboFrom.Text & "-" & cboTo.Text & ")"
                    nameofp = txtPartyname.Text & TXTYEARPART.Text
                End If
                If p.CheckDuplicate(nameofp) = False Then
                    MsgBox("Duplicate Party name not Accepted!", MsgBoxStyle.Information)
                    txtPartyname.Text = ""
                    existing = True
                    Exit Sub
                End If
                p.name = nameofp
            ElseIf Savemodify = "Delete" Then
                p.pid = lblLeaseNo.Text
                p.name = txtPartyname.Text.ToUpper.Trim
            End If
            p.address = txtAddress.Text
            p.mob = txtMobile.Text
            p.remarks = txtPARemarks.Text
            ' Non-numeric input is replaced by 0 both on screen and on p.
            If Not IsNumeric(txtAdvanceamt.Text) Then
                txtAdvanceamt.Text = 0
                p.LeaseAmts = 0
            Else
                p.LeaseAmts = CDbl(txtAdvanceamt.Text)
            End If
            p.entrydate = DTPPartyadvPaydate.Value.ToShortDateString

            ' Convert.ToInt32 throws if either combo holds non-integer text.
            Dim Totime As Integer = Convert.ToInt32(cboTo.Text)
            Dim frmtime As Integer = Convert.ToInt32(cboFrom.Text)
            lblNoOfYears.Text = p.getYearDiff(frmtime, Totime)
            p.NoOfYears = CInt(lblNoOfYears.Text)
            ' Returning here keeps the lease values from being overwritten by the plain party
            ' assignments below.
            Exit Sub
        End If

        ' Plain party names are trimmed and uppercased before the duplicate check and storage.
        If Savemodify = "Save" Then
            If p.CheckDuplicate(txtParty.Text.Trim.ToUpper) = False Then
                MsgBox("Duplicate Party name not Accepted!", MsgBoxStyle.Information)
                txtParty.Text = ""
                existing = True
                Exit Sub
            End If
            p.name = txtParty.Text.Trim.ToUpper
            p.pid = p.fetchpayNo
        ElseIf Savemodify = "Modify" Then
            p.pid = lblPid.Text
            ' On Modify, a matching name counts as a duplicate only when it differs from the
            ' selected row's stored name, so re-saving an unchanged name passes. Because And does
            ' not short-circuit, CurrentRow is read in both cases.
            If p.CheckDuplicate(txtParty.Text.Trim.ToUpper) = False And txtParty.Text.Trim.ToUpper <> dgvPartyMaster.CurrentRow.Cells("PARTYNAME").Value.ToString Then
                MsgBox("Duplicate Party name not Accepted!", MsgBoxStyle.Information)
                txtParty.Text = ""
                existing = True
                Exit Sub
            End If
            p.name = txtParty.Text.Trim.ToUpper
        ElseIf Savemodify = "Delete" Then
            p.pid = lblPid.Text
        End If

        p.address = txtPartyAddress.Text
        p.mob = txtPartyMob.Text
        p.remarks = txtPartyRemarks.Text
        ' Plain parties are always stored with LeaseAmts 1 and NoOfYears 1.
        p.LeaseAmts = 1
        p.entrydate = dtpMasterParty.Value.ToShortDateString
        p.NoOfYears = 1
    End Sub
    ''' <summary>
    ''' Resets one panel to entry mode: Save is enabled, Modify and Delete are disabled, and the
    ''' fields are blanked or set to today.
    ''' </summary>
    Sub ClearValues(ByVal b As Boolean)
        If b = True Then
            btnPASave.Enabled = True
            btnPAModify.Enabled = False
            btnPADelete.Enabled = False
            lblLeaseNo.Text = ""
            txtPartyname.Text = ""
            txtAddress.Text = ""
            txtMobile.Text = ""
            txtPARemarks.Text = ""
            TXTYEARPART.Text = ""
            txtAdvanceamt.Text = 0
            DTPPartyadvPaydate.Text = Date.Today.ToShortDateString
            lblNoOfYears.Text = ""

        Else
            btnPartySave.Enabled = True
            btnPartyModify.Enabled = False
            btnPartyDelete.Enabled = False
            txtParty.Text = ""
            txtPartyAddress.Text = ""
            txtPartyMob.Text = ""
            txtPartyRemarks.Text = ""
            lblPid.Text = ""
            ' Resets the amount on the shared p, so the value does not carry over into the next
            ' operation.
            p.LeaseAmts = 0
            dtpMasterParty.Text = Date.Today.ToShortDateString

        End If
    End Sub

    Private Sub btnPAModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPAModify.Click
        Dim i As Integer = 0
        p.LeaseOrNot = True
        AssignValues(True, "Modify")
        If existing Then Exit Sub
        ' Uses the id placed in lblLeaseNo by the last grid click.
        i = p.CreateLeaseParty(True, "Modify")
        If i > 0 Then
            dgvLeaseMaster.DataSource = Nothing
            dgvLeaseMaster.DataSource = p.GetMasterRecord(True)
            ClearValues(True)
            MsgBox("Sucess", MsgBoxStyle.Information)

        End If
    End Sub

    Private Sub dgvLeaseMaster_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvLeaseMaster.CellContentClick
        btnPASave.Enabled = False
        btnPADelete.Enabled = True
        btnPAModify.Enabled = True
        txtAddress.Text = dgvLeaseMaster.CurrentRow.Cells("PARTYADDRESS").Value.ToString
        Dim PARTYNAME As String = dgvLeaseMaster.CurrentRow.Cells("PARTYNAME").Value.ToString
        ' Splits the stored name into the base name and its 11-character "(yyyy-yyyy)" suffix.
        ' Example: "ABC(2020-2023)" gives ye "(2020-2023)", nm "ABC", y 2020 from characters 1 to
        ' 4, yer "2023)" and y1 2023. Substring throws on names shorter than 11 characters.
        Dim ye As String = PARTYNAME.Substring(PARTYNAME.Length - 11, 11)
        ' Replace removes every occurrence of the suffix text, not only the trailing one.
        Dim nm As String = PARTYNAME.Trim.ToUpper.Replace(ye, "")
        TXTYEARPART.Text = ye
        Dim y As Integer = Convert.ToInt32(ye.Substring(1, 4))
        Dim yer As String = ye.Substring(6)
        Dim y1 As Integer = Convert.ToInt32(yer.Substring(0, yer.Length - 1))

        cboFrom.Text = y
        cboTo.Text = y1
        ' Loading the stored count here lets AssignValues accept a later Modify without leaving
        ' the year combos first.
        lblNoOfYears.Text = dgvLeaseMaster.CurrentRow.Cells("NoOfYears").Value.ToString
        txtPartyname.Text = nm
        txtPARemarks.Text = dgvLeaseMaster.CurrentRow.Cells("REMARKS").Value.ToString
        txtAdvanceamt.Text = dgvLeaseMaster.CurrentRow.Cells("LEASEAMT").Value.ToString
        txtMobile.Text = dgvLeaseMaster.CurrentRow.Cells("MOBILE").Value.ToString
        DTPPartyadvPaydate.Text = dgvLeaseMaster.CurrentRow.Cells("EXPDATE").Value.ToString
        ' This id becomes p.pid for the following Modify or Delete.
        lblLeaseNo.Text = dgvLeaseMaster.CurrentRow.Cells("PID").Value.ToString
    End Sub

    Private Sub btnPADelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPADelete.Click
        Dim i As Integer = 0
        p.LeaseOrNot = True
        AssignValues(True, "Delete")
        ' No existing check is needed, since the Delete branch of AssignValues never sets it.
        i = p.CreateLeaseParty(True, "Delete")
        If i > 0 Then
            dgvLeaseMaster.DataSource = Nothing
            dgvLeaseMaster.DataSource = p.GetMasterRecord(True)
            ClearValues(True)
            MsgBox("Sucess", MsgBoxStyle.Information)

        End If
    End Sub

    ''' <summary>
    ''' Recomputes the year count whenever focus leaves a year combo. The suffix is rebuilt only for
    ''' a positive count; otherwise TXTYEARPART keeps its previous text.
    ''' </summary>
    Private Sub cboFrom_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFrom.Leave
        Dim Totime As Integer = Convert.ToInt32(cboTo.Text)
        Dim frmtime As Integer = Convert.ToInt32(cboFrom.Text)
        lblNoOfYears.Text = p.getYearDiff(frmtime, Totime)
        If Val(lblNoOfYears.Text) <= 0 Then Exit Sub
        TXTYEARPART.Text = "(" & cboFrom.Text & "-" & cboTo.Text & ")"

    End Sub

    ''' <summary>
    ''' Same as cboFrom_Leave, so the count and suffix stay current whichever combo is edited last.
    ''' </summary>
    Private Sub cboTo_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTo.Leave
        Dim Totime As Integer = Convert.ToInt32(cboTo.Text)
        Dim frmtime As Integer = Convert.ToInt32(cboFrom.Text)
        lblNoOfYears.Text = p.getYearDiff(frmtime, Totime)
        If Val(lblNoOfYears.Text) <= 0 Then Exit Sub
        TXTYEARPART.Text = "(" & cboFrom.Text & "-" & cboTo.Text & ")"
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearValues(True)
    End Sub

    Private Sub btnPartyClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPartyClear.Click
        ClearValues(False)
    End Sub

    Private Sub btnPartySave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPartySave.Click
        Dim i As Integer = 0
        p.LeaseOrNot = False
        AssignValues(False, "Save")
        If existing Then Exit Sub
        ' The id comes from fetchpayNo, set during AssignValues.
        i = p.CreateLeaseParty(False, "Save")
        If i > 0 Then
            dgvPartyMaster.DataSource = Nothing
            dgvPartyMaster.DataSource = p.GetMasterRecord(False)
            ClearValues(False)
            PaymentExpense.Close()

            PaymentExpense.Show()

            MsgBox("Sucess", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnPartyModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPartyModify.Click
        Dim i As Integer = 0
        p.LeaseOrNot = False
        AssignValues(False, "Modify")
        If existing Then Exit Sub
        ' The id comes from lblPid, which the party grid click fills.
        i = p.CreateLeaseParty(False, "Modify")
        If i > 0 Then
            dgvPartyMaster.DataSource = Nothing
            dgvPartyMaster.DataSource = p.GetMasterRecord(False)
            ClearValues(False)
            MsgBox("Sucess", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnPartyDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPartyDelete.Click
        Dim i As Integer = 0
        p.LeaseOrNot = False
        AssignValues(False, "Delete")
        ' Runs with whatever name and details remain in the text boxes, since the Delete branch
        ' copies only the id.
        i = p.CreateLeaseParty(False, "Delete")
        If i > 0 Then
            dgvPartyMaster.DataSource = Nothing
            dgvPartyMaster.DataSource = p.GetMasterRecord(False)
            ClearValues(False)
            MsgBox("Sucess", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub dgvPartyMaster_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPartyMaster.CellContentClick
        btnPartySave.Enabled = False
        btnPartyDelete.Enabled = True
        btnPartyModify.Enabled = True
        txtPartyAddress.Text = dgvPartyMaster.CurrentRow.Cells("PARTYADDRESS").Value.ToString
        ' The stored name is loaded unchanged, which lets the Modify check recognize an unedited
        ' name as the record's own.
        txtParty.Text = dgvPartyMaster.CurrentRow.Cells("PARTYNAME").Value.ToString
        txtPartyRemarks.Text = dgvPartyMaster.CurrentRow.Cells("REMARKS").Value.ToString
        txtPartyMob.Text = dgvPartyMaster.CurrentRow.Cells("MOBILE").Value.ToString
        lblPid.Text = dgvPartyMaster.CurrentRow.Cells("PID").Value.ToString
    End Sub
   
End Class
