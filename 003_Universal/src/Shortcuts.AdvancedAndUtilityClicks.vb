' Opens the accounting, voucher, report and bonus screens from shortcut buttons, and also holds a
' calculator launcher and a log-out link. Nearly every handler runs the same steps: make the
' target form an MDI child of UniversalMaster, show it, move it into UniversalMaster.Panel1, push
' this shortcut form behind it, pin it at a fixed offset and restore its normal window state. Most
' targets are shared default form instances, so a second click reuses the form that is already
' open, along with any state it kept. The sale and purchase reports instead build a fresh form on
' each click.
Partial Public Class Shortcuts
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pattern for the handlers below. MdiParent must be set before the form is added to
    ''' Panel1.Controls, because a form that is still top-level cannot be placed in a control
    ''' collection. After the move, Location is measured from Panel1's top-left corner, so (0, 25)
    ''' leaves the top 25 pixels of the panel uncovered by the form. SendToBack acts on this
    ''' shortcut form, not on the opened one, so the new form is drawn in front of it.
    ''' </summary>
    Private Sub btnfspl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfspl.Click
        FxDpnProfit.MdiParent = UniversalMaster
        FxDpnProfit.Show()
        UniversalMaster.Panel1.Controls.Add(FxDpnProfit)
        SendToBack()
        FxDpnProfit.Location = New Point(0, 25)
        ' Setting Normal last undoes any maximized or minimized state left from an earlier open,
        ' so the fixed location above takes effect.
        FxDpnProfit.WindowState = FormWindowState.Normal

    End Sub

    Private Sub btnfBad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfBad.Click
        FxBadDebts.MdiParent = UniversalMaster
        FxBadDebts.Show()
        UniversalMaster.Panel1.Controls.Add(FxBadDebts)
        SendToBack()
        FxBadDebts.Location = New Point(0, 25)
        FxBadDebts.WindowState = FormWindowState.Normal
    End Sub

    Private Sub btnfDraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfDraw.Click
        FxDrawingsEntry.MdiParent = UniversalMaster
        FxDrawingsEntry.Show()
        UniversalMaster.Panel1.Controls.Add(FxDrawingsEntry)
        SendToBack()
        FxDrawingsEntry.Location = New Point(0, 25)
        FxDrawingsEntry.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Shares the single FxCapitalInterest instance with btnfDrawIn_Click, and Trn_Type "ADD" here
    ''' versus "LESS" there selects the mode. The instance keeps whatever the other button set, so
    ''' this path rewrites the caption, heading and amount label every time instead of relying on
    ''' designer values.
    ''' </summary>
    Private Sub btnfCapIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfCapIn.Click
        FxCapitalInterest.MdiParent = UniversalMaster
        ' Assigned before Show, so the value is already in place when the first Show raises the
        ' form's Load event.
        FxCapitalInterest.Trn_Type = "ADD"
        FxCapitalInterest.Show()
        UniversalMaster.Panel1.Controls.Add(FxCapitalInterest)
        SendToBack()
        FxCapitalInterest.Text = "Interest On Capital"
        FxCapitalInterest.lblCap.Text = "Interest On Capital"
        FxCapitalInterest.Location = New Point(0, 25)
        FxCapitalInterest.lblAmtTYpe.Text = "Capital :"
        FxCapitalInterest.lblAmtTYpe.Location = New Point(275, 80)
        FxCapitalInterest.WindowState = FormWindowState.Normal
    End Sub

    Private Sub btnfDrawIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfDrawIn.Click
        FxCapitalInterest.MdiParent = UniversalMaster
        ' Same form as the capital-interest button, switched to the drawings mode. Clicking either
        ' button while the form is open re-labels and re-modes the existing window rather than
        ' opening a second one.
        FxCapitalInterest.Trn_Type = "LESS"
        FxCapitalInterest.Show()
        UniversalMaster.Panel1.Controls.Add(FxCapitalInterest)
        SendToBack()
        FxCapitalInterest.Text = "Interest On Drawings"
        FxCapitalInterest.lblCap.Text = "Interest On Drawings"
        FxCapitalInterest.lblAmtTYpe.Text = "Drawings :"
        ' This path moves the amount label; the capital-interest path puts it back at the
        ' designer's (275, 80).
        FxCapitalInterest.lblAmtTYpe.Location = New Point(268, 80)
        FxCapitalInterest.Location = New Point(0, 25)
        FxCapitalInterest.WindowState = FormWindowState.Normal
    End Sub

    Private Sub btnfBPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfBPayment.Click
        FxPartnersPayment.MdiParent = UniversalMaster
        FxPartnersPayment.Show()
        UniversalMaster.Panel1.Controls.Add(FxPartnersPayment)
        SendToBack()
        FxPartnersPayment.Location = New Point(0, 25)
        FxPartnersPayment.WindowState = FormWindowState.Normal
    End Sub

    Private Sub btnfPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfPayment.Click
        VoucherPayment.MdiParent = UniversalMaster
        VoucherPayment.Show()
        UniversalMaster.Panel1.Controls.Add(VoucherPayment)
        SendToBack()
        VoucherPayment.Location = New Point(0, 25)
        VoucherPayment.WindowState = FormWindowState.Normal

    End Sub

    Private Sub btnfReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfReceipt.Click
        VoucherReceipt.MdiParent = UniversalMaster
        VoucherReceipt.Show()
        UniversalMaster.Panel1.Controls.Add(VoucherReceipt)
        SendToBack()
        VoucherReceipt.Location = New Point(0, 25)
        VoucherReceipt.WindowState = FormWindowState.Normal
    End Sub

    Private Sub btnfVoucher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfVoucher.Click
        VoucherCheque.MdiParent = UniversalMaster
        VoucherCheque.Show()
        UniversalMaster.Panel1.Controls.Add(VoucherCheque)
        SendToBack()
        VoucherCheque.Location = New Point(0, 25)
        VoucherCheque.WindowState = FormWindowState.Normal
        ' VoucherCheque is a reused instance, so its status flag and the visibility of its
        ' controls are reset on every open: status 0, lblSelect and cbomode shown, and lblstatus
        ' hidden.
        VoucherCheque.status = 0
        VoucherCheque.lblSelect.Visible = True
        VoucherCheque.cbomode.Visible = True
        VoucherCheque.lblstatus.Visible = False
    End Sub

    Private Sub btnfPurchrepo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfPurchrepo.Click
        ' A new RptFx_SalePurchase is built on each click, unlike the shared forms above. Repeated
        ' clicks therefore open separate report windows, and each window keeps its own Trn_Type.
        Dim vk As New RptFx_SalePurchase

        ' PUR is set before Show, so it is present during the form's Load. btnfsaleRepo_Click
        ' builds the same form with SAL.
        vk.Trn_Type = "PUR"
        vk.MdiParent = UniversalMaster
        vk.Show()
        UniversalMaster.Panel1.Controls.Add(vk)
        SendToBack()
        vk.Location = New Point(0, 25)
        vk.lblCap.Text = "PURCHASE REPORT"
        vk.WindowState = FormWindowState.Normal

    End Sub

    Private Sub btnfsaleRepo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfsaleRepo.Click
        ' Same steps as the purchase report; only Trn_Type SAL and the heading differ.
        Dim vk As New RptFx_SalePurchase

        vk.Trn_Type = "SAL"
        vk.MdiParent = UniversalMaster
        vk.Show()
        UniversalMaster.Panel1.Controls.Add(vk)
        SendToBack()
        vk.Location = New Point(0, 25)
        vk.lblCap.Text = "SALES REPORT"
        vk.WindowState = FormWindowState.Normal

    End Sub

    Private Sub btnfDaybook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfDaybook.Click
        Fx_DayBookAdvanced.MdiParent = UniversalMaster
        Fx_DayBookAdvanced.Show()
        UniversalMaster.Panel1.Controls.Add(Fx_DayBookAdvanced)
        SendToBack()
        Fx_DayBookAdvanced.Location = New Point(0, 25)
        Fx_DayBookAdvanced.WindowState = FormWindowState.Normal
    End Sub


    Private Sub btnFDpnRepo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFDpnRepo.Click
        FxDpnAcc.MdiParent = UniversalMaster
        FxDpnAcc.Show()
        UniversalMaster.Panel1.Controls.Add(FxDpnAcc)
        SendToBack()
        FxDpnAcc.Location = New Point(0, 25)
        FxDpnAcc.WindowState = FormWindowState.Normal

    End Sub
    Private Sub btnfCapRepo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfCapRepo.Click
        RptCapitalAcc.MdiParent = UniversalMaster
        RptCapitalAcc.Show()
        UniversalMaster.Panel1.Controls.Add(RptCapitalAcc)
        SendToBack()
        RptCapitalAcc.Location = New Point(0, 25)
        RptCapitalAcc.WindowState = FormWindowState.Normal
    End Sub

    Private Sub btnFmahine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFmahine.Click
        FxMachineAcc.MdiParent = UniversalMaster
        FxMachineAcc.Show()
        UniversalMaster.Panel1.Controls.Add(FxMachineAcc)
        SendToBack()
        FxMachineAcc.Location = New Point(0, 25)
        FxMachineAcc.WindowState = FormWindowState.Normal
    End Sub

    Private Sub btnfTrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfTrade.Click
        TradingAcc.MdiParent = UniversalMaster
        TradingAcc.Show()
        UniversalMaster.Panel1.Controls.Add(TradingAcc)
        SendToBack()
        TradingAcc.Location = New Point(0, 25)
        TradingAcc.WindowState = FormWindowState.Normal
    End Sub

    Private Sub btnfPl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfPl.Click
        Fx_ProfitLoss.MdiParent = UniversalMaster
        Fx_ProfitLoss.Show()
        UniversalMaster.Panel1.Controls.Add(Fx_ProfitLoss)
        SendToBack()
        Fx_ProfitLoss.Location = New Point(0, 25)
        Fx_ProfitLoss.WindowState = FormWindowState.Normal
    End Sub

    Private Sub btnftrail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnftrail.Click
        Fx_TrialBalance.MdiParent = UniversalMaster
        Fx_TrialBalance.Show()
        UniversalMaster.Panel1.Controls.Add(Fx_TrialBalance)
        SendToBack()
        Fx_TrialBalance.Location = New Point(0, 25)
        Fx_TrialBalance.WindowState = FormWindowState.Normal
    End Sub

    Private Sub btnfBal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfBal.Click
        FxBalanceSheet.MdiParent = UniversalMaster
        FxBalanceSheet.Show()
        UniversalMaster.Panel1.Controls.Add(FxBalanceSheet)
        SendToBack()
        FxBalanceSheet.Location = New Point(0, 25)
        FxBalanceSheet.WindowState = FormWindowState.Normal
    End Sub

    Private Sub btnfDispayLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfDispayLedger.Click
        fxLedger.MdiParent = UniversalMaster
        fxLedger.Show()
        ' MaximizeBox is turned off after Show, which only removes the caption button. The
        ' WindowState line below still forces Normal on each open.
        fxLedger.MaximizeBox = False
        UniversalMaster.Panel1.Controls.Add(fxLedger)
        SendToBack()
        fxLedger.Location = New Point(0, 25)
        fxLedger.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ButtonItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem6.Click

    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Starts the Windows calculator minimized with focus, using the Visual Basic Shell
        ' function. The process ID it returns is discarded, so the application neither tracks nor
        ' closes the calculator.
        Call Shell("calc.exe", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub btnSmsSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSmsSettings.Click


        MyNewSmsform.MdiParent = UniversalMaster
        MyNewSmsform.Show()

        MyNewSmsform.MaximizeBox = False
        UniversalMaster.Panel1.Controls.Add(MyNewSmsform)
        SendToBack()
        ' This form is placed at (350, 200) within Panel1 instead of the (0, 25) offset that the
        ' other screens use.
        MyNewSmsform.Location = New Point(350, 200)
        MyNewSmsform.WindowState = FormWindowState.Normal
    End Sub


    Private Sub btnBonusMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBonusMaster.Click


        BonusCardMaster.MdiParent = UniversalMaster
        BonusCardMaster.Show()
        ' The bonus screens, the SMS settings form and the ledger clear MaximizeBox, so the user
        ' cannot maximize these windows. The remaining handlers leave that setting as designed.
        BonusCardMaster.MaximizeBox = False
        UniversalMaster.Panel1.Controls.Add(BonusCardMaster)
        SendToBack()
        BonusCardMaster.Location = New Point(0, 25)
        BonusCardMaster.WindowState = FormWindowState.Normal

    End Sub


    Private Sub btnBonusTran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBonusTran.Click

        BonusTransactions.MdiParent = UniversalMaster
        BonusTransactions.Show()
        BonusTransactions.MaximizeBox = False
        UniversalMaster.Panel1.Controls.Add(BonusTransactions)
        SendToBack()
        BonusTransactions.Location = New Point(0, 25)
        BonusTransactions.WindowState = FormWindowState.Normal
    End Sub

    Private Sub NavigationPanePanel7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NavigationPanePanel7.Click

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Logging out closes UniversalMaster first. The login form is then shown with both
        ' credential boxes cleared, so the previous user name and password are not left filled in.
        UniversalMaster.Close()
        login.Show()
        login.Txt_pwd.Text = ""
        login.Txt_user.Text = ""
        ' The login form is focused before its user-name box, so the caret lands in the user-name
        ' field, ready for typing.
        login.Focus()
        login.Txt_user.Focus()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

    End Sub


    Private Sub ButtonX1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        BonusCard.MdiParent = UniversalMaster
        BonusCard.Show()
        BonusCard.MaximizeBox = False
        UniversalMaster.Panel1.Controls.Add(BonusCard)
        SendToBack()
        BonusCard.Location = New Point(0, 25)
        BonusCard.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Same sequence for the bonus report. Because it is a shared instance, a click while it is
        ' open moves the existing window back to (0, 25) and restores it to Normal.
        bonusreport.MdiParent = UniversalMaster
        bonusreport.Show()
        bonusreport.MaximizeBox = False
        UniversalMaster.Panel1.Controls.Add(bonusreport)
        SendToBack()
        bonusreport.Location = New Point(0, 25)
        bonusreport.WindowState = FormWindowState.Normal
    End Sub
End Class
