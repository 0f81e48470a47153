Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The price list of the items in stock, found by item, company, category or sub category through
''' salespricelistclass (all items when the box is empty). Print stores the listed prices in
''' salespricelist_printing and prints them.
''' </summary>
Public Class salesprice
    Dim con As New connection
    Dim sp As New salespricelistclass

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim key As String = "%" & txtsearch.Text.Trim & "%"
        Dim dt As DataTable
        If txtsearch.Text.Trim = "" Then
            dt = sp.loaddgvduplicate()
        ElseIf rbcompany.Checked Then
            dt = sp.loaddgvbycompanyduplicate(key)
        ElseIf rbcategory.Checked Then
            dt = sp.loaddgvbycategoryduplicate(key)
        ElseIf rbsubcat.Checked Then
            dt = sp.loaddgvbysubCatduplicate(key)
        Else
            dt = sp.loaddgvbyitemduplicate(key)
        End If
        ' The class hands back Nothing when its query fails.
        If dt Is Nothing Then dt = New DataTable
        ShowRows(dgv, dt)
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    Private Sub txtsearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsearch.KeyDown
        If e.KeyCode = Keys.Enter Then btnSearch_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Replaces the rows of salespricelist_printing with the listed items and returns them as
    ''' stored.
    ''' </summary>
    Public Function SavePrinting() As DataTable
        sp.truncatesalespricelist_printing()
        For Each r As DataGridViewRow In dgv.Rows
            sp.insertprinting(Convert.ToString(r.Cells("colcompany").Value), Convert.ToString(r.Cells("colitem").Value), Val(Convert.ToString(r.Cells("colsprice").Value)))
        Next
        Return FillTable(New SqlDataAdapter("select company, item, sp from salespricelist_printing order by slno", con.sqlcon))
    End Function

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If dgv.Rows.Count = 0 Then
            MsgBox("Nothing to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim rptdoc As New ReportDocument
        rptdoc.Load(Application.StartupPath & "\salespricelist.rpt")
        rptdoc.SetDataSource(SavePrinting())
        rptdoc.PrintToPrinter(1, True, 0, 0)
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class
