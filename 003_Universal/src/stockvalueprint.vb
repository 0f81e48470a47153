Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
''' <summary>
''' Print preview of two statements: FormType "Value" is the stock value statement that the stock
''' value form has written to the stockvalueprint table, "Tax" the tax paid statement that the
''' tax details form hands over in dt1.
''' </summary>
Public Class stockvalueprint
    Dim con As New connection
    Public FormType As String = ""
    Public dt1 As New DataTable
    Dim rptdoc As New ReportDocument

    Private Sub stockvalueprint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rptdoc = New ReportDocument
        If FormType = "Tax" Then
            rptdoc.Load(Application.StartupPath & "\taxpaid.rpt")
            rptdoc.Database.Tables(0).SetDataSource(dt1)
        Else
            Dim ds As New stockvaluedatatset
            Dim da As New SqlDataAdapter("select * from stockvalueprint", con.dupcon)
            da.Fill(ds, "stockvalueprint")
            rptdoc.Load(Application.StartupPath & "\stockvalueprint.rpt")
            rptdoc.SetDataSource(ds)
        End If
        CrystalReportViewer1.ReportSource = rptdoc
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Bt_Print_Click(sender As Object, e As EventArgs) Handles Bt_Print.Click
        rptdoc.PrintToPrinter(1, False, 0, 0)
    End Sub

    Private Sub Bt_Exit_Click(sender As Object, e As EventArgs) Handles Bt_Exit.Click
        Me.Close()
    End Sub
End Class
