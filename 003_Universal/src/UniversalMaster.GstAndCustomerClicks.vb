' Opens report and master forms as children of this MDI window when their menu items are clicked.
' Each handler makes the form an MDI child and shows it, adds it to Panel1, brings it to the
' front, sends Shortcuts behind it and moves it to (0, 25). The two By Bill handlers first call
' load_GST_Status and store the result in the shared GST field: a non-empty value opens
' gstBilltaxrepo and an empty one opens TaxReport. The bill and item-wise reports are given
' Trn_Type "PUR" or "SAL" before they are shown. Handlers declared without a Handles clause are
' not bound to their menu items by this file.
Partial Public Class UniversalMaster
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub CustomerListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerListToolStripMenuItem.Click
        CustomerList.MdiParent = Me
        CustomerList.Show()
        ' Adding the form to Panel1 makes it a control of the panel, so the Location set below is
        ' measured from the panel's top-left corner rather than from the main window.
        Panel1.Controls.Add(CustomerList)
        CustomerList.BringToFront()
        ' Shortcuts is pushed behind every newly opened form so that it cannot cover the form.
        Shortcuts.SendToBack()
        CustomerList.Location = New Point(0, 25)
    End Sub

    Private Sub PrintAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintAllToolStripMenuItem.Click
        PrintContinues.MdiParent = Me
        PrintContinues.Show()
        Panel1.Controls.Add(PrintContinues)
        PrintContinues.BringToFront()
        Shortcuts.SendToBack()
        PrintContinues.Location = New Point(0, 25)
    End Sub

    Private Sub ByBillToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByBillToolStripMenuItem.Click
        ' GST is refreshed on every click, so a status change takes effect the next time the menu
        ' is used without restarting.
        GST = load_GST_Status()
        If GST <> "" Then
            ' Close runs before Trn_Type is set and before Show, so a copy of the report that is
            ' already open is shut before it is configured for purchases.
            gstBilltaxrepo.Close()
            gstBilltaxrepo.MdiParent = Me
            ' Trn_Type is assigned before Show, so it is already set when the form's load code
            ' runs during Show.
            gstBilltaxrepo.Trn_Type = "PUR"
            gstBilltaxrepo.Show()
            Panel1.Controls.Add(gstBilltaxrepo)
            gstBilltaxrepo.BringToFront()
            Shortcuts.SendToBack()
            gstBilltaxrepo.Location = New Point(0, 25)
            ' WindowState is reset last, so a report that was minimised or maximised earlier
            ' appears at its normal size at (0, 25).
            gstBilltaxrepo.WindowState = FormWindowState.Normal
        Else
            ' This branch runs only when load_GST_Status returned an empty string. It repeats the
            ' same steps on TaxReport.
            TaxReport.Close()
            TaxReport.MdiParent = Me
            TaxReport.Trn_Type = "PUR"
            TaxReport.Show()
            Panel1.Controls.Add(TaxReport)
            TaxReport.BringToFront()
            Shortcuts.SendToBack()
            TaxReport.Location = New Point(0, 25)
            TaxReport.WindowState = FormWindowState.Normal
        End If
    End Sub

    ''' <summary>
    ''' This handler follows the same steps as the purchase By Bill handler but passes "SAL", so
    ''' both menus share one report form.
    ''' </summary>
    Private Sub ByBillToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByBillToolStripMenuItem1.Click
        GST = load_GST_Status()
        If GST <> "" Then
            gstBilltaxrepo.Close()
            gstBilltaxrepo.MdiParent = Me
            gstBilltaxrepo.Trn_Type = "SAL"
            gstBilltaxrepo.Show()
            Panel1.Controls.Add(gstBilltaxrepo)
            gstBilltaxrepo.BringToFront()
            Shortcuts.SendToBack()
            gstBilltaxrepo.Location = New Point(0, 25)
            gstBilltaxrepo.WindowState = FormWindowState.Normal
        Else
            TaxReport.Close()
            TaxReport.MdiParent = Me
            TaxReport.Trn_Type = "SAL"
            TaxReport.Show()
            Panel1.Controls.Add(TaxReport)
            TaxReport.BringToFront()
            Shortcuts.SendToBack()
            TaxReport.Location = New Point(0, 25)
            TaxReport.WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        FreeQtyReport.MdiParent = Me
        FreeQtyReport.Show()
        Panel1.Controls.Add(FreeQtyReport)
        FreeQtyReport.BringToFront()
        Shortcuts.SendToBack()
        FreeQtyReport.Location = New Point(0, 25)
    End Sub

    Private Sub AddGSTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AddGST.MdiParent = Me
        AddGST.Show()
        Panel1.Controls.Add(AddGST)
        AddGST.BringToFront()
        Shortcuts.SendToBack()
        AddGST.Location = New Point(0, 25)
    End Sub

    Private Sub GSTModificationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdateGst.MdiParent = Me
        UpdateGst.Show()
        Panel1.Controls.Add(UpdateGst)
        UpdateGst.BringToFront()
        Shortcuts.SendToBack()
        UpdateGst.Location = New Point(0, 25)
    End Sub
    ''' <summary>
    ''' There is no GST status check here, so gstBilltaxrepo opens even when load_GST_Status would
    ''' return an empty string.
    ''' </summary>
    Private Sub GSTBillToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        gstBilltaxrepo.Close()
        gstBilltaxrepo.MdiParent = Me
        gstBilltaxrepo.Trn_Type = "SAL"
        gstBilltaxrepo.Show()
        Panel1.Controls.Add(gstBilltaxrepo)
        gstBilltaxrepo.BringToFront()
        Shortcuts.SendToBack()
        gstBilltaxrepo.Location = New Point(0, 25)
        gstBilltaxrepo.WindowState = FormWindowState.Normal
    End Sub

    Private Sub GSTBillToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GSTtaxpurchasere.MdiParent = Me
        GSTtaxpurchasere.Show()
        Panel1.Controls.Add(GSTtaxpurchasere)
        GSTtaxpurchasere.BringToFront()
        Shortcuts.SendToBack()
        GSTtaxpurchasere.Location = New Point(0, 25)
        GSTtaxpurchasere.WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' There is no Close before the type change. If gstUtemwiseRep is already open, its Trn_Type
    ''' switches to "PUR" on the form in its current state.
    ''' </summary>
    Private Sub GSTItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        gstUtemwiseRep.MdiParent = Me
        gstUtemwiseRep.Trn_Type = "PUR"
        gstUtemwiseRep.Show()
        Panel1.Controls.Add(gstUtemwiseRep)
        gstUtemwiseRep.BringToFront()
        Shortcuts.SendToBack()
        gstUtemwiseRep.Location = New Point(0, 25)
        gstUtemwiseRep.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' This is the same as GSTBillToolStripMenuItem_Click except that Trn_Type is "PUR".
    ''' </summary>
    Private Sub GSTBillToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        gstBilltaxrepo.Close()
        gstBilltaxrepo.MdiParent = Me
        gstBilltaxrepo.Trn_Type = "PUR"
        gstBilltaxrepo.Show()
        Panel1.Controls.Add(gstBilltaxrepo)
        gstBilltaxrepo.BringToFront()
        Shortcuts.SendToBack()
        gstBilltaxrepo.Location = New Point(0, 25)
        gstBilltaxrepo.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' This shares gstUtemwiseRep with GSTItemToolStripMenuItem_Click and differs only in setting
    ''' Trn_Type to "SAL".
    ''' </summary>
    Private Sub GSTAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        gstUtemwiseRep.MdiParent = Me
        gstUtemwiseRep.Trn_Type = "SAL"
        gstUtemwiseRep.Show()
        Panel1.Controls.Add(gstUtemwiseRep)
        gstUtemwiseRep.BringToFront()
        Shortcuts.SendToBack()
        gstUtemwiseRep.Location = New Point(0, 25)
        gstUtemwiseRep.WindowState = FormWindowState.Normal
    End Sub
    Private Sub mnuCardMatser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCardMatser.Click
        BonusCard.MdiParent = Me
        BonusCard.Show()
        Panel1.Controls.Add(BonusCard)
        BonusCard.BringToFront()
        Shortcuts.SendToBack()
        BonusCard.Location = New Point(0, 25)
    End Sub

    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        frmCustSelect.MdiParent = Me
        frmCustSelect.Show()
        Panel1.Controls.Add(frmCustSelect)
        frmCustSelect.BringToFront()
        Shortcuts.SendToBack()
        frmCustSelect.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Only Shortcuts is sent back. No form is opened or brought forward.
    ''' </summary>
    Private Sub mnuAdvancedPrint_Click(sender As System.Object, e As System.EventArgs)
        Shortcuts.SendToBack()
    End Sub


End Class
