' Prints sales PDFs and relabels bill report headings. A shared method sends a PDF file to the
' shell's print verb, waits up to ten seconds, then closes the spawned process. An instance method
' rewrites header text objects in a Crystal Reports document for credit and debit notes. The two
' share no state.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports System
Imports System.Security.Permissions
Imports System.IO.Ports

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class Form8SalesEntryMango
    Inherits System.Windows.Forms.Form

 
    Public Shared Function PrintFunction(ByVal PdfFile As String) As Object
        Dim objcomreg As New companyregisterationclass
        Dim dtcompany As New DataTable
        ' Row 0 is read directly, so at least one company row must exist.
        dtcompany = objcomreg.fetchcompanydetails
        Dim year As String
        If IsDBNull(dtcompany.Rows(0).Item("fina_year")) Then
            year = ""
        Else
            year = dtcompany.Rows(0).Item("fina_year")
        End If
        Dim objprocess As New Process()
        objprocess.StartInfo.CreateNoWindow = False
        ' The print verb asks the application registered for the file type to print it.
        objprocess.StartInfo.Verb = "print"
        objprocess.StartInfo.FileName = PdfFile
        objprocess.Start()
        ' Waits at most 10000 ms, so the printing application may still be running afterwards.
        objprocess.WaitForExit(10000)
        ' CloseMainWindow can fail if the process has already exited. That exception is swallowed,
        ' and Close still releases the handle.
        Try
            objprocess.CloseMainWindow()
        Catch ex As Exception
        Finally
            objprocess.Close()
        End Try
    End Function
    Public Function deb_cre_head(ByVal from As String, ByVal billno As String, ByVal billdate As String, ByVal rptdoc As ReportDocument) As Object
        ' For "credit" or "debit", the original bill number and date fill the header fields in
        ' section 1. Any other value leaves the report unchanged.
        If from = "credit" Or from = "debit" Then
            Dim debcrno As CrystalDecisions.CrystalReports.Engine.TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects.Item("txtdeb_cre_no")
            debcrno.Text = "Bill No: " & billno
            Dim debcdate As CrystalDecisions.CrystalReports.Engine.TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects.Item("txtdre_deb_date")
            debcdate.Text = "Bill Date: " & billdate
        End If
        ' The match is case-sensitive. For example, "credit" sets the captions to "CRN No:" and
        ' "CRNDate:".
        If from = "credit" Then
            Dim bilno As CrystalDecisions.CrystalReports.Engine.TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects.Item("txtbilno")
            bilno.Text = "CRN No:"
            Dim bildate As CrystalDecisions.CrystalReports.Engine.TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects.Item("txtdate")
            bildate.Text = "CRNDate:"
        ElseIf from = "debit" Then
            Dim bilno As CrystalDecisions.CrystalReports.Engine.TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects.Item("txtbilno")
            bilno.Text = "DBN No:"
            Dim bildate As CrystalDecisions.CrystalReports.Engine.TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects.Item("txtdate")
            bildate.Text = "DBNDate:"
        End If
    End Function
   
End Class
