' Printing and report-header helpers for the sales entry form. A PDF goes to the shell print verb
' of its associated application, and the call blocks for up to ten seconds before closing that
' viewer. For credit or debit notes, the Crystal Reports header in section index 1 gets the bill
' number and date plus CRN or DBN captions.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    Public Shared Function PrintFunction(ByVal PdfFile As String)
        Dim cmpy As companyregisterationclass
        Dim dt3 As New DataTable
        cmpy = New companyregisterationclass
        dt3 = cmpy.fetchcompanydetails
        Dim PrintProc As Process
        Dim financialyr As String
        ' Rows(0) expects the company table to have at least one row, so an empty table throws
        ' here. A null year becomes an empty string.
        If IsDBNull(dt3.Rows(0)("fina_year")) = True Then
            financialyr = ""
        Else
            financialyr = dt3.Rows(0)("fina_year")
        End If
        PrintProc = New Process
        PrintProc.StartInfo.CreateNoWindow = False
        PrintProc.StartInfo.Verb = "print"
        PrintProc.StartInfo.FileName = PdfFile
        PrintProc.Start()
        ' Waits at most 10000 ms. Printing may still be running when the window is closed below.
        PrintProc.WaitForExit(10000)
        ' The viewer may already have exited, so closing its window can throw; such errors are ignored.
        Try
            PrintProc.CloseMainWindow()
        Catch ex As Exception

        Finally
            PrintProc.Close()
        End Try
    End Function


    ''' <summary>
    ''' Any value of from other than "credit" or "debit" leaves the report unchanged. The named text
    ''' objects must exist in section index 1.
    ''' </summary>
    Function deb_cre_head(ByVal from As String, ByVal billno As String, ByVal billdate As String, ByVal rptdoc As ReportDocument)
        If from = "credit" Or from = "debit" Then
            Dim billnotext As TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects("txtdeb_cre_no")
            billnotext.Text = "Bill No: " & billno
            Dim billdatetext As TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects("txtdre_deb_date")
            billdatetext.Text = "Bill Date: " & billdate
        End If

        ' Only the captions differ between the two note types, because the number and date values
        ' were already filled above.
        If from = "credit" Then
            Dim billnotexttilte As TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects("txtbilno")
            billnotexttilte.Text = "CRN No:"
            Dim billdatetexttitle As TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects("txtdate")
            billdatetexttitle.Text = "CRNDate:"
        ElseIf from = "debit" Then
            Dim billnotexttilte As TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects("txtbilno")
            billnotexttilte.Text = "DBN No:"
            Dim billdatetexttitle As TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects("txtdate")
            billdatetexttitle.Text = "DBNDate:"
        End If
    End Function

End Class
