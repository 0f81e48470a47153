' Handles small toggles on the sales entry form, opens a bonus withdrawal screen and prints
' receipts. The checkbox handlers swap captions, show or hide controls, or change the
' free-quantity choice. The bonus button sums the grid's bonus column and passes the remaining
' balance, customer name and invoice number to the payment-withdraw form, which is hosted inside
' the main window's panel. Receipts print in two ways: a WebBrowser loads a saved HTML file for
' the invoice and prints once it has loaded, and the PD print document draws a narrow slip from
' grouped THERMALPRINT rows. changelongpaper and PD_PrintPage both refill the shared dt1 table
' with the same grouped query.
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caption shows the current mode: "%" when checked and "Amt" when unchecked.
    ''' </summary>
    Private Sub chkinc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkinc.CheckedChanged
        If chkinc.Checked = True Then
            chkinc.Text = "%"
        Else
            chkinc.Text = "Amt"
        End If
    End Sub

    ''' <summary>
    ''' The caption switches between CPrice and SPrice so the user can see which price the checkbox
    ''' selects.
    ''' </summary>
    Private Sub chkprice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkprice.CheckedChanged
        If chkprice.Checked = True Then
            chkprice.Text = "CPrice"
        Else
            chkprice.Text = "SPrice"
        End If
    End Sub


    ''' <summary>
    ''' No Handles clause is attached here, so this runs only if it is wired up elsewhere; it moves
    ''' the form to (0, 25).
    ''' </summary>
    Private Sub Label51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' StartPosition only matters when a form is first shown, so the Location assignment is what
    ''' moves the form back to (0, 25).
    ''' </summary>
    Private Sub Form8SalesEntry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' The code label and its textbox are shown or hidden together.
    ''' </summary>
    Private Sub chkshowbarcode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkshowbarcode.CheckedChanged
        If chkshowbarcode.Checked = True Then
            lblcode.Visible = True
            txtcode.Visible = True
        Else
            lblcode.Visible = False
            txtcode.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Picks the second combo item when checked and the first otherwise, so cboFreeQty needs at
    ''' least two items or setting SelectedIndex throws.
    ''' </summary>
    Private Sub chkbonus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkbonus.CheckedChanged
        If chkbonus.Checked = True Then
            cboFreeQty.SelectedIndex = 1
        Else
            cboFreeQty.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Works out the unused bonus as currentbonus minus the bonus already entered in the grid, then
    ''' either reports it or hands it to the withdrawal form.
    ''' </summary>
    Private Sub btnpaybonus_Click(sender As System.Object, e As System.EventArgs) Handles btnpaybonus.Click
        Dim l As Integer = 0
        totbonus = 0
        ' Adds up colbonus over every grid row; for example, rows of 10 and 5 give a totbonus of
        ' 15.
        For l = 0 To dgviewitem.Rows.Count - 1
            totbonus = totbonus + dgviewitem.Rows(l).Cells("colbonus").Value
        Next
        ' With a zero balance only a message is shown, so a totbonus of 15 reports -15. Otherwise,
        ' with currentbonus at 40 and totbonus at 15, the withdrawal form receives 25.
        If currentbonus = 0 Then
            MsgBox("Your balance Bonus is " & Val(currentbonus - totbonus))
        Else
            ' The fields are set before Show so they are already in place when the form appears.
            Paymentwithdraw.MdiParent = UniversalMaster
            Paymentwithdraw.bonus = "yes"
            Paymentwithdraw.name = txtTo.Text.Trim.ToUpper
            Paymentwithdraw.totbonus = Val(currentbonus - totbonus)
            Paymentwithdraw.invno = txtInvoiceNo.Text
            Paymentwithdraw.Show()
            ' The form is hosted inside Panel1 of the main window, and Shortcuts is sent behind it
            ' so it does not cover the new form.
            UniversalMaster.Panel1.Controls.Add(Paymentwithdraw)
            Shortcuts.SendToBack()
            ' The location is set after the form is added to the panel, so (0, 25) is measured
            ' from the panel.
            Paymentwithdraw.Location = New Point(0, 25)
            Paymentwithdraw.WindowState = FormWindowState.Normal
        End If

    End Sub

    Private Sub btndprint1_Click(sender As System.Object, e As System.EventArgs) Handles btndprint1.Click
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Pressing Enter rebuilds the autocomplete lists for the route and then moves the cursor to
    ''' the customer field.
    ''' </summary>
    Private Sub txtroute_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtroute.KeyDown
        If e.KeyCode = Keys.Enter And e.KeyCode = Keys.Enter Then

            autocompleteclear()
            autocompletename_route()
            txtTo.Focus()
        End If
    End Sub
    ' Sub to print help page 
    Private Sub PrintHelpPage()

        ' Use a WebBrowser control to print the page 
        ' Let the webbrowser only perform the print

        Dim wbHelp As New WebBrowser()
        ' Printing has to wait until the page has loaded, so the print call is put off to the
        ' DocumentCompleted handler.
        AddHandler wbHelp.DocumentCompleted, AddressOf PrintDocument

        ' The path is built from the invoice number; for example, invoice 105 loads
        ' C:\PrintFiles\Print105.html.
        wbHelp.Url = New Uri("C:\PrintFiles\Print" + txtInvoiceNo.Text + ".html")

    End Sub
    ' The PrintDocument method is called when the webbrowser has completed loading the docment
    ' Issue the print command from this function 
    Private Sub PrintDocument(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs)
        ' wbHelp is a local variable in PrintHelpPage, so the browser is reached here through
        ' sender.
        CType(sender, WebBrowser).Print()
        CType(sender, WebBrowser).Dispose()
    End Sub
    ''' <summary>
    ''' Passes the form's con1 and trans through so that the activity row is written as part of the
    ''' transaction that is already open, and returns the value SalesFunctions gives back.
    ''' </summary>
    Public Function insertactivitydetailsWithTrans(ByVal adate As Date, ByVal atime As String, ByVal who As String, _
                                                   ByVal purpose As String, ByVal activity As String, ByVal code As String, ByVal amount As Double, ByVal company As String) As Integer
        Return SalesFunctions.insertactivitydetailsWithTrans(adate, atime, who, purpose, activity, code, amount, company, con1, trans)
    End Function

    ''' <summary>
    ''' Sets longpaper to 15 per grouped row plus a fixed 240; for example, 8 rows give 360.
    ''' </summary>
    Public Sub changelongpaper()
        Dim da, da1 As New SqlDataAdapter
        Dim str As String
        ' Grouping by every column that is not summed merges repeated lines for the same item,
        ' rate, MRP and bill into one line with summed qty and total.
        str = "SELECT        item,subcategory, rate, Mrp, SUM(qty) AS qty, SUM(total) AS total, billdate, billno, billtotal,discount,totdiscount,CESS_NEW,CU_GST FROM            THERMALPRINT GROUP BY " & _
        "subcategory, rate, Mrp, billdate, billno, billtotal,discount,totdiscount,item,CESS_NEW,cu_gst"
        da = New SqlDataAdapter(str, con.dupcon)
        dt1 = New DataTable
        da.Fill(dt1)
        longpaper = 0
        longpaper = dt1.Rows.Count * 15
        longpaper += 240

    End Sub

    ''' <summary>
    ''' Each print job starts with a new 250 x 500 custom page, which replaces the previous
    ''' DefaultPageSettings, margins included.
    ''' </summary>
    Public Sub PD_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PD.BeginPrint
        ' Set the page size
        Dim pageSetup As New PageSettings()
        pageSetup.PaperSize = New PaperSize("Custom", 250, 500)
        PD.DefaultPageSettings = pageSetup
    End Sub

    Public Sub PD_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PD.PrintPage
        scalepage(sender, e)

        'Print Details
        Dim Font8 As New Font("Calibri", 8, FontStyle.Regular)
        Dim Font10 As New Font("Calibri", 10, FontStyle.Regular)
        Dim Font10B As New Font("Calibri", 10, FontStyle.Bold)
        Dim Font14B As New Font("Calibri", 14, FontStyle.Bold)
        Dim X = PD.DefaultPageSettings.Margins.Left
        ' For the 250-wide page, middle is 125, and the centred strings drawn with sf1 are
        ' anchored there.
        Dim middle As Integer = PD.DefaultPageSettings.PaperSize.Width / 2

        'Line Endings
        Dim lineEndingFar = PD.DefaultPageSettings.PaperSize.Width
        ' Far alignment makes a string end at its x position, so the prices and totals drawn at
        ' lineEndingFar line up against the right edge at 250.
        Dim sf = New StringFormat() With {.Alignment = StringAlignment.Far}

        'Text Particulars

        Dim L As String = "****************************************************************"
        Dim str As String


        Dim sf1 = New StringFormat() With {.Alignment = StringAlignment.Center}


        Dim da3, da4 As New SqlDataAdapter
        ' This is the same grouped query as in changelongpaper, so the row count matches the
        ' length that was worked out there.
        str = "SELECT        item,subcategory, rate, Mrp, SUM(qty) AS qty, SUM(total) AS total, billdate, billno, billtotal,discount,totdiscount,CESS_NEW,CU_GST FROM            THERMALPRINT GROUP BY " & _
        "subcategory, rate, Mrp, billdate, billno, billtotal,discount,totdiscount,item,CESS_NEW,cu_gst"
        da3 = New SqlDataAdapter(str, con.dupcon)
        dt1 = New DataTable
        da3.Fill(dt1)
        e.Graphics.DrawString("New York Street 15 Avenue", Font10, Brushes.Black, middle, 40, sf1)
        e.Graphics.DrawString("Tel +1555010100", Font10, Brushes.Black, middle, 55, sf1)
        e.Graphics.DrawString("Invoice ID", Font8, Brushes.Black, 0, 75)
        e.Graphics.DrawString(":", Font8, Brushes.Black, 50, 75)
        e.Graphics.DrawString("DRW8555RE", Font8, Brushes.Black, 70, 75)
        e.Graphics.DrawString("Cashier", Font8, Brushes.Black, 0, 85)
        e.Graphics.DrawString(":", Font8, Brushes.Black, 50, 85)
        e.Graphics.DrawString("Steve Jobs", Font8, Brushes.Black, 70, 85)
        e.Graphics.DrawString("08/17/2021 | 15.34", Font8, Brushes.Black, 0, 95)
        e.Graphics.DrawString("Qty", Font8, Brushes.Black, 0, 110)
        e.Graphics.DrawString("Item", Font8, Brushes.Black, 25, 110)
        e.Graphics.DrawString("Price", Font8, Brushes.Black, 180, 110, sf)
        e.Graphics.DrawString("Total", Font8, Brushes.Black, lineEndingFar, 110, sf)
        e.Graphics.DrawString(L, Font8, Brushes.Black, 0, 120)

        Dim s As Integer = 0
        Dim addspace As Integer
        Dim price As Long
        ' Each pass adds 15 to addspace before drawing, so the first line is at y 130 and the next
        ' at 145. With 3 rows, s runs from 0 to 3, which makes four passes and leaves addspace at
        ' 60.
        For s = 0 To dt1.Rows.Count
            addspace += 15

            e.Graphics.DrawString("Company", Font8, Brushes.Black, 0, 115 + addspace)
            e.Graphics.DrawString("Address", Font8, Brushes.Black, 25, 115 + addspace)
            e.Graphics.DrawString(price.ToString("##,##0"), Font8, Brushes.Black, lineEndingFar, 115 + addspace, sf)

        Next

        ' The footer starts 30 below the last row's offset; with addspace at 60, Y is 205.
        Dim Y As Integer = 145 + addspace

        'Change total to his system
        sumprice()

        e.Graphics.DrawString(L, Font8, Brushes.Black, 0, Y)
        ' The footer lines are placed relative to Y: the totals at +10, the thank-you line at +70
        ' and the store line at +85.
        e.Graphics.DrawString("Total: " & Format(t_price, "##,##0"), Font10B, Brushes.Black, lineEndingFar, 10 + Y, sf)
        e.Graphics.DrawString(t_qty, Font10B, Brushes.Black, 0, 10 + Y)
        e.Graphics.DrawString("~ Thanks for shopping ~", Font10, Brushes.Black, middle, 70 + Y, sf1)
        e.Graphics.DrawString("~ Selberel Store ~", Font10, Brushes.Black, middle, 85 + Y, sf1)
    End Sub
    Public Sub sumprice()

    End Sub

    ''' <summary>
    ''' Only shows the dprint form; Button2 does the same.
    ''' </summary>
    Public Sub GETMICROSOFTTHERMAL()
        dprint.Show()

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        dprint.Show()

    End Sub
End Class
