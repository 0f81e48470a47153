' Menu click handlers on the main window that open entry, account, report and search forms inside
' it. Several handlers read the company's business type from column 9 of the first row returned by
' op.selecttype(com.fetch_company()) and choose which form to open from that value. Most opened
' forms become MDI children, are added to Panel1, are brought in front of Shortcuts, are placed at
' (0, 25) and are set to the Normal state.
Imports DevComponents.DotNetBar
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.Data.Sql
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms

Partial Public Class UniversalMaster
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Item Master"
    Private Sub ItemMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemMasterToolStripMenuItem.Click
        ' Rows(0) requires the lookup to return at least one row; with an empty table this line
        ' throws before any form opens.
        Dim srchds As New DataTable
        srchds = (op.selecttype(com.fetch_company()))
        ' These comparisons are exact and case-sensitive, unlike the MANGO checks elsewhere, which
        ' use ToUpper. For example, "WOOD" opens ItemsMaster without the barcode button, while
        ' "wood" or "GROCERY" opens ItemsMasterBarcode.
        If srchds.Rows(0).Item(9) = "BATCHCODE" Or srchds.Rows(0).Item(9) = "WOOD" Or srchds.Rows(0).Item(9) = "TEXTILE" Or srchds.Rows(0).Item(9) = "BATTERY" Or srchds.Rows(0).Item(9) = "COMPUTER" Then
            ItemsMaster.MdiParent = Me
            If srchds.Rows(0).Item(9) = "COMPUTER" Then
                ' ItemsMaster is a shared default instance, so the button's visibility is set
                ' again on every click rather than relying on its state from a previous opening.
                ItemsMaster.btnbarcode.Visible = True
            Else
                ItemsMaster.btnbarcode.Visible = False
            End If
            ItemsMaster.Show()
            ' Adding the form to Panel1 makes it appear within the panel, and the following steps
            ' keep it in front of the Shortcuts panel.
            Panel1.Controls.Add(ItemsMaster)
            ItemsMaster.BringToFront()
            Shortcuts.SendToBack()
            ' The 25-pixel vertical offset places the form just below the top of the panel.
            ItemsMaster.Location = New Point(0, 25)
            ItemsMaster.WindowState = FormWindowState.Normal
        Else
            ItemsMasterBarcode.MdiParent = Me
            ItemsMasterBarcode.Show()
            Panel1.Controls.Add(ItemsMasterBarcode)
            ItemsMasterBarcode.BringToFront()
            Shortcuts.SendToBack()
            ItemsMasterBarcode.Location = New Point(0, 25)
            ItemsMasterBarcode.WindowState = FormWindowState.Normal
        End If
     
    End Sub
#End Region


