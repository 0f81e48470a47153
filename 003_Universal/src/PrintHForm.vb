Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Public Class PrintHForm
    Dim con As New connection
    Public rptpath As String
    Public dt, dt1, dt2, dt3 As New DataTable
    Dim rptdoc As New ReportDocument
    Public itId As Integer
    Public current_billno As Integer
    Dim da As New SqlDataAdapter
    Dim op As New operations
    Dim com As New companyregisteration
    ''' <summary>
    ''' Holds the company type table that btPrint_Click reloads on each preview and reads by column
    ''' position to pick a report layout.
    ''' </summary>
    Dim dts As New DataTable
    Private Sub PrintHForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Loading runs the preview so the latest bill shows on open.
        btPrint_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Printing is done by a fresh Form8SalesEntry, not by the document in the viewer. Its width
    ''' value picks the routine, using the same 6, 8 and other split that btPrint_Click uses to pick
    ''' the preview layout.
    ''' </summary>
    Private Sub Bt_Print_Click(sender As Object, e As EventArgs) Handles Bt_Print.Click

        Dim frm8h As New Form8SalesEntry
        Dim a As Integer = frm8h.fetchwidth8h()
        If a = 6 Then
            frm8h.report8hprint()
        ElseIf a = 8 Then
            frm8h.reportHprint_withsize8()
        Else
            ' Other widths print the thermal layout that the preview shows for them.
            frm8h.printthermalbyformtype("Form8h")
        End If

    End Sub
    Private Sub Bt_Exit_Click(sender As Object, e As EventArgs) Handles Bt_Exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the viewer's source before closing and disposing the document, so the viewer never
    ''' holds a disposed report.
    ''' </summary>
    Private Sub PrintHForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Dim doc As ReportDocument = TryCast(Me.CrystalReportViewer1.ReportSource, ReportDocument)
        Me.CrystalReportViewer1.ReportSource = Nothing
        If doc IsNot Nothing Then
            doc.Close()
            doc.Dispose()
        End If
    End Sub

    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click
        Dim Frm8H As New Form8SalesEntry
        Dim con As New connection
        Dim rptdoc As ReportDocument
        Dim da As New SqlDataAdapter
        ' Looks up the company type for the current company. Everything below reads only row 0 of
        ' this table.
        dts = op.selecttype(com.fetch_company())
        Dim sql As String
        ' Loads every row of the highest bill number only. With no bills, the report gets an empty
        ' table.
        sql = "select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master)"
        da = New SqlDataAdapter(sql, con.dupcon())
        dt = New DataTable
        da.Fill(dt)
        Dim a As Integer = Frm8H.fetchwidth8h()
        Dim itemtextile As Integer
        ' Row 0 of the company type table must exist. Columns are read by position: 9 holds the
        ' business type and 13 the spacing option.
        If dts.Rows(0)(9) = "TEXTILE" Or dts.Rows(0)(9) = "TEXTILE_BARCODE" Then
            itemtextile = 1
        Else
            itemtextile = 0
        End If
        ' The width picks the layout family: 6, 8, or the thermal Tprint8h for any other value.
        ' For example, width 8 with spacing "NO" and a non-textile type gives formHsize8.
        If a = 6 Then
            ' Width 6 has no "COM" or "COMHALF" case. Any pairing not listed, such as "YES" with a
            ' non-textile type, falls to formhwithspace.
            If dts.Rows(0)(13) = "NO" And itemtextile = 0 Then
                rptdoc = New FormH
            ElseIf dts.Rows(0)(13) = "NO" And itemtextile = 1 Then
                rptdoc = New formHtextile
            ElseIf dts.Rows(0)(13) = "YES" And itemtextile = 1 Then
                rptdoc = New formhwithspaceTextile
            Else
                rptdoc = New formhwithspace
            End If
        ElseIf a = 8 Then
            If dts.Rows(0)(13) = "NO" And itemtextile = 0 Then
                rptdoc = New formHsize8
            ElseIf dts.Rows(0)(13) = "NO" And itemtextile = 1 Then
                rptdoc = New formhsize8textile
            ElseIf dts.Rows(0)(13) = "YES" And itemtextile = 1 Then
                rptdoc = New FormHwithspacesize8textile
            ElseIf dts.Rows(0)(13) = "COM" Then
                rptdoc = New formHsize8withspacecombcode
            ElseIf dts.Rows(0)(13) = "COMHALF" Then
                rptdoc = New formHsize8combcode
            ElseIf dts.Rows(0)(23) = "YES" Then
                rptdoc = New formhwithspacesize8Batch
            Else
                rptdoc = New formhwithspacesize8
            End If

        Else
            rptdoc = New Tprint8h
        End If

        ' Only the report's first table gets data, so every layout must read the bill rows from
        ' that table.
        rptdoc.Database.Tables(0).SetDataSource(dt)
        ' Keeps the previous document until the new one is shown and refreshed, then closes and
        ' disposes it, so repeated previews do not pile up open reports.
        Dim oldDoc As ReportDocument = TryCast(Me.CrystalReportViewer1.ReportSource, ReportDocument)
        Me.CrystalReportViewer1.ReportSource = rptdoc
        Me.CrystalReportViewer1.RefreshReport()
        If oldDoc IsNot Nothing Then
            oldDoc.Close()
            oldDoc.Dispose()
        End If

    End Sub
End Class
