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
        scalepage(sender, e)
        Dim g As Graphics = e.Graphics
        Dim font8 As New Font("Calibri", 8, FontStyle.Regular)
        Dim font10B As New Font("Calibri", 10, FontStyle.Bold)
        Dim left As Integer = e.MarginBounds.Left
        Dim right As Integer = e.MarginBounds.Right
        Dim middle As Integer = (left + right) / 2
        Dim y As Integer = e.MarginBounds.Top + 5
        Dim far As New StringFormat With {.Alignment = StringAlignment.Far}
        Dim centre As New StringFormat With {.Alignment = StringAlignment.Center}
        If dtcom.Rows.Count > 0 Then
            g.DrawString(dtcom.Rows(0)(0).ToString, font10B, Brushes.Black, middle, y, centre)
            y += 18
            g.DrawString(dtcom.Rows(0)(1).ToString.Replace(vbCrLf, ", "), font8, Brushes.Black, middle, y, centre)
            y += 14
            g.DrawString("Ph: " & dtcom.Rows(0)(2).ToString, font8, Brushes.Black, middle, y, centre)
            y += 18
        End If
        If dt.Rows.Count > 0 Then
            g.DrawString("Bill No: " & dt.Rows(0)("billno").ToString, font8, Brushes.Black, left, y)
            If Not IsDBNull(dt.Rows(0)("billdate")) Then
                g.DrawString(CDate(dt.Rows(0)("billdate")).ToShortDateString, font8, Brushes.Black, right, y, far)
            End If
            y += 14
        End If
        g.DrawString("Qty  Item", font8, Brushes.Black, left, y)
        g.DrawString("Rate", font8, Brushes.Black, right - 60, y, far)
        g.DrawString("Total", font8, Brushes.Black, right, y, far)
        y += 12
        g.DrawLine(Pens.Black, left, y, right, y)
        y += 3
        Dim total As Double = 0
        For Each r As DataRow In dt.Rows
            g.DrawString(r("qty").ToString & "  " & r("item").ToString, font8, Brushes.Black, left, y)
            g.DrawString(Format(Val(r("rate").ToString), "0.00"), font8, Brushes.Black, right - 60, y, far)
            g.DrawString(Format(Val(r("total").ToString), "0.00"), font8, Brushes.Black, right, y, far)
            total = total + Val(r("total").ToString)
            y += 15
        Next
        g.DrawLine(Pens.Black, left, y, right, y)
        y += 5
        g.DrawString("Total: " & Format(total, "0.00"), font10B, Brushes.Black, right, y, far)
        y += 30
        g.DrawString("~ Thank you ~", font8, Brushes.Black, middle, y, centre)
        e.HasMorePages = False
    End Sub
End Class
