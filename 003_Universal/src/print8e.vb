' Shows and prints the latest bill, which is the All_Bill_Master row with the highest Bill_No,
' through Crystal Reports. On load, the paper-width setting and the company's tmr flag pick one of
' three report layouts, bind it to that bill and show it in the viewer. The print button repeats
' the query and the layout choice. It then prints directly or through a PDF, depending on the
' company's pdfprint setting. Bt_Print_Click reads the tmr field that Load sets, so Load must run
' first.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Public Class print8e
    Private con As New connection
    Dim op As New operations
    Dim com As New companyregisteration
    Public rptpath As String
    Public dt, dt1, dt2, dt3, dts As New DataTable
    Dim rptdoc As New ReportDocument
    Public itId As Integer
    Public current_billno As Integer
    Dim da As New SqlDataAdapter
    ''' <summary>
    ''' Holds the company's tmr column, read in Load; the print handler reuses it to pick the same
    ''' layout.
    ''' </summary>
    Private tmr As String
    Private Sub print8e_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim conn As New connection
        dts = op.selecttype(com.fetch_company)
        Dim rptdoc As ReportDocument
        Dim da As New SqlDataAdapter
        Dim query As String = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
        da = New SqlDataAdapter(query, conn.dupcon)
        dt = New DataTable
        da.Fill(dt)
        ' Width 6 selects Form8ePrint before tmr is checked; for example, width 4 with tmr "yes"
        ' gives tmr_8eprint, because the comparison is upper-cased.
        Dim a As Integer = fetchwidth8e()
        Dim dt2 As New DataTable
        dt2 = op.selecttype(com.fetch_company)
        tmr = dt2.Rows(0)("tmr")
        If a = 6 Then
            rptdoc = New Form8ePrint
        ElseIf tmr.ToUpper = "YES" Then
            rptdoc = New tmr_8eprint
        Else
            rptdoc = New PurchaseBillNormal
        End If
        ' Only the report's first table is bound, and it is fed the one-row table holding the
        ' latest bill.
        rptdoc.Database.Tables(0).SetDataSource(dt)
        CrystalReportViewer1.ReportSource = rptdoc
    End Sub
    Public Function fetchwidth8e() As Double
        ' Reads Print_size8e for company rows with status 0; if several rows match, the last one
        ' read wins.
        Dim cmd As New SqlCommand("select Print_size8e from companymaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        Dim size As Double
        While dr.Read
            ' A null width shows a message and exits with the Double default of 0, so callers fall
            ' through to the tmr or normal layout.
            If dr(0) Is DBNull.Value Then
                MsgBox("Please set the paper width to print", MsgBoxStyle.Information)
                dr.Close()
                con.dupcon.Close()
                Exit Function
            Else
                size = dr(0)
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return size
    End Function
    
    Private Sub Bt_Print_Click(sender As Object, e As EventArgs) Handles Bt_Print.Click
        Dim dt As New DataTable
        Dim conn As New connection

        Dim rptdoc As ReportDocument
        Dim da As New SqlDataAdapter
        Dim query As String = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
        da = New SqlDataAdapter(query, conn.dupcon)
        dt = New DataTable
        da.Fill(dt)
        Dim dt2 As New DataTable
        dt2 = op.selecttype(com.fetch_company)
        ' CInt rounds the width, so a stored 6.4 still selects Form8ePrint.
        If CInt(fetchwidth8e()) = 6 Then
            rptdoc = New Form8ePrint
        ElseIf tmr.ToUpper = "YES" Then
            rptdoc = New tmr_8eprint
        Else
            rptdoc = New PurchaseBillNormal
        End If
        rptdoc.Database.Tables(0).SetDataSource(dt)

        Dim pd = New PrintDocument()

        Dim printIdx As Int32
        Dim pk As Integer

        ' Finds the printer paper named "large" and reads PaperSize's non-public kind field by
        ' reflection to get its numeric kind; if no paper matches, pk stays 0.
        For printIdx = 0 To pd.PrinterSettings.PaperSizes.Count - 1
            If (pd.PrinterSettings.PaperSizes(printIdx).PaperName = "large") Then
                pk = pd.PrinterSettings.PaperSizes(printIdx).GetType.GetField("kind", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(pd.PrinterSettings.PaperSizes(printIdx))
                Exit For
            End If
        Next printIdx

        rptdoc.PrintOptions.PaperSize = pk
        rptdoc.PrintOptions.PageMargins.topMargin.Equals(Top)
        rptdoc.PrintOptions.PageMargins.leftMargin.Equals(Left)
        rptdoc.PrintOptions.PageMargins.bottomMargin.Equals(Bottom)
        rptdoc.PrintOptions.PageMargins.rightMargin.Equals(Right)
        
        ' "NO" prints one uncollated copy of page 1 only; any other value exports the report and
        ' prints it as a PDF.
        If dt2.Rows(0)("pdfprint") = "NO" Then
            rptdoc.PrintToPrinter(1, False, 1, 1)
        Else
            ' Every file in the folder is deleted before export, so only this bill's PDF remains
            ' there, named by bill_no, for example Print125.pdf.
            IO.Directory.CreateDirectory("C:\PrintFiles")
            If Dir("C:\PrintFiles\*.*") <> "" Then
                Kill("C:\PrintFiles\*.*")
            End If
            rptdoc.ExportToDisk(ExportFormatType.PortableDocFormat, "C:\PrintFiles\Print" & dt.Rows(0)("bill_no") & ".pdf")
            PrintFunction("C:\PrintFiles\Print" & dt.Rows(0)("bill_no") & ".pdf")
        End If
        rptdoc.Close()
        rptdoc.Dispose()
    End Sub
    ''' <summary>
    ''' Prints by starting the file with the shell "print" verb, so whatever handler is registered
    ''' for .pdf does the work. It waits at most 10 seconds, then asks that process to close, and
    ''' any error from closing is ignored.
    ''' </summary>
    Public Shared Function PrintFunction(ByVal PdfFile As String)
        Dim dt2 As New DataTable
        Dim cmp As New companyregisterationclass
        dt2 = cmp.fetchcompanydetails
        Dim PrintProcess As Process = New Process
        PrintProcess.StartInfo.CreateNoWindow = False
        PrintProcess.StartInfo.Verb = "print"
        PrintProcess.StartInfo.FileName = PdfFile
        PrintProcess.Start()
        PrintProcess.WaitForExit(10000)
        ' wait up to 10 seconds for the print process to complete
        Try
            PrintProcess.CloseMainWindow()
            PrintProcess.Close()
        Catch ex As Exception
        End Try
    End Function

    Private Sub print8e_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Detaches the shown report from the viewer before closing and disposing it, so the viewer
        ' holds no released document.
        Dim shownRpt As ReportDocument = TryCast(CrystalReportViewer1.ReportSource, ReportDocument)
        CrystalReportViewer1.ReportSource = Nothing
        If shownRpt IsNot Nothing Then
            shownRpt.Close()
            shownRpt.Dispose()
        End If
    End Sub
End Class
