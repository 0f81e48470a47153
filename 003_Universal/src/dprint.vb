Imports System.Data.SqlClient
Imports System.Drawing.Printing
''' <summary>
''' Receipt of the MICROSOFT billing mode, drawn straight on the page of the default printer from
''' the lines the sales entry has staged in THERMALPRINT: company heading, bill number and date,
''' one line per item and the bill total. The form previews it; BTNFN prints it.
''' </summary>
Public Class dprint
    Dim con As New connection
    Dim com As New companyregisteration
    Public dt As New DataTable
    Dim dtcom As New DataTable

    Private Sub dprint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        loadreceipt()
        PrintPreviewControl1.InvalidatePreview()
    End Sub

    ''' <summary>
    ''' Prints the staged receipt once on the default printer.
    ''' </summary>
    Public Sub BTNFN()
        loadreceipt()
        PrintDocument1.Print()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        BTNFN()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lines of one item, rate and MRP merged, with quantities and totals added, and the company's
    ''' own details.
    ''' </summary>
    Sub loadreceipt()
        Dim da As New SqlDataAdapter("SELECT item,subcategory, rate, Mrp, SUM(qty) AS qty, SUM(total) AS total, billdate, billno, billtotal FROM THERMALPRINT GROUP BY subcategory, rate, Mrp, billdate, billno, billtotal, item", con.dupcon)
        dt = New DataTable
        da.Fill(dt)
        dtcom = com.fetchcompanydetails()
    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' A receipt roll 2.5 inches wide: 240 hundredths of an inch for heading and total, 15 for
        ' each line.
        PrintDocument1.DefaultPageSettings.PaperSize = New PaperSize("Receipt", 250, 240 + dt.Rows.Count * 15)
        PrintDocument1.DefaultPageSettings.Margins = New Margins(8, 8, 5, 5)
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim g As Graphics = e.Graphics
        Dim font8 As New Font("Calibri", 8, FontStyle.Regular)
        Dim font10B As New Font("Calibri", 10, FontStyle.Bold)
        Dim left As Integer = e.MarginBounds.Left
        Dim right As Integer = e.MarginBounds.Right
        Dim middle As Integer = (left + right) / 2
        Dim y As Integer = e.MarginBounds.Top + 5
        If dtcom.Rows.Count > 0 Then
            drawat(g, dtcom.Rows(0)(0).ToString, font10B, middle, y, 0.5)
            y += 18
            drawat(g, dtcom.Rows(0)(1).ToString.Replace(vbCrLf, ", "), font8, middle, y, 0.5)
            y += 14
            drawat(g, "Ph: " & dtcom.Rows(0)(2).ToString, font8, middle, y, 0.5)
            y += 18
        End If
        If dt.Rows.Count > 0 Then
            g.DrawString("Bill No: " & dt.Rows(0)("billno").ToString, font8, Brushes.Black, left, y)
            If Not IsDBNull(dt.Rows(0)("billdate")) Then
                drawat(g, CDate(dt.Rows(0)("billdate")).ToShortDateString, font8, right, y, 1)
            End If
            y += 14
        End If
        g.DrawString("Qty  Item", font8, Brushes.Black, left, y)
        drawat(g, "Rate", font8, right - 60, y, 1)
        drawat(g, "Total", font8, right, y, 1)
        y += 12
        g.DrawLine(Pens.Black, left, y, right, y)
        y += 3
        Dim total As Double = 0
        For Each r As DataRow In dt.Rows
            g.DrawString(r("qty").ToString & "  " & r("item").ToString, font8, Brushes.Black, left, y)
            drawat(g, Format(Val(r("rate").ToString), "0.00"), font8, right - 60, y, 1)
            drawat(g, Format(Val(r("total").ToString), "0.00"), font8, right, y, 1)
            total = total + Val(r("total").ToString)
            y += 15
        Next
        g.DrawLine(Pens.Black, left, y, right, y)
        y += 5
        drawat(g, "Total: " & Format(total, "0.00"), font10B, right, y, 1)
        y += 30
        drawat(g, "~ Thank you ~", font8, middle, y, 0.5)
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Draws the text with the given share of its width (0.5 centred, 1 right-aligned) before x,
    ''' measured here, as not every printer lays out aligned text itself.
    ''' </summary>
    Private Sub drawat(ByVal g As Graphics, ByVal text As String, ByVal font As Font, ByVal x As Single, ByVal y As Single, ByVal share As Single)
        g.DrawString(text, font, Brushes.Black, x - g.MeasureString(text, font).Width * share, y)
    End Sub
End Class
