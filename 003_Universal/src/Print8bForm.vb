Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
''' <summary>
''' Preview of the latest Form 8B bill (All_Bill_Master1) in the layout that the direct print of
''' the sales entry would use for the configured paper width; Print prints it as shown.
''' </summary>
Public Class Print8bForm
    Dim con As New connection
    Public SoftType As String
    Public dt, dt1 As New DataTable
    Dim op As New operations
    Dim com As New companyregisteration
    Dim dts As New DataTable
    Dim rptdoc As New ReportDocument
    Private Sub Print8bForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
        ' Every line of the highest bill number of the Form 8B table.
        da = New SqlDataAdapter("select * from All_Bill_Master1 where Bill_No in (select max(Bill_No) from All_Bill_Master1)", con.dupcon)
        dt = New DataTable
        da.Fill(dt)
        da = New SqlDataAdapter("select * from terms", con.dupcon)
        dt1 = New DataTable
        da.Fill(dt1)
        Dim a As Integer = Print8Form.fetchprintwidth("Print_size8b")
        Dim textile As Integer
        ' Column 9 holds the business type, 11 the Form 8B spacing option and 38 the tax-inclusive
        ' option, as the direct prints read them.
        If dts.Rows(0)(9) = "TEXTILE" Or dts.Rows(0)(9) = "TEXTILE_BARCODE" Then
            textile = 1
        Else
            textile = 0
        End If
        If a = 6 Then
            If dts.Rows(0)(11) = "NO" And textile = 0 Then
                rptdoc = New report8b
            ElseIf dts.Rows(0)(11) = "NO" And textile = 1 Then
                rptdoc = New report8bTextile
            ElseIf dts.Rows(0)(11) = "YES" And textile = 1 Then
                rptdoc = New report8bwithspaceTextile
            ElseIf dts.Rows(0)(11) = "A5" And textile = 1 Then
                rptdoc = New A5form8bwithSpaceTextile
            Else
                rptdoc = New report8bwithspace
            End If
        ElseIf a = 8 Then
            If dts.Rows(0)(11) = "NO" And textile = 0 Then
                If dt1.Rows.Count = 0 Then
                    rptdoc = New report8bsize8MRP
                ElseIf dts.Rows(0)(38) = "NO" Then
                    rptdoc = New report8bsize8
                Else
                    rptdoc = New Report8bSize8WithTaxAmt
                End If
            ElseIf dts.Rows(0)(11) = "NO" And textile = 1 Then
                rptdoc = New report8bsize8Textile
            ElseIf dts.Rows(0)(11) = "YES" And textile = 1 Then
                rptdoc = New report8bwithspace8textile
            ElseIf dts.Rows(0)(11) = "A5" And textile = 1 Then
                rptdoc = New A5form8bwithSpaceTextile
            ElseIf dts.Rows(0)(11) = "COM" Then
                rptdoc = New report8bwithspace8companybcode
            ElseIf dts.Rows(0)(11) = "COMHALF" Then
                rptdoc = New report8bcompanybcode8
            ElseIf dt1.Rows.Count > 0 Then
                rptdoc = New report8bwithspace8
            ElseIf dts.Rows(0)(23) = "NO" Then
                rptdoc = New report8bwithspace8MRP
            Else
                rptdoc = New report8bwithspace8MRPBatch
            End If
        Else
            rptdoc = New Tprint8b
        End If

        rptdoc.Database.Tables(0).SetDataSource(dt)
        If a = 8 And dt1.Rows.Count > 0 Then
            rptdoc.Database.Tables(1).SetDataSource(dt1)
        End If
        Me.CrystalReportViewer1.ReportSource = rptdoc
        Me.CrystalReportViewer1.RefreshReport()

    End Sub
End Class
