Imports System.Data.SqlClient
''' <summary>
''' Report of the manufacturing orders (typ MAN): each ordered item with the quantity ordered,
''' delivered through sales and still pending. The sales entry opens it for one order number
''' (whrpart) with its customer; the menu opens it for a date range.
''' </summary>
Public Class MOrderReport
    Dim con As New connection
    ' Order number to list; empty lists the orders of the date range.
    Public whrpart As String = ""

    Private Sub MOrderReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim da As New SqlDataAdapter("select distinct distributor from purch_order_header where typ='MAN' order by distributor", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        cmbDist.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            cmbDist.Items.Add(dt.Rows(i)(0).ToString)
        Next
        loadgrid()
    End Sub

    ''' <summary>
    ''' Lists the order lines, one order when whrpart is set, else the orders dated in the range,
    ''' of the chosen customer when the customer box is shown and filled.
    ''' </summary>
    Sub loadgrid()
        Dim str As String = "SELECT h.pno, h.pdate, h.distributor, d.company, d.itemname, d.subcategory, d.qty, d.sale_qty, h.status FROM Purch_Order_Header AS h INNER JOIN Purch_Order_Details AS d ON h.pno = d.pno WHERE h.typ='MAN'"
        If whrpart <> "" Then
            str = str & " and h.pno=@pno"
        Else
            str = str & " and h.pdate between @fdate and @tdate"
        End If
        If cmbDist.Visible And cmbDist.Text.Trim <> "" Then
            str = str & " and h.distributor=@dist"
        End If
        str = str & " order by h.pdate, h.pno"
        Dim da As New SqlDataAdapter(str, con.dupcon)
        da.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = whrpart
        da.SelectCommand.Parameters.Add("@fdate", SqlDbType.DateTime).Value = dtFrom.Value.Date
        da.SelectCommand.Parameters.Add("@tdate", SqlDbType.DateTime).Value = dtTo.Value.Date
        da.SelectCommand.Parameters.Add("@dist", SqlDbType.VarChar, 500).Value = cmbDist.Text.Trim
        Dim dt As New DataTable
        da.Fill(dt)
        dgv.Rows.Clear()
        Dim pending As Double = 0
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add()
            dgv.Rows(i).Cells("colpno").Value = dt.Rows(i)("pno")
            dgv.Rows(i).Cells("colpdate").Value = Format(dt.Rows(i)("pdate"), "dd/MM/yyyy")
            dgv.Rows(i).Cells("coldist").Value = dt.Rows(i)("distributor")
            dgv.Rows(i).Cells("colcompany").Value = dt.Rows(i)("company")
            dgv.Rows(i).Cells("colitem").Value = dt.Rows(i)("itemname")
            dgv.Rows(i).Cells("colsubcategory").Value = dt.Rows(i)("subcategory")
            dgv.Rows(i).Cells("colqty").Value = Val(dt.Rows(i)("qty").ToString)
            dgv.Rows(i).Cells("colsaleqty").Value = Val(dt.Rows(i)("sale_qty").ToString)
            ' Pending is what the sales against the order have not yet delivered.
            dgv.Rows(i).Cells("colbal").Value = Val(dt.Rows(i)("qty").ToString) - Val(dt.Rows(i)("sale_qty").ToString)
            pending = pending + Val(dgv.Rows(i).Cells("colbal").Value)
            ' An order is set to status 1 once it is completed.
            dgv.Rows(i).Cells("colstatus").Value = IIf(dt.Rows(i)("status").ToString = "True", "Completed", "Pending")
        Next
        lblTotal.Text = "Lines: " & dt.Rows.Count & "    Pending Qty: " & pending
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        whrpart = ""
        loadgrid()
    End Sub

    Private Sub cmbDist_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDist.SelectedIndexChanged
        loadgrid()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        PrintDocument1.DefaultPageSettings.Landscape = True
        PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        scalepage(sender, e)
        ' The page shows the report as it is on screen: the list with its totals line.
        Dim bmp As New Bitmap(dgv.Width, dgv.Height)
        dgv.DrawToBitmap(bmp, New Rectangle(0, 0, dgv.Width, dgv.Height))
        e.Graphics.DrawString(Me.Text, New Font("Calibri", 12, FontStyle.Bold), Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top - 30)
        e.Graphics.DrawImage(bmp, e.MarginBounds.Left, e.MarginBounds.Top)
        e.Graphics.DrawString(lblTotal.Text, New Font("Calibri", 10), Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top + dgv.Height + 5)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
