' Shows the most recent bill from duplicatebillmaster in a Crystal report viewer, and runs the
' print routine as soon as the form loads. Two values pick the report class: the company row's
' columns 8 and 9, and the width that Form8SalesEntry returns. The viewer's ReportSource is the
' only report state the handlers share. Each refresh and the form close take the previous report
' out of the viewer, then close and dispose it.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Public Class printEstimate
    Dim con As New connection
    Dim op As New operations
    Dim com As New companyregisteration
    Public rptpath As String
    Public dt As New DataTable
    Public dt1 As New DataTable
    Public dt2 As New DataTable
    Public dt3 As New DataTable
    Dim rptdoc As New ReportDocument
    Public itId As Integer
    Public current_billno As Integer
    ''' <summary>
    ''' Compared case-insensitively with "YES", and only for the A4 textile layout without MRP,
    ''' where it relabels text10 as "Nos"; the empty default leaves the label alone.
    ''' </summary>
    Public tmr As String = ""

    Dim da As New SqlClient.SqlDataAdapter
    Private Sub printEstimate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Loading runs the print handler, so the report appears without a click.
        btPrint_Click(sender, e)
    End Sub
    Private Sub btPrint_Click(sender As System.Object, e As System.EventArgs) Handles btPrint.Click
        Dim frm As New Form8SalesEntry
        Dim newcon As New connection
        Dim rpt As ReportDocument
        Dim da As New SqlClient.SqlDataAdapter
        Dim query As String
        ' Only rows whose billno equals the highest billno are fetched, so just the latest bill is
        ' shown; with an empty table the report has no rows.
        query = "select * from duplicatebillmaster where billno=(select max(billno) from duplicatebillmaster)"
        da = New SqlClient.SqlDataAdapter(query, newcon.dupcon)
        dt = New DataTable
        da.Fill(dt)

        Dim dtcompany As New DataTable
        dtcompany = op.selecttype(com.fetch_company)

        Dim txt As CrystalDecisions.CrystalReports.Engine.TextObject

        Dim i As Integer
        ' Rows(0) needs at least one company row; a column 9 value of TEXTILE or TEXTILE_BARCODE
        ' sets i to 1 and chooses a textile layout.
        If dtcompany.Rows(0).Item(9) = "TEXTILE" Or dtcompany.Rows(0).Item(9) = "TEXTILE_BARCODE" Then 'Textile Report
            i = 1
        Else
            i = 0
        End If

        Dim width As Integer = frm.fetchwidthest
        ' A width of 6 picks A4 reports; any other value picks size 8.
        If width = 6 Then 'A4-Size

            ' Any column 8 value that is not exactly "NO" or "YES" falls to the last branch, so
            ' "Y" with i = 0 still gives the MRP textile report.
            If dtcompany.Rows(0).Item(8) = "NO" And i = 0 Then
                rpt = New Estimatewithcompanyname
            ElseIf dtcompany.Rows(0).Item(8) = "YES" And i = 0 Then
                rpt = New duplicateprintwithmrpcompany
            ElseIf dtcompany.Rows(0).Item(8) = "NO" And i = 1 Then
                rpt = New DuplicatereportTextile
                If tmr.ToUpper = "YES" Then
                    txt = DirectCast(rpt.ReportDefinition.Sections(1).ReportObjects("text10"), CrystalDecisions.CrystalReports.Engine.TextObject)
                    txt.Text = "Nos"
                End If
            Else
                rpt = New duplicatereportwithmrpTextile
            End If
        Else
            If dtcompany.Rows(0).Item(8) = "NO" And i = 0 Then
                rpt = New Estimatewithcompanysize8
            ElseIf dtcompany.Rows(0).Item(8) = "YES" And i = 0 Then
                rpt = New duplicateprintsize8withmrpcompany
            ElseIf dtcompany.Rows(0).Item(8) = "NO" And i = 1 Then
                rpt = New Duplicateprintsize8Textile
            Else
                rpt = New Duplicateprintsize8withmrpTextile
            End If

        End If
        rpt.Database.Tables(0).SetDataSource(dt)
        ' The old report is saved before the viewer switches to the new one, so the viewer never
        ' points at a disposed document.
        Dim oldRpt As ReportDocument = TryCast(CrystalReportViewer1.ReportSource, ReportDocument)
        CrystalReportViewer1.ReportSource = rpt
        CrystalReportViewer1.RefreshReport()
        If oldRpt IsNot Nothing Then
            oldRpt.Close()
            oldRpt.Dispose()
        End If
    End Sub

    Private Sub Bt_Print_Click(sender As System.Object, e As System.EventArgs) Handles Bt_Print.Click
        Dim frm As New Form8SalesEntry
        Dim width As Integer = frm.fetchwidthest
        If width = 6 Then 'A4-Size
            ' A new Form8SalesEntry instance does the printing, using the same width test as the
            ' preview.
            frm.duplicateprint()
        Else      'Size 8 Printing
            frm.duplicateprint_withsize8()
        End If

    End Sub

    Private Sub Bt_Exit_Click(sender As System.Object, e As System.EventArgs) Handles Bt_Exit.Click
        Me.Close()
    End Sub

    Private Sub printEstimate_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is cleared before the report is disposed.
        Dim shownRpt As ReportDocument = TryCast(CrystalReportViewer1.ReportSource, ReportDocument)
        CrystalReportViewer1.ReportSource = Nothing
        If shownRpt IsNot Nothing Then
            shownRpt.Close()
            shownRpt.Dispose()
        End If
    End Sub
End Class
