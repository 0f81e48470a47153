Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
''' <summary>
''' Preview of the thermal receipt that the sales entry has staged in THERMALPRINT, in the layout
''' its direct thermal print uses: the short receipt without GST, or the GST receipt of the
''' company's billing mode. Print prints it as shown.
''' </summary>
Public Class printTprint
    Dim con As New connection
    Dim op As New operations
    Dim com As New companyregisteration
    Dim fc As New Finantialclass
    Public dt, dt1 As New DataTable
    Dim rptdoc As New ReportDocument

    Private Sub printTprint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Loading runs the preview so the staged receipt shows on open.
        btPrint_Click(sender, e)
    End Sub

    Private Sub Bt_Print_Click(sender As Object, e As EventArgs) Handles Bt_Print.Click
        rptdoc.PrintToPrinter(1, False, 0, 0)
    End Sub

    Private Sub Bt_Exit_Click(sender As Object, e As EventArgs) Handles Bt_Exit.Click
        Me.Close()
    End Sub

    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter("select * from companymaster", con.dupcon)
        dt1 = New DataTable
        da.Fill(dt1)
        ' An empty GST status is the short receipt without GST.
        If fc.load_GST_Status() = "" Then
            ' Lines of one item, rate and MRP are merged with their quantities and totals added.
            da = New SqlDataAdapter("SELECT item,subcategory, rate, Mrp, SUM(qty) AS qty, SUM(total) AS total, billdate, billno, billtotal,discount,totdiscount,CESS_NEW,CU_GST FROM THERMALPRINT GROUP BY subcategory, rate, Mrp, billdate, billno, billtotal,discount,totdiscount,item,CESS_NEW,cu_gst", con.dupcon)
            dt = New DataTable
            da.Fill(dt)
            rptdoc = New smallprint
        Else
            da = New SqlDataAdapter("select * from Thermalprint order by slno asc", con.dupcon)
            dt = New DataTable
            da.Fill(dt)
            Dim tablc As DataTable = op.selecttype(com.fetch_company())
            Dim withdis As Boolean = False
            Dim saved As Double = 0
            For i As Integer = 0 To dt.Rows.Count - 1
                If Not IsDBNull(dt.Rows(i)("discount")) AndAlso Val(dt.Rows(i)("discount").ToString) <> 0 Then
                    withdis = True
                End If
                ' Saving per line: MRP times qty less rate times qty.
                saved = saved + Val(dt.Rows(i)("Mrp").ToString) * Val(dt.Rows(i)("qty").ToString) - Val(dt.Rows(i)("qty").ToString) * Val(dt.Rows(i)("rate").ToString)
            Next
            Dim billtype As String = tablc.Rows(0)("billing_mode").ToString
            If tablc.Rows(0)(9) = "TEXTILE" Or tablc.Rows(0)(9) = "TEXTILE_BARCODE" Then
                If billtype = "COMPOUND" Then
                    If withdis Then
                        rptdoc = New ter_com_withdis_texti
                    Else
                        rptdoc = New ter_com_withoutdis_texti
                    End If
                Else
                    If withdis Then
                        rptdoc = New ter_nor_withdis
                    Else
                        rptdoc = New ter_nor_withoutdis_texti
                    End If
                End If
            ElseIf billtype = "COMPOUND" Then
                If withdis Then
                    rptdoc = New ter_com_withdis
                Else
                    rptdoc = New ter_com_withoutdis
                End If
            ElseIf billtype = "WITH MRP" And withdis Then
                rptdoc = New ter_mrp_withdis
            ElseIf billtype = "WITH MRP" Then
                rptdoc = New ter_supermarket
                Dim text18 As TextObject = rptdoc.ReportDefinition.Sections(1).ReportObjects("Text18")
                text18.Text = "You have saved Rs." & Math.Round(saved, 2)
            Else
                If withdis Then
                    rptdoc = New ter_nor_withdis
                Else
                    rptdoc = New ter_nor_withoutdis2
                End If
            End If
        End If
        ' Table 0 holds the receipt lines, table 1 the company master.
        rptdoc.Database.Tables(0).SetDataSource(dt)
        rptdoc.Database.Tables(1).SetDataSource(dt1)
        Me.CrystalReportViewer1.ReportSource = rptdoc
        Me.CrystalReportViewer1.RefreshReport()
    End Sub
End Class
