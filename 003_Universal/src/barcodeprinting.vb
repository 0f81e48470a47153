Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO
''' <summary>
''' Label sheet of the barcodes that the barcode generator has stored in BARCODEDETAILS: each
''' label shows the barcode image over its caption (item code and company), three labels to a
''' row. The form previews the sheet and prints it.
''' </summary>
Public Class barcodeprinting
    Dim con As New connection
    Public dt As New DataTable
    ' The next label to draw, so a long list runs over several pages.
    Dim nextlabel As Integer

    Private Sub barcodeprinting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        loadbarcodes()
        PrintPreviewControl1.InvalidatePreview()
    End Sub

    Sub loadbarcodes()
        Dim da As New SqlDataAdapter("select company, barcode from barcodedetails order by slno", con.sqlcon)
        dt = New DataTable
        da.Fill(dt)
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        PrintDocument1.Print()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        nextlabel = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        scalepage(sender, e)
        Dim font8 As New Font("Calibri", 8, FontStyle.Regular)
        Dim labelwidth As Integer = e.MarginBounds.Width / 3
        Dim labelheight As Integer = 100
        Dim x As Integer = e.MarginBounds.Left
        Dim y As Integer = e.MarginBounds.Top
        While nextlabel < dt.Rows.Count
            If y + labelheight > e.MarginBounds.Bottom Then
                e.HasMorePages = True
                Exit Sub
            End If
            Dim r As DataRow = dt.Rows(nextlabel)
            If Not IsDBNull(r("barcode")) Then
                Using ms As New MemoryStream(CType(r("barcode"), Byte()))
                    Using img As Image = Image.FromStream(ms)
                        e.Graphics.DrawImage(img, x + 5, y + 5, labelwidth - 10, 60)
                    End Using
                End Using
            End If
            e.Graphics.DrawString(r("company").ToString, font8, Brushes.Black, x + 5, y + 70)
            nextlabel += 1
            x += labelwidth
            If x + labelwidth > e.MarginBounds.Right + 1 Then
                x = e.MarginBounds.Left
                y += labelheight
            End If
        End While
        e.HasMorePages = False
    End Sub
End Class
