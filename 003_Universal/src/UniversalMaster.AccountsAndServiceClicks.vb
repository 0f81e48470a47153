' Opens the accounting, report, staff and service screens from this window's menu items, with one
' Click handler per item. Nearly every handler follows the same sequence. It makes the target form
' an MDI child of this window, shows it, moves it into Panel1, raises it above the Shortcuts
' control, places it near the top of the panel and usually restores it to normal size. Most
' targets are VB default form instances. Repeated clicks therefore reuse one window, and any field
' or control set here stays until the next click overwrites it. The two report items instead build
' a fresh form on each click, and Panel1_ControlAdded raises whatever lands in the panel.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Drawing.Bitmap
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class UniversalMaster
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' This handler is the template for those that follow. MdiParent is assigned before the form
    ''' goes into Panel1.Controls because an MDI child is not a top-level form. Adding a top-level
    ''' form to a control collection raises an ArgumentException, so swapping these steps would
    ''' break every handler of this shape.
    ''' </summary>
    Private Sub DrawingsToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DrawingsToolStripMenuItem.Click
        FxDrawingsEntry.MdiParent = Me
        FxDrawingsEntry.Show()
        ' Controls.Add re-parents the form into Panel1. From here on, Location is measured in
        ' Panel1's client coordinates rather than the MDI area's.
        Panel1.Controls.Add(FxDrawingsEntry)
        FxDrawingsEntry.BringToFront()
        ' Shortcuts shares Panel1's z-order. Pushing it to the back keeps it from drawing over the
        ' form just raised.
        Shortcuts.SendToBack()
        ' The (0, 25) offset is shared by most handlers in this file. Changing it in one place
        ' only would make that screen sit apart from the others.
        FxDrawingsEntry.Location = New Point(0, 25)
        ' Restoring to Normal undoes a maximize or minimize left on the same default instance from
        ' an earlier visit, so the position set above is what the user sees.
        FxDrawingsEntry.WindowState = FormWindowState.Normal

    End Sub

    Private Sub DepreciationToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepreciationToolStripMenuItem.Click
        FxDepreciation.MdiParent = Me
        FxDepreciation.Show()
        Panel1.Controls.Add(FxDepreciation)
        FxDepreciation.BringToFront()
        Shortcuts.SendToBack()
        FxDepreciation.Location = New Point(0, 25)
        FxDepreciation.WindowState = FormWindowState.Normal
    End Sub

    Private Sub SalesToolStripMenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesToolStripMenuItem2.Click
        FxSales.MdiParent = Me
        FxSales.Show()
        Panel1.Controls.Add(FxSales)
        FxSales.BringToFront()
        Shortcuts.SendToBack()
        FxSales.Location = New Point(0, 25)
        FxSales.WindowState = FormWindowState.Normal
    End Sub

    Private Sub PurchaseToolStripMenuItem3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseToolStripMenuItem3.Click
        FxPurchase.MdiParent = Me
        FxPurchase.Show()
        Panel1.Controls.Add(FxPurchase)
        FxPurchase.BringToFront()
        Shortcuts.SendToBack()
        FxPurchase.Location = New Point(0, 25)
        FxPurchase.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' The Income and Expense items share the VoucherLedgerCreation default instance, so the last
    ''' click decides its mode. For example, clicking Income and then Expense leaves cboCD at
    ''' "Expense" and the caption at "Expense Account". Each handler must therefore set every
    ''' control it depends on.
    ''' </summary>
    Private Sub IncomeAccToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncomeAccToolStripMenuItem.Click
        VoucherLedgerCreation.MdiParent = Me
        VoucherLedgerCreation.Show()
        Panel1.Controls.Add(VoucherLedgerCreation)
        VoucherLedgerCreation.BringToFront()
        Shortcuts.SendToBack()
        ' The category is written first and cboCD is then disabled, so the user cannot move this
        ' ledger to another category.
        VoucherLedgerCreation.cboCD.Text = "Income"
        VoucherLedgerCreation.cboCD.Enabled = False
        VoucherLedgerCreation.btnprintdebitors.Enabled = True
        ' In this mode only the debtors print button stays enabled. GroupBox2 and the credit-limit
        ' controls are hidden below.
        VoucherLedgerCreation.btnprintcreditors.Enabled = False
        VoucherLedgerCreation.GroupBox2.Visible = False
        VoucherLedgerCreation.txtCreditLimit.Visible = False
        VoucherLedgerCreation.lblLimit.Visible = False
        ' The credit-limit box is hidden, so its text is forced to 0, implicitly converted to the
        ' string "0". A value typed during an earlier visit therefore does not carry over unseen.
        VoucherLedgerCreation.txtCreditLimit.Text = 0

        VoucherLedgerCreation.Location = New Point(0, 25)
        VoucherLedgerCreation.WindowState = FormWindowState.Normal
        VoucherLedgerCreation.lblCaption.Text = "Income Account"

    End Sub

    Private Sub ExpenceAccToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpenceAccToolStripMenuItem.Click
        VoucherLedgerCreation.MdiParent = Me
        VoucherLedgerCreation.Show()
        Panel1.Controls.Add(VoucherLedgerCreation)
        VoucherLedgerCreation.BringToFront()
        Shortcuts.SendToBack()
        ' This matches the Income handler except for the category and caption strings. Keep the
        ' two handlers in step when adding or hiding controls.
        VoucherLedgerCreation.cboCD.Text = "Expense"
        VoucherLedgerCreation.cboCD.Enabled = False
        VoucherLedgerCreation.btnprintdebitors.Enabled = True
        VoucherLedgerCreation.btnprintcreditors.Enabled = False
        VoucherLedgerCreation.GroupBox2.Visible = False
        VoucherLedgerCreation.txtCreditLimit.Visible = False
        VoucherLedgerCreation.lblLimit.Visible = False
        VoucherLedgerCreation.txtCreditLimit.Text = 0
        VoucherLedgerCreation.Location = New Point(0, 25)
        VoucherLedgerCreation.WindowState = FormWindowState.Normal
        VoucherLedgerCreation.lblCaption.Text = "Expense Account"
    End Sub


    ''' <summary>
    ''' Receipt, payment and the other plain screens set no mode fields, so whatever the user left
    ''' in them is still there on the next click. If the window was closed, VB supplies a fresh
    ''' default instance instead.
    ''' </summary>
    Private Sub ReceiptToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceiptToolStripMenuItem.Click
        VoucherReceipt.MdiParent = Me
        VoucherReceipt.Show()
        Panel1.Controls.Add(VoucherReceipt)
        VoucherReceipt.BringToFront()
        Shortcuts.SendToBack()
        VoucherReceipt.Location = New Point(0, 25)
        VoucherReceipt.WindowState = FormWindowState.Normal

    End Sub

    Private Sub PaymentToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaymentToolStripMenuItem.Click
        VoucherPayment.MdiParent = Me
        VoucherPayment.Show()
        Panel1.Controls.Add(VoucherPayment)
        VoucherPayment.BringToFront()
        Shortcuts.SendToBack()
        VoucherPayment.Location = New Point(0, 25)
        VoucherPayment.WindowState = FormWindowState.Normal


    End Sub

    ''' <summary>
    ''' VoucherCheque is a reused default instance, so status and three visibility flags are reset
    ''' on every click. Without this, values set earlier on the same instance would persist.
    ''' </summary>
    Private Sub VoucherChequesToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VoucherChequesToolStripMenuItem.Click
        VoucherCheque.MdiParent = Me
        VoucherCheque.Show()
        Panel1.Controls.Add(VoucherCheque)
        VoucherCheque.BringToFront()
        Shortcuts.SendToBack()
        VoucherCheque.Location = New Point(0, 25)
        VoucherCheque.WindowState = FormWindowState.Normal
        ' These four assignments form one state: status 0 with lblSelect and cbomode shown and
        ' lblstatus hidden. Change them together.
        VoucherCheque.status = 0
        VoucherCheque.lblSelect.Visible = True
        VoucherCheque.cbomode.Visible = True
        VoucherCheque.lblstatus.Visible = False

    End Sub

    Private Sub BalanceSheetToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalanceSheetToolStripMenuItem1.Click
        FxBalanceSheet.MdiParent = Me
        FxBalanceSheet.Show()
        Panel1.Controls.Add(FxBalanceSheet)
        FxBalanceSheet.BringToFront()
        Shortcuts.SendToBack()
        FxBalanceSheet.Location = New Point(0, 25)
        FxBalanceSheet.WindowState = FormWindowState.Normal
    End Sub

    Private Sub DepreciationAccToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepreciationAccToolStripMenuItem.Click
        FxDpnAcc.MdiParent = Me
        FxDpnAcc.Show()
        Panel1.Controls.Add(FxDpnAcc)
        FxDpnAcc.BringToFront()
        Shortcuts.SendToBack()
        FxDpnAcc.Location = New Point(0, 25)
        FxDpnAcc.WindowState = FormWindowState.Normal
    End Sub

    Private Sub CapitalAccToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CapitalAccToolStripMenuItem.Click
        RptCapitalAcc.MdiParent = Me
        RptCapitalAcc.Show()
        Panel1.Controls.Add(RptCapitalAcc)
        RptCapitalAcc.BringToFront()
        Shortcuts.SendToBack()
        ' Clearing MaximizeBox removes the title-bar maximize button. Combined with the Normal
        ' state set below, the user cannot enlarge this window from its restored size.
        RptCapitalAcc.MaximizeBox = False
        RptCapitalAcc.Location = New Point(0, 25)

        RptCapitalAcc.WindowState = FormWindowState.Normal
    End Sub

    Private Sub MachineryAccToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MachineryAccToolStripMenuItem.Click
        FxMachineAcc.MdiParent = Me
        FxMachineAcc.Show()
        Panel1.Controls.Add(FxMachineAcc)
        FxMachineAcc.BringToFront()
        Shortcuts.SendToBack()
        FxMachineAcc.Location = New Point(0, 25)
        FxMachineAcc.WindowState = FormWindowState.Normal
    End Sub

    Private Sub DrawingsInterestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DrawingsInterestToolStripMenuItem.Click
        FxCapitalInterest.MdiParent = Me
        ' Trn_Type is assigned before Show so the value is already in place when the form's Load
        ' event runs on its first showing. Assigning it afterwards would reach Load too late on
        ' the first click.
        FxCapitalInterest.Trn_Type = "LESS"
        FxCapitalInterest.Show()
        Panel1.Controls.Add(FxCapitalInterest)
        FxCapitalInterest.BringToFront()
        Shortcuts.SendToBack()
        ' The title, heading and amount label are rewritten on every click, so the drawings
        ' wording is re-applied even if the same instance's text was changed since.
        FxCapitalInterest.Text = "Interest On Drawings"
        FxCapitalInterest.lblCap.Text = "Interest On Drawings"
        FxCapitalInterest.lblAmtTYpe.Text = "Drawings :"
        ' This point is in the form's own client coordinates, not Panel1's, so moving the form
        ' does not move the label relative to it.
        FxCapitalInterest.lblAmtTYpe.Location = New System.Drawing.Point(268, 80)
        FxCapitalInterest.Location = New System.Drawing.Point(0, 25)
        FxCapitalInterest.WindowState = FormWindowState.Normal

    End Sub

    Private Sub TradingAccountToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TradingAccountToolStripMenuItem.Click
        TradingAcc.MdiParent = Me
        TradingAcc.Show()
        Panel1.Controls.Add(TradingAcc)
        TradingAcc.BringToFront()
        Shortcuts.SendToBack()
        TradingAcc.Location = New Point(0, 25)
        TradingAcc.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' The profit and loss, day book and later account screens repeat the template with no extra
    ''' setup. Per-screen behaviour lives in those forms.
    ''' </summary>
    Private Sub ProfitLossAppropriationAccountToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProfitLossAppropriationAccountToolStripMenuItem.Click
        Fx_ProfitLoss.MdiParent = Me
        Fx_ProfitLoss.Show()
        Panel1.Controls.Add(Fx_ProfitLoss)
        Fx_ProfitLoss.BringToFront()
        Shortcuts.SendToBack()
        Fx_ProfitLoss.Location = New Point(0, 25)
        Fx_ProfitLoss.WindowState = FormWindowState.Normal

    End Sub

    Private Sub DaybookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DaybookToolStripMenuItem.Click
        Fx_DayBookAdvanced.MdiParent = Me
        Fx_DayBookAdvanced.Show()
        Panel1.Controls.Add(Fx_DayBookAdvanced)
        Fx_DayBookAdvanced.BringToFront()
        Shortcuts.SendToBack()
        Fx_DayBookAdvanced.Location = New Point(0, 25)
        Fx_DayBookAdvanced.WindowState = FormWindowState.Normal

    End Sub

    Private Sub DepreciationProfitLossToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepreciationProfitLossToolStripMenuItem.Click
        FxDpnProfit.MdiParent = Me
        FxDpnProfit.Show()
        Panel1.Controls.Add(FxDpnProfit)
        FxDpnProfit.BringToFront()
        Shortcuts.SendToBack()
        FxDpnProfit.Location = New Point(0, 25)
        FxDpnProfit.WindowState = FormWindowState.Normal
    End Sub

    Private Sub PaymentForPartnersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaymentForPartnersToolStripMenuItem.Click
        FxPartnersPayment.MdiParent = Me
        FxPartnersPayment.Show()
        Panel1.Controls.Add(FxPartnersPayment)
        FxPartnersPayment.BringToFront()
        Shortcuts.SendToBack()
        FxPartnersPayment.Location = New Point(0, 25)
        FxPartnersPayment.WindowState = FormWindowState.Normal
    End Sub

    Private Sub BadDebtsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BadDebtsToolStripMenuItem.Click

        FxBadDebts.MdiParent = Me
        FxBadDebts.Show()
        Panel1.Controls.Add(FxBadDebts)
        FxBadDebts.BringToFront()
        Shortcuts.SendToBack()
        FxBadDebts.Location = New Point(0, 25)
        FxBadDebts.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Unlike the default-instance handlers, each click builds a new RptFx_SalePurchase, so several
    ''' purchase or sales report windows can be open at once. There is no BringToFront call here,
    ''' but Panel1_ControlAdded raises the new form when it is added to the panel.
    ''' </summary>
    Private Sub PurchaseReportToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseReportToolStripMenuItem1.Click
        Dim rpt As New RptFx_SalePurchase
        ' "PUR" is set before Show for the same reason as on FxCapitalInterest. For a new
        ' instance, the Show just below is always its first showing, so Load sees this value.
        rpt.Trn_Type = "PUR"
        rpt.MdiParent = Me
        rpt.Show()
        Panel1.Controls.Add(rpt)
        Shortcuts.SendToBack()
        rpt.Location = New Point(0, 25)
        rpt.lblCap.Text = "PURCHASE REPORT"
        rpt.WindowState = FormWindowState.Normal

    End Sub

    Private Sub SalesReportsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesReportsToolStripMenuItem.Click
        Dim rpt As New RptFx_SalePurchase
        ' This differs from the purchase handler only in "SAL" and the caption text.
        rpt.Trn_Type = "SAL"
        rpt.MdiParent = Me
        rpt.Show()
        Panel1.Controls.Add(rpt)
        Shortcuts.SendToBack()
        rpt.Location = New Point(0, 25)
        rpt.lblCap.Text = "SALES REPORT"
        rpt.WindowState = FormWindowState.Normal
    End Sub

    Private Sub DisplayLedgersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayLedgersToolStripMenuItem.Click
        fxLedger.MdiParent = Me
        fxLedger.Show()
        Panel1.Controls.Add(fxLedger)
        fxLedger.BringToFront()
        Shortcuts.SendToBack()
        ' fxLedger loses its maximize button before being placed, the same treatment as
        ' RptCapitalAcc.
        fxLedger.MaximizeBox = False
        fxLedger.Location = New Point(0, 25)
        fxLedger.WindowState = FormWindowState.Normal
    End Sub

    Private Sub QuotationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuotationToolStripMenuItem.Click
        QuotationEntry.MdiParent = Me
        QuotationEntry.Show()
        Panel1.Controls.Add(QuotationEntry)
        QuotationEntry.BringToFront()
        Shortcuts.SendToBack()
        QuotationEntry.Location = New Point(0, 25)
        QuotationEntry.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ManufacturingToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManufacturingToolStripMenuItem1.Click
        OrderReport.MdiParent = Me
        ' This form's field is spelled TrnType, not Trn_Type as on the other forms. "MAN" is set
        ' before Show so the Load event sees it on first display.
        OrderReport.TrnType = "MAN"
        OrderReport.Show()
        Panel1.Controls.Add(OrderReport)
        OrderReport.BringToFront()
        Shortcuts.SendToBack()
        OrderReport.Location = New Point(0, 25)
        OrderReport.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' Raises any control added to Panel1, including report forms whose handlers make no
    ''' BringToFront call of their own. Forms that do call BringToFront are simply raised a second
    ''' time.
    ''' </summary>
    Private Sub Panel1_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Panel1.ControlAdded
        e.Control.BringToFront()
    End Sub

    ''' <summary>
    ''' This handler and the service handlers below leave WindowState untouched. A form that was
    ''' minimized or maximized earlier comes back in that same state.
    ''' </summary>
    Private Sub StaffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StaffToolStripMenuItem.Click
        Staff_Details.MdiParent = Me
        Staff_Details.Show()
        Panel1.Controls.Add(Staff_Details)
        Staff_Details.BringToFront()
        Shortcuts.SendToBack()
        Staff_Details.Location = New Point(0, 25)
    End Sub

    Private Sub ServicesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServicesToolStripMenuItem.Click
        Service_direct.MdiParent = Me
        Service_direct.Show()
        Panel1.Controls.Add(Service_direct)
        Service_direct.BringToFront()
        Shortcuts.SendToBack()
        Service_direct.Location = New Point(0, 25)
    End Sub

    Private Sub ComplaintRegisterToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComplaintRegisterToolStripMenuItem.Click
        Serv_Cmp_Register.MdiParent = Me
        Serv_Cmp_Register.Show()
        Panel1.Controls.Add(Serv_Cmp_Register)
        Serv_Cmp_Register.BringToFront()
        Shortcuts.SendToBack()
        ' The complaint register sits at (280, 100) in Panel1 rather than the usual (0, 25).
        Serv_Cmp_Register.Location = New Point(280, 100)
    End Sub

    Private Sub AssignWorkToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssignWorkToolStripMenuItem.Click
        Serv_Cmp_Diagnostics.MdiParent = Me
        Serv_Cmp_Diagnostics.Show()
        Panel1.Controls.Add(Serv_Cmp_Diagnostics)
        Serv_Cmp_Diagnostics.BringToFront()
        Shortcuts.SendToBack()
        ' The diagnostics form is placed 20 pixels below the complaint register's (280, 100). When
        ' both are open, it stays offset from the register rather than covering it exactly.
        Serv_Cmp_Diagnostics.Location = New Point(280, 120)
    End Sub

    Private Sub CompleteWorkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompleteWorkToolStripMenuItem.Click
        Serv_Complete.MdiParent = Me
        Serv_Complete.Show()
        Panel1.Controls.Add(Serv_Complete)
        Serv_Complete.BringToFront()
        Shortcuts.SendToBack()
        Serv_Complete.Location = New Point(0, 25)
    End Sub

    Private Sub WorkReportToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkReportToolStripMenuItem1.Click
        service_report.MdiParent = Me
        service_report.Show()
        Panel1.Controls.Add(service_report)
        service_report.BringToFront()
        Shortcuts.SendToBack()
        service_report.Location = New Point(0, 25)
    End Sub

    Private Sub ServiceChequeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServiceChequeToolStripMenuItem.Click
        Serv_cheque.MdiParent = Me
        Serv_cheque.Show()
        Panel1.Controls.Add(Serv_cheque)
        Serv_cheque.BringToFront()
        Shortcuts.SendToBack()
        Serv_cheque.Location = New Point(0, 25)
    End Sub

    Private Sub OverTimeEntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OverTimeEntryToolStripMenuItem.Click
        Staff_OverTime.MdiParent = Me
        Staff_OverTime.Show()
        Panel1.Controls.Add(Staff_OverTime)
        Staff_OverTime.BringToFront()
        Shortcuts.SendToBack()
        Staff_OverTime.Location = New Point(0, 25)
    End Sub

    Private Sub WorkChangingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkChangingToolStripMenuItem.Click
        Serv_Work_Changeing.MdiParent = Me
        Serv_Work_Changeing.Show()
        Panel1.Controls.Add(Serv_Work_Changeing)
        Serv_Work_Changeing.BringToFront()
        Shortcuts.SendToBack()
        Serv_Work_Changeing.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' This follows the same short sequence as the staff and service handlers above: placed at (0,
    ''' 25) with no WindowState reset.
    ''' </summary>
    Private Sub WorkPendingReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkPendingReportToolStripMenuItem.Click
        service_tax_bill.MdiParent = Me
        service_tax_bill.Show()
        Panel1.Controls.Add(service_tax_bill)
        service_tax_bill.BringToFront()
        Shortcuts.SendToBack()
        service_tax_bill.Location = New Point(0, 25)
    End Sub
End Class
