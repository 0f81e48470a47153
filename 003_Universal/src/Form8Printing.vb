' Shows a Crystal report in CrystalReportViewer1 and can print it. When flag is False, the form
' fills report8.rpt with the latest bill from All_Bill_Master. Otherwise it builds POrderPrint
' from the purchase order given by OrderNo plus the company rows. The report document is kept in
' rptdoc so the print button and the close handler act on whatever report was last shown.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared


Public Class Form8Printing
    Dim con As New connection
    Public rptpath As String
    Public dt As New DataTable
    Public dt1 As New DataTable
    Public dt2 As New DataTable
    Public dt3 As New DataTable
    Dim rptdoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public itId As Integer
    Public current_billno As Integer

    Dim da As New SqlDataAdapter
    Public flag As Boolean
    Public OrderNo As String

    Private Sub Form8Printing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The report is built during Load, so callers must set flag and OrderNo before showing the
        ' form.
        Call btPrint_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Copies one ConnectionInfo onto every table logon entry held by the viewer.
    ''' </summary>
    Private Sub SetDBLogOnForReport(ByVal myConnectionInfo As ConnectionInfo)
        ' Set the connection information for all the tables in the report.
        For Each myTableLogOnInfo As TableLogOnInfo In CrystalReportViewer1.LogOnInfo
            myTableLogOnInfo.ConnectionInfo = myConnectionInfo
        Next
    End Sub
    Private Sub btPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPrint.Click
        If flag = False Then

            Dim fpath As String = System.Windows.Forms.Application.StartupPath
            Dim path As String
            ' report8.rpt is expected in the application's startup folder.
            path = fpath & "\report8.rpt"

            rptdoc.Load(path)

            rptpath = path


            '---above state to be commented, in case of opening location path from form.-----
            Dim str As String
            str = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
            da = New SqlDataAdapter(str, con.sqlcon)
            dt = New DataTable
            da.Fill(dt)
            rptpath = rptpath
            rptdoc.Load(rptpath)
            ' All rows of the latest bill go into the report's first table only.
            rptdoc.Database.Tables(0).SetDataSource(dt)
            CrystalReportViewer1.ReportSource = rptdoc
            CrystalReportViewer1.RefreshReport()
        Else

            Dim str As String
            str = "SELECT h.pno, h.pdate, h.distributor, d.company, d.itemname, d.subcategory, d.qty, d.rate, d.taxper,h.status,h.narration,h.typ,h.distributor as dist FROM Purch_Order_Header AS h INNER JOIN Purch_Order_Details AS d ON h.pno = d.pno where h.pno=@pno"


            da = New SqlDataAdapter(str, con.sqlcon)
            ' OrderNo is bound as a VarChar parameter of up to 500 characters rather than joined
            ' into the SQL text.
            da.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = OrderNo
            dt = New DataTable
            da.Fill(dt)

            Dim st1 As String
            ' Only company rows with STATUS 0 are passed to the report header table.
            st1 = " SELECT  Company, Address, Phone, Mobile, Email, Tin, Cst, STATUS FROM  COMPANYMASTER WHERE  (STATUS = 0) "
            Dim ad1 As New SqlDataAdapter(st1, con.sqlcon)
            dt1 = New DataTable
            ad1.Fill(dt1)

            ' The earlier document is closed and disposed before rptdoc is replaced, so it is
            ' released instead of being left open.
            rptdoc.Close()
            rptdoc.Dispose()
            rptdoc = New POrderPrint
            rptdoc.Database.Tables("Porder").SetDataSource(dt)
            rptdoc.Database.Tables("COMPANYMASTER").SetDataSource(dt1)


            CrystalReportViewer1.ReportSource = rptdoc
            CrystalReportViewer1.RefreshReport()
        End If
    End Sub

    Private Sub Bt_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Print.Click
        ' The arguments mean one copy, collated, from page 1 to page 1, so only the first page is
        ' printed.
        rptdoc.PrintToPrinter(1, True, 1, 1)
    End Sub


    Private Sub Bt_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Exit.Click
        Me.Close()
    End Sub

    Private Sub Form8Printing_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the last report that was shown when the form closes.
        rptdoc.Close()
        rptdoc.Dispose()
    End Sub
End Class