#Region "PurchaseEntry"
    Private Sub PurchaseEntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseEntryToolStripMenuItem.Click
        Dim srchds As New DataTable
        srchds = (op.selecttype(com.fetch_company()))

        ' COMPUTER always opens PurchaseEntry_computer, but BATTERY does so only when billing_mode
        ' is "NORMAL". Because And evaluates both operands, the billing_mode column is read for
        ' every type. For example, BATTERY with any other billing mode falls through to
        ' PurchaseEntry.
        If srchds.Rows(0).Item(9) = "COMPUTER" Or (srchds.Rows(0).Item(9) = "BATTERY" And srchds.Rows(0).Item("billing_mode") = "NORMAL") Then
            PurchaseEntry_computer.MdiParent = Me
            PurchaseEntry_computer.Show()
            Panel1.Controls.Add(PurchaseEntry_computer)
            PurchaseEntry_computer.BringToFront()
            Shortcuts.SendToBack()
            PurchaseEntry_computer.Location = New Point(0, 25)
            PurchaseEntry_computer.WindowState = FormWindowState.Normal
        Else
            ' ToUpper makes this check case-insensitive, so "Mango" and "mango" both select
            ' MangoPurchase.
            If srchds.Rows(0).Item(9).ToString.ToUpper = "MANGO" Then
                MangoPurchase.MdiParent = Me
                MangoPurchase.Show()
                Panel1.Controls.Add(MangoPurchase)
                MangoPurchase.BringToFront()
                Shortcuts.SendToBack()
                MangoPurchase.Location = New Point(0, 25)
                MangoPurchase.WindowState = FormWindowState.Normal
            Else
                PurchaseEntry.MdiParent = Me
                PurchaseEntry.Show()
                Panel1.Controls.Add(PurchaseEntry)
                PurchaseEntry.BringToFront()
                Shortcuts.SendToBack()
                PurchaseEntry.Location = New Point(0, 25)
                PurchaseEntry.WindowState = FormWindowState.Normal
            End If
        End If
    End Sub

    Private Sub PurchaseSearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region

    Private Sub PurchaseAccountToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseAccountToolStripMenuItem.Click
        Dim srchds As New DataTable
        srchds = (op.selecttype(com.fetch_company()))
        If srchds.Rows(0).Item(9).ToString.ToUpper = "MANGO" Then
        Else
        End If
        ' PurchaseAccountNew opens the same way whatever the type check above returned.
        PurchaseAccountNew.MdiParent = Me
        PurchaseAccountNew.Show()
        Panel1.Controls.Add(PurchaseAccountNew)
        PurchaseAccountNew.BringToFront()
        Shortcuts.SendToBack()
        PurchaseAccountNew.Location = New Point(0, 25)
        PurchaseAccountNew.WindowState = FormWindowState.Normal
    End Sub

    Private Sub StockReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockReportToolStripMenuItem.Click
        ' StockReport opens without consulting the company type.
        StockReport.MdiParent = Me
        StockReport.Show()
        Panel1.Controls.Add(StockReport)
        StockReport.BringToFront()
        Shortcuts.SendToBack()
        StockReport.Location = New Point(0, 25)
        StockReport.WindowState = FormWindowState.Normal
    End Sub


#Region "Sales Entry"
    Private Sub SalesEntrToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesEntrToolStripMenuItem.Click
        Dim srchds As New DataTable
        srchds = (op.selecttype(com.fetch_company()))
        If srchds.Rows(0).Item(9).ToString.ToUpper = "MANGO" Then
            Try
                ' The Try block turns any failure while opening or placing MangoSales into a
                ' message box instead of an unhandled exception.
                MangoSales.MdiParent = Me
                MangoSales.Show()
                Panel1.Controls.Add(MangoSales)
                MangoSales.BringToFront()
                Shortcuts.SendToBack()
                MangoSales.Location = New Point(0, 25)
                MangoSales.WindowState = FormWindowState.Normal
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        Else
            Try
                ' A new Form8SalesEntry is created on each click, so repeated clicks open separate
                ' sales windows. This differs from the shared default instances used elsewhere.
                Dim frm As New Form8SalesEntry
                ' TrnType is set before Show so the value is already in place when the form loads.
                frm.TrnType = "R"
                frm.MdiParent = Me
                frm.Show()
                Panel1.Controls.Add(frm)
                Shortcuts.SendToBack()
                frm.Location = New Point(0, 25)
                frm.WindowState = FormWindowState.Normal
            Catch ex As Exception
                ' As in the mango branch, any failure here is reported to the user and the main
                ' window stays visible.
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub
#End Region

    Private Sub SalesSearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The search and return handlers below reuse default instances. They are neither added to
        ' Panel1 nor placed in front of Shortcuts.
        salessearch.MdiParent = Me
        salessearch.Show()
        salessearch.Location = New Point(0, 25)
        salessearch.WindowState = FormWindowState.Normal
    End Sub

    Private Sub BySupplierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        searchbysupplier.MdiParent = Me
        searchbysupplier.Show()
        searchbysupplier.Location = New Point(0, 25)
        searchbysupplier.WindowState = FormWindowState.Normal
    End Sub

    Private Sub InvoiceReturnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        invoicereturnnew.MdiParent = Me
        invoicereturnnew.Show()
        invoicereturnnew.Location = New Point(0, 25)
        invoicereturnnew.WindowState = FormWindowState.Normal
    End Sub


    Private Sub BySupplierToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This does the same as BySupplierToolStripMenuItem_Click and opens the same
        ' searchbysupplier instance.
        searchbysupplier.MdiParent = Me
        searchbysupplier.Show()
        searchbysupplier.Location = New Point(0, 25)
        searchbysupplier.WindowState = FormWindowState.Normal
    End Sub
End Class
