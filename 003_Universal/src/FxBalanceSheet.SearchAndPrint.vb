Imports System.Drawing.Printing

''' <summary>
''' The balance sheet for the chosen range: Search sets the figures that the form reckons beside
''' each other, what the business owes on the left and what it holds on the right; Detailed shows
''' the opening balances party by party; Print prints the form as it shows.
''' </summary>
Partial Public Class FxBalanceSheet
    Inherits System.Windows.Forms.Form

    Dim WithEvents PrintDocument1 As New PrintDocument

    Private Sub FxBalanceSheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fy As DataTable = New Finantialclass().fetch_fina_year
        Dim fromdate As Date = New Date(Date.Today.Year, 1, 1)
        If fy.Rows.Count > 0 AndAlso IsDate(fy.Rows(0)(0)) Then fromdate = CDate(fy.Rows(0)(0))
        forrange(fromdate, Date.Today)
    End Sub

    Private Sub FxBalanceSheet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        con.dupcon.Close()
    End Sub

    ''' <summary>
    ''' The range the figures are for; the form's queries run on the company connection, which
    ''' stays open while the form is in use.
    ''' </summary>
    Friend Sub forrange(ByVal fromdate As Date, ByVal todate As Date)
        dtpFromdate.Value = fromdate
        dtpTodate.Value = todate
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
    End Sub

    Private Sub bntSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSearch.Click
        forrange(dtpFromdate.Value, dtpTodate.Value)
        Dim opening As Double = fetchopeningbalance()
        Dim owes As New List(Of KeyValuePair(Of String, Double))
        Dim holds As New List(Of KeyValuePair(Of String, Double))
        owes.Add(New KeyValuePair(Of String, Double)("Opening Balance", Math.Max(opening, 0)))
        ' Capital's own figure already holds the interest on capital, which has a row of its own.
        Dim interest As Double = fetchInterestOnCapital("ADD")
        owes.Add(New KeyValuePair(Of String, Double)("Capital", FetchCapitalDebit() - interest))
        owes.Add(New KeyValuePair(Of String, Double)("Interest On Capital", interest))
        owes.Add(New KeyValuePair(Of String, Double)("Tax Collected", fetchsalestax()))
        owes.Add(New KeyValuePair(Of String, Double)("Cess", fetch_cess()))
        owes.Add(New KeyValuePair(Of String, Double)("Cheques Issued", fetchPurchaseCheck()))
        owes.Add(New KeyValuePair(Of String, Double)("Receipts", FetchReceipt5()))
        holds.Add(New KeyValuePair(Of String, Double)("Opening Balance", Math.Max(-opening, 0)))
        holds.Add(New KeyValuePair(Of String, Double)("Capital Withdrawn", fetchCapitalCredit()))
        holds.Add(New KeyValuePair(Of String, Double)("Drawings", fetchDrawings("CASH") + fetchDrawings("GOODS")))
        holds.Add(New KeyValuePair(Of String, Double)("Fixed Assets", fetchFixedAsset() - fetchDpnVal()))
        holds.Add(New KeyValuePair(Of String, Double)("Opening Stock", fetchopstock()))
        holds.Add(New KeyValuePair(Of String, Double)("Tax Paid", fetchPurchasetax()))
        holds.Add(New KeyValuePair(Of String, Double)("Cheques Received", fetchsalesCheck()))
        holds.Add(New KeyValuePair(Of String, Double)("Advance", FetchAdvance()))
        holds.Add(New KeyValuePair(Of String, Double)("Bad Debts", fetchBadDebts()))
        dgv.Rows.Clear()
        Dim tl, ta As Double
        For i As Integer = 0 To Math.Max(owes.Count, holds.Count) - 1
            Dim n As Integer = dgv.Rows.Add()
            If i < owes.Count Then
                dgv.Rows(n).Cells("colLiability").Value = owes(i).Key
                dgv.Rows(n).Cells("colLAmt").Value = Format(owes(i).Value, "0.00")
                tl += owes(i).Value
            End If
            If i < holds.Count Then
                dgv.Rows(n).Cells("colAsset").Value = holds(i).Key
                dgv.Rows(n).Cells("colAAmt").Value = Format(holds(i).Value, "0.00")
                ta += holds(i).Value
            End If
        Next
        Dim t As Integer = dgv.Rows.Add()
        dgv.Rows(t).Cells("colLiability").Value = "Total"
        dgv.Rows(t).Cells("colLAmt").Value = Format(tl, "0.00")
        dgv.Rows(t).Cells("colAsset").Value = "Total"
        dgv.Rows(t).Cells("colAAmt").Value = Format(ta, "0.00")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        forrange(dtpFromdate.Value, dtpTodate.Value)
        dgv.Rows.Clear()
        For Each r As DataRow In FetchOpeningBalDetailed().Rows
            Dim n As Integer = dgv.Rows.Add()
            Dim amt As Double = Val(r(1) & "")
            dgv.Rows(n).Cells(IIf(amt >= 0, "colLiability", "colAsset")).Value = r(0) & ""
            dgv.Rows(n).Cells(IIf(amt >= 0, "colLAmt", "colAAmt")).Value = Format(Math.Abs(amt), "0.00")
        Next
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        scalepage(sender, e)
        Dim bmp As New Bitmap(Me.Width, Me.Height)
        Me.DrawToBitmap(bmp, New Rectangle(0, 0, Me.Width, Me.Height))
        e.Graphics.DrawImage(bmp, e.MarginBounds.Location)
    End Sub
End Class
