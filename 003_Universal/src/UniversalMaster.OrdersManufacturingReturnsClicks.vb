' Menu click handlers on the main MDI window that open the order, manufacturing, return, tax and
' accounts screens inside it. Most handlers follow one sequence: make this window the MDI parent,
' set any mode property such as TrnType, call Show, move the form into Panel1, bring it to the
' front, push the Shortcuts panel behind it, and pin it at (0, 25) in the normal window state.
' Most of the forms are referenced through their VB default instances, so a repeated click reuses
' and re-fronts the same form instead of opening a second copy. A few handlers choose which form
' to open from the company row returned by op.selecttype(com.fetch_company), and the tax reports
' also use the GST status from load_GST_Status.
Imports Universal.DT_APPAREL
Imports OnBarcode.Barcode
Imports System.Drawing.Printing
Partial Public Class UniversalMaster
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Picks one of two sales-order screens from the company record. If the tenth column of the
    ''' first returned row reads MANGO, PreMangoSales opens; the value is upper-cased first, so the
    ''' test ignores case. Any other value opens the shared PurchaseSaleOrder form in sales mode.
    ''' </summary>
    Private Sub SalesOrderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesOrderToolStripMenuItem.Click
        Dim dtr As New DataTable
        dtr = op.selecttype(com.fetch_company)

        ' The lookup and the row index sit outside the Try, so a company query that returns no
        ' rows throws here rather than being caught below.
        If dtr.Rows(0)(9).ToString.ToUpper = "MANGO" Then
            ' Exceptions raised while the Mango screen opens are caught and discarded, so the
            ' click then has no visible result; the Else branch has no such guard.
            Try
                PreMangoSales.MdiParent = Me
                PreMangoSales.Show()
                ' Adding the child to Panel1 after Show places it inside that panel, where
                ' BringToFront and Shortcuts.SendToBack then settle which control is on top.
                Panel1.Controls.Add(PreMangoSales)
                PreMangoSales.BringToFront()
                Shortcuts.SendToBack()

                ' Puts the form 25 pixels below the top of its container, the position every
                ' handler here uses.
                PreMangoSales.Location = New Point(0, 25)
            Catch ex As Exception

            End Try
        Else
            PurchaseSaleOrder.MdiParent = Me
            ' TrnType is assigned before Show, so the value is already set when the form first
            ' loads; SAL here, PUR or MAN elsewhere, picks the mode of the same shared form.
            PurchaseSaleOrder.TrnType = "SAL"
            PurchaseSaleOrder.Show()

            Panel1.Controls.Add(PurchaseSaleOrder)
            PurchaseSaleOrder.BringToFront()
            Shortcuts.SendToBack()

            PurchaseSaleOrder.Location = New Point(0, 25)
        End If

    End Sub


    ''' <summary>
    ''' The purchase and sales order reports share the OrderReport default instance; only the
    ''' TrnType value differs between this handler and the next one.
    ''' </summary>
    Private Sub PurchaseToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseToolStripMenuItem2.Click
        OrderReport.MdiParent = Me
        OrderReport.TrnType = "PUR"
        OrderReport.Show()

        Panel1.Controls.Add(OrderReport)
        OrderReport.BringToFront()
        Shortcuts.SendToBack()

        OrderReport.Location = New Point(0, 25)
        ' Normal state is restored because a fixed Location only takes visible effect on a window
        ' that is neither maximized nor minimized, for example one left maximized on an earlier
        ' visit.
        OrderReport.WindowState = FormWindowState.Normal

    End Sub

    Private Sub SalesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesToolStripMenuItem1.Click
        OrderReport.MdiParent = Me
        ' OrderReport is reused, so moving from the purchase report to this one changes TrnType on
        ' a form that may already be loaded; its Load handler does not run a second time for an
        ' open instance.
        OrderReport.TrnType = "SAL"
        OrderReport.Show()

        Panel1.Controls.Add(OrderReport)
        OrderReport.BringToFront()
        Shortcuts.SendToBack()

        OrderReport.Location = New Point(0, 25)
        OrderReport.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' The AMC customers menu item is wired by its Handles clause to open Staff_Salary.
    ''' </summary>
    Private Sub AmcCustomersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AmcCustomersToolStripMenuItem.Click
        Staff_Salary.MdiParent = Me
        Staff_Salary.Show()

        Panel1.Controls.Add(Staff_Salary)
        Staff_Salary.BringToFront()
        Shortcuts.SendToBack()

        Staff_Salary.Location = New Point(0, 25)

    End Sub

    Private Sub ManuFacturingOrderToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PurchaseSaleOrder.MdiParent = Me
        PurchaseSaleOrder.TrnType = "MAN"
        PurchaseSaleOrder.lblCategory.Visible = True
        PurchaseSaleOrder.cmbCatgeory.Visible = True
        PurchaseSaleOrder.Show()
        PurchaseSaleOrder.Text = "Manufacturing Order"

        PurchaseSaleOrder.Location = New Point(0, 25)
        PurchaseSaleOrder.WindowState = FormWindowState.Normal

        PurchaseSaleOrder.btnProcess.Visible = False
        PurchaseSaleOrder.btnCancel.Visible = False
        PurchaseSaleOrder.cmbDist.DropDownStyle = ComboBoxStyle.Simple
        PurchaseSaleOrder.btnPrint.Enabled = False
    End Sub


    ''' <summary>
    ''' Opens productmaster with the standard sequence; Normal state is set last so the fixed
    ''' position takes effect.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click

        productmaster.MdiParent = Me
        productmaster.Show()

        Panel1.Controls.Add(productmaster)
        productmaster.BringToFront()
        Shortcuts.SendToBack()

        productmaster.Location = New Point(0, 25)
        productmaster.WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' Manufacturing orders use the separate ManufactOrder form in MAN mode. The category label and
    ''' combo box are shown before Show, and the advance fields and caption are set afterwards.
    ''' </summary>
    Private Sub ManuFacturingOrderToolStripMenuItem_Click_2(ByVal sender As Object, ByVal e As System.EventArgs) Handles ManuFacturingOrderToolStripMenuItem.Click
        ManufactOrder.MdiParent = Me
        ManufactOrder.TrnType = "MAN"
        ManufactOrder.lblCategory.Visible = True
        ManufactOrder.cmbCatgeory.Visible = True
        ManufactOrder.Show()

        Panel1.Controls.Add(ManufactOrder)
        ManufactOrder.BringToFront()
        Shortcuts.SendToBack()

        ManufactOrder.Location = New Point(0, 25)
        ManufactOrder.WindowState = FormWindowState.Normal
        ' These assignments follow Show, so they override any values the form's Load handler gave
        ' the same controls.
        ManufactOrder.lblAdvance.Visible = True
        ManufactOrder.txtAdvance.Visible = True
        ManufactOrder.Text = "Manufacturing Order"
    End Sub

    ''' <summary>
    ''' Opens the manufacturing items screen with the standard open sequence.
    ''' </summary>
    Private Sub ManufacturingToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManufacturingToolStripMenuItem.Click

        ManufacturingItems.MdiParent = Me
        ManufacturingItems.Show()

        Panel1.Controls.Add(ManufacturingItems)
        ManufacturingItems.BringToFront()
        Shortcuts.SendToBack()

        ManufacturingItems.Location = New Point(0, 25)
        ManufacturingItems.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Manufactured stock entry opens ManufacturingStock in the same way; only the form instance
    ''' differs.
    ''' </summary>
    Private Sub ManufacturedStockEntryToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManufacturedStockEntryToolStripMenuItem.Click

        ManufacturingStock.MdiParent = Me
        ManufacturingStock.Show()

        Panel1.Controls.Add(ManufacturingStock)
        ManufacturingStock.BringToFront()
        Shortcuts.SendToBack()

        ManufacturingStock.Location = New Point(0, 25)
        ManufacturingStock.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' MOrderReport here and ManuFactRepo below open with the same steps and differ only in which
    ''' default instance is shown.
    ''' </summary>
    Private Sub ManufacturingREportToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManufacturingREportToolStripMenuItem.Click
        MOrderReport.MdiParent = Me
        MOrderReport.Show()

        Panel1.Controls.Add(MOrderReport)
        MOrderReport.BringToFront()
        Shortcuts.SendToBack()

        MOrderReport.Location = New Point(0, 25)
        MOrderReport.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ToolStripMenuItem3_Click_2(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ManuFactRepo.MdiParent = Me
        ManuFactRepo.Show()

        Panel1.Controls.Add(ManuFactRepo)
        ManuFactRepo.BringToFront()
        Shortcuts.SendToBack()

        ManuFactRepo.Location = New Point(0, 25)
        ManuFactRepo.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' SearchByQty is reused across clicks, so any search state it holds stays in place until that
    ''' form itself clears it.
    ''' </summary>
    Private Sub SearchByQuantityToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchByQuantityToolStripMenuItem.Click
        SearchByQty.MdiParent = Me
        SearchByQty.Show()

        Panel1.Controls.Add(SearchByQty)
        SearchByQty.BringToFront()
        Shortcuts.SendToBack()

        SearchByQty.Location = New Point(0, 25)
        SearchByQty.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens ManufacturedStockReport, reusing the open instance if there is one.
    ''' </summary>
    Private Sub ManufacturedStockReportToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManufacturedStockReportToolStripMenuItem.Click
        ManufacturedStockReport.MdiParent = Me
        ManufacturedStockReport.Show()

        Panel1.Controls.Add(ManufacturedStockReport)
        ManufacturedStockReport.BringToFront()
        Shortcuts.SendToBack()

        ManufacturedStockReport.Location = New Point(0, 25)
        ManufacturedStockReport.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' The manufacturing-unit stock screen uses the standard open sequence.
    ''' </summary>
    Private Sub ManufaturingUnitStockToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManufaturingUnitStockToolStripMenuItem.Click
        Manufacturing_Unit_Stock.MdiParent = Me
        Manufacturing_Unit_Stock.Show()

        Panel1.Controls.Add(Manufacturing_Unit_Stock)
        Manufacturing_Unit_Stock.BringToFront()
        Shortcuts.SendToBack()

        Manufacturing_Unit_Stock.Location = New Point(0, 25)
        Manufacturing_Unit_Stock.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' The Purchase Report menu item opens ShortPriceInPurchase.
    ''' </summary>
    Private Sub PurchaseReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseReportToolStripMenuItem.Click
        ShortPriceInPurchase.MdiParent = Me
        ShortPriceInPurchase.Show()

        Panel1.Controls.Add(ShortPriceInPurchase)
        ShortPriceInPurchase.BringToFront()
        Shortcuts.SendToBack()

        ShortPriceInPurchase.Location = New Point(0, 25)
        ShortPriceInPurchase.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens the purchase return entry form through its default instance.
    ''' </summary>
    Private Sub PurchaseReturnToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseReturnToolStripMenuItem1.Click
        PurchaseEntryReturn.MdiParent = Me
        PurchaseEntryReturn.Show()

        Panel1.Controls.Add(PurchaseEntryReturn)
        PurchaseEntryReturn.BringToFront()
        Shortcuts.SendToBack()

        PurchaseEntryReturn.Location = New Point(0, 25)
        PurchaseEntryReturn.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Unlike the other handlers, this one creates a new Form8SalesReturnEntry on each click, so
    ''' repeated clicks open separate return windows, each with TrnType R set before Show.
    ''' </summary>
    Private Sub SalesReturnToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesReturnToolStripMenuItem1.Click
        Dim sreturn As New Form8SalesReturnEntry
        sreturn.TrnType = "R"
        sreturn.MdiParent = Me
        sreturn.Show()
        Panel1.Controls.Add(sreturn)
        Shortcuts.SendToBack()

        sreturn.Location = New Point(0, 25)
        sreturn.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Purchase return search opens PurchaseReturnSearch1 with the standard steps.
    ''' </summary>
    Private Sub PurchaseReturnSearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseReturnSearchToolStripMenuItem.Click
        PurchaseReturnSearch1.MdiParent = Me
        PurchaseReturnSearch1.Show()

        Panel1.Controls.Add(PurchaseReturnSearch1)
        PurchaseReturnSearch1.BringToFront()
        Shortcuts.SendToBack()

        PurchaseReturnSearch1.Location = New Point(0, 25)
        PurchaseReturnSearch1.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Sales return search opens SalesReturnSearchNew the same way.
    ''' </summary>
    Private Sub SalesReturnSearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesReturnSearchToolStripMenuItem.Click
        SalesReturnSearchNew.MdiParent = Me
        SalesReturnSearchNew.Show()

        Panel1.Controls.Add(SalesReturnSearchNew)
        SalesReturnSearchNew.BringToFront()
        Shortcuts.SendToBack()

        SalesReturnSearchNew.Location = New Point(0, 25)
        SalesReturnSearchNew.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ByPercentageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        taxsearch.MdiParent = Me
        taxsearch.Show()
        taxsearch.Location = New Point(0, 25)
        taxsearch.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' The purchase-side By Tax item opens taxsearch inside Panel1.
    ''' </summary>
    Private Sub ByTaxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByTaxToolStripMenuItem.Click
        taxsearch.MdiParent = Me
        taxsearch.Show()

        Panel1.Controls.Add(taxsearch)
        taxsearch.BringToFront()
        Shortcuts.SendToBack()
        taxsearch.Location = New Point(0, 25)
        taxsearch.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ByAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByAllToolStripMenuItem.Click
        ' The GST status is reloaded into the shared GST field on every click, so a change to that
        ' setting applies the next time this menu is used. A non-empty status leads to the GST
        ' itemwise report, subject to the company check; an empty status leads to
        ' TaxReportItemwise.
        GST = load_GST_Status()
        If GST <> "" Then
            Dim dtr As New DataTable
            dtr = op.selecttype(com.fetch_company)
            If dtr.Rows(0)(9).ToString.ToUpper = "MANGO" Then

            Else
                gstUtemwiseRep.MdiParent = Me
                ' Trn_Type is set before Show so the GST itemwise report loads in purchase mode.
                gstUtemwiseRep.Trn_Type = "PUR"
                gstUtemwiseRep.Show()

                Panel1.Controls.Add(gstUtemwiseRep)
                gstUtemwiseRep.BringToFront()
                Shortcuts.SendToBack()
                gstUtemwiseRep.Location = New Point(0, 25)
                gstUtemwiseRep.WindowState = FormWindowState.Normal
            End If

        Else
            ' Closing first disposes the current default instance, so the next reference creates a
            ' fresh TaxReportItemwise whose load runs again with Trn_Type PUR. Without this, an
            ' instance already open would not reload for the new type.
            TaxReportItemwise.Close()
            TaxReportItemwise.MdiParent = Me
            TaxReportItemwise.Trn_Type = "PUR"
            TaxReportItemwise.Show()

            Panel1.Controls.Add(TaxReportItemwise)
            TaxReportItemwise.BringToFront()
            Shortcuts.SendToBack()
            TaxReportItemwise.Location = New Point(0, 25)
            TaxReportItemwise.WindowState = FormWindowState.Normal
        End If

    End Sub

    ''' <summary>
    ''' Sales counterpart of the handler above. A MANGO company with a GST status gets
    ''' purchasebyitemsearch with trans_type SAL, other companies get gstUtemwiseRep, and an empty
    ''' status gets TaxReportItemwise, each set to SAL. Here the company row is fetched before the
    ''' GST test, so that query runs even when the status is empty.
    ''' </summary>
    Private Sub ByAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByAllToolStripMenuItem1.Click
        GST = load_GST_Status()
        Dim dtr As New DataTable
        dtr = op.selecttype(com.fetch_company)
        If GST <> "" Then
            If dtr.Rows(0)(9).ToString.ToUpper = "MANGO" Then
                purchasebyitemsearch.MdiParent = Me
                purchasebyitemsearch.trans_type = "SAL"
                purchasebyitemsearch.Show()
                Panel1.Controls.Add(purchasebyitemsearch)
                purchasebyitemsearch.BringToFront()
                Shortcuts.SendToBack()
                purchasebyitemsearch.Location = New Point(0, 25)
                purchasebyitemsearch.WindowState = FormWindowState.Normal
            Else
                gstUtemwiseRep.MdiParent = Me
                gstUtemwiseRep.Trn_Type = "SAL"
                gstUtemwiseRep.Show()

                Panel1.Controls.Add(gstUtemwiseRep)
                gstUtemwiseRep.BringToFront()
                Shortcuts.SendToBack()
                gstUtemwiseRep.Location = New Point(0, 25)
                gstUtemwiseRep.WindowState = FormWindowState.Normal
            End If
        Else
            ' Same close-and-recreate step as in the purchase handler, so moving between the
            ' purchase and sales itemwise reports reloads the form under the new Trn_Type.
            TaxReportItemwise.Close()
            TaxReportItemwise.MdiParent = Me
            TaxReportItemwise.Trn_Type = "SAL"
            TaxReportItemwise.Show()

            Panel1.Controls.Add(TaxReportItemwise)
            TaxReportItemwise.BringToFront()
            Shortcuts.SendToBack()
            TaxReportItemwise.Location = New Point(0, 25)
            TaxReportItemwise.WindowState = FormWindowState.Normal
        End If

    End Sub

    ''' <summary>
    ''' SalesTaxSearch is the sales-side tax search; its purchase-side menu item opens taxsearch
    ''' instead.
    ''' </summary>
    Private Sub ByTaxToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByTaxToolStripMenuItem1.Click
        SalesTaxSearch.MdiParent = Me
        SalesTaxSearch.Show()

        Panel1.Controls.Add(SalesTaxSearch)
        SalesTaxSearch.BringToFront()
        Shortcuts.SendToBack()
        SalesTaxSearch.Location = New Point(0, 25)
        SalesTaxSearch.WindowState = FormWindowState.Normal

    End Sub

    Private Sub StockValueToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockValueToolStripMenuItem1.Click
        FxStockValue.MdiParent = Me
        FxStockValue.Show()

        Panel1.Controls.Add(FxStockValue)
        FxStockValue.BringToFront()
        Shortcuts.SendToBack()
        ' Setting MaximizeBox to False after Show removes the maximize button, so the user cannot
        ' maximize the stock value window away from its fixed position.
        FxStockValue.MaximizeBox = False
        FxStockValue.Location = New Point(0, 25)
        FxStockValue.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Trial balance, capital account and opening fixed assets each open their own form with the
    ''' standard sequence.
    ''' </summary>
    Private Sub TralBalanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TralBalanceToolStripMenuItem.Click
        Fx_TrialBalance.MdiParent = Me
        Fx_TrialBalance.Show()

        Panel1.Controls.Add(Fx_TrialBalance)
        Fx_TrialBalance.BringToFront()
        Shortcuts.SendToBack()

        Fx_TrialBalance.Location = New Point(0, 25)
        Fx_TrialBalance.WindowState = FormWindowState.Normal
    End Sub

    Private Sub CapitalAccountToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CapitalAccountToolStripMenuItem.Click
        FxCapitalAccount.MdiParent = Me
        FxCapitalAccount.Show()

        Panel1.Controls.Add(FxCapitalAccount)
        FxCapitalAccount.BringToFront()
        Shortcuts.SendToBack()

        FxCapitalAccount.Location = New Point(0, 25)
        FxCapitalAccount.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' The Opening Fixed Assets menu item opens FxOpeningStock.
    ''' </summary>
    Private Sub OpeningFixedAssetsToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpeningFixedAssetsToolStripMenuItem.Click
        FxOpeningStock.MdiParent = Me
        FxOpeningStock.Show()

        Panel1.Controls.Add(FxOpeningStock)
        FxOpeningStock.BringToFront()
        Shortcuts.SendToBack()

        FxOpeningStock.Location = New Point(0, 25)
        FxOpeningStock.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' FxCapitalInterest opens in ADD mode and is then relabelled for interest on capital.
    ''' </summary>
    Private Sub CapitalInterestToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CapitalInterestToolStripMenuItem.Click
        FxCapitalInterest.MdiParent = Me
        FxCapitalInterest.Trn_Type = "ADD"
        FxCapitalInterest.Show()

        Panel1.Controls.Add(FxCapitalInterest)
        FxCapitalInterest.BringToFront()
        Shortcuts.SendToBack()
        ' The caption, lblCap, lblAmtTYpe text and its position are all set after Show, so they
        ' replace whatever the form's Load step put there.
        FxCapitalInterest.Text = "Interest On Capital"
        FxCapitalInterest.lblCap.Text = "Interest On Capital"
        FxCapitalInterest.Location = New Point(0, 25)
        FxCapitalInterest.lblAmtTYpe.Text = "Capital :"
        ' Moves the amount-type label to x 275, y 80 within the form, so that the changed label
        ' text sits where this screen expects it.
        FxCapitalInterest.lblAmtTYpe.Location = New Point(275, 80)
        FxCapitalInterest.WindowState = FormWindowState.Normal
    End Sub

End Class
