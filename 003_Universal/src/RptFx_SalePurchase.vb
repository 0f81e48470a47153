Imports System.Data.SqlClient
Imports System.Drawing.Printing

''' <summary>
''' The fixed-asset purchases (Trn_Type "PUR", FX_PURCH_HEADER) or sales ("SAL",
''' FX_SALES_HEADER) of a range, with their total, listed and printed.
''' </summary>
Public Class RptFx_SalePurchase
    Public Trn_Type As String = "PUR"
    Dim con As New connection
    Dim report As String = ""
    Dim WithEvents pd As New PrintDocument

    Private Sub RptFx_SalePurchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFromdate.Value = New Date(Date.Today.Year, 1, 1)
        dtpTodate.Value = Date.Today
        btnSearch_Click(sender, e)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim table As String = IIf(Trn_Type = "SAL", "fx_sales_header", "fx_purch_header")
        Dim da As New SqlDataAdapter("select pno,pdate,invno,dist,narration,netamount from " & table & " where pdate between @from and @to order by pdate,id", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Value.Date
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1).AddSeconds(-1)
        Dim dt As New DataTable
        da.Fill(dt)
        dgv.Rows.Clear()
        Dim total As Double = 0
        For Each r As DataRow In dt.Rows
            dgv.Rows.Add(r("pno"), CDate(r("pdate")).ToShortDateString, r("invno"), r("dist"), r("narration"), Format(Val(r("netamount") & ""), "0.00"))
            total += Val(r("netamount") & "")
        Next
        dgv.Rows.Add("", "", "", "", "Total", Format(total, "0.00"))
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        report = New companyregisteration().fetch_company() & vbCrLf & lblCap.Text & "  " & dtpFromdate.Value.ToShortDateString & " - " & dtpTodate.Value.ToShortDateString & vbCrLf & vbCrLf
        For Each r As DataGridViewRow In dgv.Rows
            If Not r.IsNewRow Then
                report &= (r.Cells(1).Value & "").PadRight(12) & (r.Cells(0).Value & "").PadRight(8) & (r.Cells(3).Value & "").PadRight(30) & (r.Cells(5).Value & "").PadLeft(14) & vbCrLf
            End If
        Next
        pd.DocumentName = lblCap.Text
        pd.Print()
    End Sub
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles pd.PrintPage
        e.Graphics.DrawString(report, New Font("Courier New", 10), Brushes.Black, e.MarginBounds)
    End Sub
End Class
