Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
''' <summary>
''' Preview of the latest Form 8D bill (All_Bill_Master) in the layout that the direct print of
''' the sales entry would use for the configured paper width; Print prints it as shown.
''' </summary>
Public Class Print8dForm
    Dim con As New connection
    Public dt As New DataTable
    Dim op As New operations
    Dim com As New companyregisteration
    Dim dts As New DataTable
    Dim rptdoc As New ReportDocument
    Private Sub Print8dForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Loading runs the preview so the latest bill shows on open.
        btPrint_Click(sender, e)
    End Sub
    Private Sub Bt_Print_Click(sender As Object, e As EventArgs) Handles Bt_Print.Click
        ' Prints the bill as previewed: one copy of every page.
        rptdoc.PrintToPrinter(1, False, 0, 0)
    End Sub
    Private Sub Bt_Exit_Click(sender As Object, e As EventArgs) Handles Bt_Exit.Click
        Me.Close()
    End Sub

    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click
        Dim da As SqlDataAdapter
        dts = op.selecttype(com.fetch_company())
        da = New SqlDataAdapter("select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)", con.dupcon)
        dt = New DataTable
        da.Fill(dt)
        Dim a As Integer = Print8Form.fetchprintwidth("Print_size8d")
        Dim textile As Integer
        ' Column 9 holds the business type and 12 the Form 8D spacing option.
        If dts.Rows(0)(9) = "TEXTILE" Or dts.Rows(0)(9) = "TEXTILE_BARCODE" Then
            textile = 1
        Else
            textile = 0
        End If
        If a = 6 Then
            If dts.Rows(0)(12) = "NO" And textile = 0 Then
                rptdoc = New form8d
            ElseIf dts.Rows(0)(12) = "NO" And textile = 1 Then
                rptdoc = New Form8dTextile
            ElseIf dts.Rows(0)(12) = "YES" And textile = 0 Then
                rptdoc = New form8dwithspace
            ElseIf dts.Rows(0)(12) = "A5" And textile = 1 Then
                rptdoc = New A5form8dwithSpaceTextile
            Else
                rptdoc = New form8dwithspaceTextile
            End If
        ElseIf a = 8 Then
            If dts.Rows(0)(12) = "NO" And textile = 0 Then
                rptdoc = New form8dsize8
            ElseIf dts.Rows(0)(12) = "NO" And textile = 1 Then
                rptdoc = New Form8dsize8Textile
            ElseIf dts.Rows(0)(12) = "YES" And textile = 1 Then
                rptdoc = New Form8dwithspacesize8textile
            ElseIf dts.Rows(0)(12) = "A5" And textile = 1 Then
                rptdoc = New A5form8dwithSpaceTextile
            Else
                rptdoc = New form8dwithspacesize8
            End If
        Else
            rptdoc = New tprint8d
        End If

        rptdoc.Database.Tables(0).SetDataSource(dt)
        Me.CrystalReportViewer1.ReportSource = rptdoc
        Me.CrystalReportViewer1.RefreshReport()

    End Sub
End Class
