' Shows Crystal Reports in one viewer: on load it picks the daily expense or party advance report
' by the shared PaymentExpense.pf flag, and the button shows the monthly expense report and writes
' it under C:\CSV.
Imports Microsoft.Office.Interop
Imports System.IO
Imports System.IO.StringWriter
Public Class ExpenseFormForPrinting
    Dim PA As New PaymentExpense
    Private Sub ExpenseFormForPrinting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any pf value other than "ALLPRINT" falls through to the party advance report.
        If PaymentExpense.pf = "ALLPRINT" Then
            Dim PE As New PaymentExpense
            Dim cry As New DailyExpenceReport1
            cry.SetDataSource(PE.LoadExpence(""))
            CrystalReportViewer1.ReportSource = cry
        Else
            Dim cry As New PartyAdvance
            ' Only rows with status 0, a numeric Mobile and Type 'Party Advance' are reported.
            cry.SetDataSource(PA.GetPartyAdavanceBy(" SELECT  PARTYNAME,  ADVANCEAMT, EXPDATE " + _
                                            "FROM    PARTYADVANCE  where status=0   " + _
                                            "AND IsNumeric(Mobile)<>0 and Type='Party Advance' ", ""))
            CrystalReportViewer1.ReportSource = cry

        End If
       
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim PA As New PaymentExpense

        Dim cry1 As New ExpenceMonthlyReport
        Dim file As String = "C:\CSV"
        ' CreateDirectory does nothing if the folder already exists, so the disk export below
        ' always has its folder.
        Directory.CreateDirectory(file)
        cry1.SetDataSource(PA.LoadExpence(""))
        Me.CrystalReportViewer1.ReportSource = cry1

        cry1.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.ExcelRecord)

        cry1.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.HTML40, "C:\CSV\MONTHLYREPORT.XLS")
        Dim sw As System.IO.StreamWriter

       
    End Sub
End Class
