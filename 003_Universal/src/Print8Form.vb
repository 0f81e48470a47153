Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
''' <summary>
''' Preview of the latest Form 8 bill, sales invoice or debit note, that the entry forms have
''' staged in All_Bill_Master. The layout is picked from the company settings as the direct GST
''' print picks it; Group merges the lines of one item and Print prints the bill as shown.
''' </summary>
Public Class Print8Form
    Dim con As New connection
    ' Set by the entry form before Show: its software type, the GST rate texts of the bill, the
    ' TMR and box options, and for a debit note its number, date and "debit".
    Public SoftType As String = ""
    Public cashcredit, sgstPer, cgstPer, IGSTPER As String
    Public TMR As String = ""
    Public box_in_print As String = ""
    Public partno_print As String = ""
    Public billno1, bildate1 As String
    Public db_cr_type As String = ""
    Public dt, dt1, dt2 As New DataTable
    Dim rptdoc As New ReportDocument
    Dim op As New operations
    Dim com As New companyregisteration

    Private Sub Print8Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Loading runs the preview so the latest bill shows on open.
        btPrint_Click(sender, e)
    End Sub

    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click
        showbill(False)
    End Sub

    Private Sub btngrp_Click(sender As Object, e As EventArgs) Handles btngrp.Click
        showbill(True)
    End Sub

    Private Sub Bt_Print_Click(sender As Object, e As EventArgs) Handles Bt_Print.Click
        ' Prints the bill as previewed: one copy of every page.
        rptdoc.PrintToPrinter(1, False, 0, 0)
    End Sub

    Private Sub Bt_Exit_Click(sender As Object, e As EventArgs) Handles Bt_Exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the latest bill and its terms, picks the layout for the paper width and shows it.
    ''' </summary>
    Private Sub showbill(ByVal grouped As Boolean)
        Dim da As SqlDataAdapter
        Dim dts As DataTable = op.selecttype(com.fetch_company())
        ' Every line of the highest bill number, as the direct prints read it.
        da = New SqlDataAdapter("select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master) order by Sl_No", con.dupcon)
        dt = New DataTable
        da.Fill(dt)
        If dt.Rows.Count = 0 Then
            MsgBox("There is no bill to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        If grouped Then
            dt = groupbill(dt)
        End If
        da = New SqlDataAdapter("select * from terms", con.dupcon)
        dt1 = New DataTable
        da.Fill(dt1)

        Dim width As Integer = fetchprintwidth("Print_size8")
        Dim textile As Boolean = dts.Rows(0)(9) = "TEXTILE" Or dts.Rows(0)(9) = "TEXTILE_BARCODE"
        If width = 3 Then
            rptdoc = New Tprint8
        ElseIf width = 6 Then
            ' Column 10 is the Form 8 spacing option.
            If dts.Rows(0)(10) = "NO" And Not textile Then
                rptdoc = New report8
            ElseIf dts.Rows(0)(10) = "NO" Then
                rptdoc = New report8Textile
            ElseIf dts.Rows(0)(10) = "YES" And textile Then
                rptdoc = New report8withspaceTextile
            Else
                rptdoc = New report8withspace
            End If
        Else
            rptdoc = selectreport(dts, textile)
        End If

        rptdoc.Database.Tables(0).SetDataSource(dt)
        If width <> 3 And width <> 6 Then
            rptdoc.Database.Tables(1).SetDataSource(dt1)
            If SoftType = "COMPUTER" Then
                ' The computer layouts list the items grouped by company, item, batch, tax and
                ' price from All_Bill_Master1.
                da = New SqlDataAdapter("SELECT company, Item_name, batchcode, Tax, Unit_Price, SUM(Qty) AS qty, SUM(Total) AS Total, subcategory FROM ALL_BILL_MASTER1 GROUP BY company, Item_name, batchcode, Tax, Unit_Price, subcategory", con.dupcon)
                dt2 = New DataTable
                da.Fill(dt2)
                rptdoc.Database.Tables(2).SetDataSource(dt2)
            End If
        End If
        If db_cr_type = "debit" Or db_cr_type = "credit" Then
            deb_cre_head(rptdoc)
        End If
        Me.CrystalReportViewer1.ReportSource = rptdoc
        Me.CrystalReportViewer1.RefreshReport()
    End Sub

    ''' <summary>
    ''' The GST layout of an 8 inch bill. Names are built as the report classes are named:
    ''' reportsales + inter/intra + withdis/withoutdis + the variant of the turnover band, billing
    ''' mode (NORMAL, COMPOUND, WITH MRP), bill type (FULL or half) and business type.
    ''' </summary>
    Private Function selectreport(ByVal dts As DataTable, ByVal textile As Boolean) As ReportDocument
        ' Column 14 of the bill (company) carries "Inter State" or "Intra State".
        Dim scope As String = IIf(dt.Rows(0)("company").ToString = "Inter State", "inter", "intra")
        Dim dis As String = "withoutdis"
        ' A line with a discount makes the whole bill a discount bill; computer bills never are.
        If SoftType <> "COMPUTER" Then
            For Each r As DataRow In dt.Rows
                If Not IsDBNull(r("dis")) AndAlso Val(r("dis")) <> 0 Then
                    dis = "withdis"
                End If
            Next
        End If
        Dim billing As String = dts.Rows(0)("billing_mode").ToString
        Dim full As Boolean = dts.Rows(0)("cpmpo_type").ToString = "FULL"
        Dim inctax As Boolean = dts.Rows(0)(38).ToString = "YES"
        Dim name As String = "reportsales" & scope & dis
        Dim rpt As ReportDocument

        If dts.Rows(0)("Turnover").ToString = "Less than INR 1.5 Cr" Then
            If textile Then
                If billing = "WITH MRP" Then
                    name &= "_textile_MRP"
                ElseIf billing = "COMPOUND" Then
                    name = "textile_com_half"
                ElseIf dis = "withoutdis" And box_in_print = "YES" And (scope = "inter" Or full) Then
                    name = "reportsalesintra_textile_box"
                ElseIf dis = "withoutdis" And scope = "intra" And full Then
                    name &= "_textile_full"
                Else
                    name &= "_textile"
                End If
            ElseIf inctax Then
                name = "reportsales" & scope & "withoutdis_inctax"
            ElseIf billing = "NORMAL" Then
                If full Then
                    name &= "_full"
                ElseIf dts.Rows(0)("cpmpo_type").ToString <> "HALF" And scope = "inter" And dis = "withoutdis" Then
                    name = "IGSTFIXEDHALF_WITHOUTDIS"
                End If
            ElseIf billing = "COMPOUND" Then
                If full And dis = "withoutdis" Then
                    name = IIf(SoftType = "COMPUTER", "computer", "reportcompountwithoutdisc")
                ElseIf full Then
                    name = "reportcompowithdis"
                Else
                    name = IIf(dis = "withoutdis", "reportgstcompowithoutdis", "reportgstcompohalfwithdisc")
                End If
            Else
                name &= IIf(full, "_MRP_full", "_MRP")
            End If
        Else
            ' Above the turnover band the layouts carry the HSN column.
            If textile Then
                name &= IIf(billing = "WITH MRP", "_textile_MRP_HSN", "_textile_HSN")
            ElseIf inctax Then
                name = "reportsales" & scope & "withoutdis_inctax_HSN"
            ElseIf billing = "NORMAL" Then
                name &= IIf(full, "_full_HSN", "_HSN")
                If scope = "inter" And dis = "withoutdis" Then
                    name &= "1"
                End If
            ElseIf full Then
                If dts.Rows(0)("minimize_roundoff").ToString = "NO" Then
                    name &= "_full_HSN_MRP" & IIf(scope = "intra" And dis = "withoutdis", "1", "")
                Else
                    name &= IIf(scope = "intra" And dis = "withoutdis", "_full_HSN_MRP_rounding", "_full_HSN_MRP_roundoff")
                End If
            Else
                name &= "_MRP_HSN"
            End If
        End If
        rpt = CType(Activator.CreateInstance(Type.GetType("Universal." & name, True, True)), ReportDocument)

        If name = "reportsalesintra_textile_box" Then
            ' The box layout shows the bill discount as a whole percent of the subtotal.
            Dim obj As TextObject = rpt.ReportDefinition.Sections(2).ReportObjects("text23")
            If Val(dt.Rows(0)("subtotal").ToString) <> 0 Then
                obj.Text = Math.Round(Val(dt.Rows(0)("discount").ToString) / Val(dt.Rows(0)("subtotal").ToString) * 100, 0) & " %"
            End If
        ElseIf TMR.ToUpper = "YES" And textile And scope = "intra" And dis = "withoutdis" Then
            ' Sold by weight: the unit heading reads KG.
            Dim obj As TextObject = rpt.ReportDefinition.Sections(1).ReportObjects(IIf(full, "text12", "text5"))
            obj.Text = "KG"
        ElseIf name = "reportsalesinterwithoutdis_full_HSN_MRP" Then
            Dim obj As TextObject = rpt.ReportDefinition.Sections(4).ReportObjects("txtIGSTSUM")
            obj.Text = IGSTPER
        ElseIf name = "reportsalesintrawithoutdis_full_HSN_MRP1" Then
            Dim obj As TextObject = rpt.ReportDefinition.Sections(4).ReportObjects("txtCGSTSUM")
            obj.Text = cgstPer
            obj = rpt.ReportDefinition.Sections(4).ReportObjects("txtSGSTSUM")
            obj.Text = sgstPer
        End If
        Return rpt
    End Function

    ''' <summary>
    ''' Heading of a debit or credit note: its number and date and the captions of the bill fields.
    ''' </summary>
    Private Sub deb_cre_head(ByVal rpt As ReportDocument)
        Dim txt As TextObject = rpt.ReportDefinition.Sections(1).ReportObjects("txtdeb_cre_no")
        txt.Text = "Bill No: " & billno1
        txt = rpt.ReportDefinition.Sections(1).ReportObjects("txtdre_deb_date")
        txt.Text = "Bill Date: " & bildate1
        txt = rpt.ReportDefinition.Sections(1).ReportObjects("txtbilno")
        txt.Text = IIf(db_cr_type = "debit", "DBN No:", "CRN No:")
        txt = rpt.ReportDefinition.Sections(1).ReportObjects("txtdate")
        txt.Text = IIf(db_cr_type = "debit", "DBNDate:", "CRNDate:")
    End Sub

    ''' <summary>
    ''' One line per item, subcategory, batch, tax and price, with quantities and amounts added,
    ''' in the order the items first appear.
    ''' </summary>
    Public Function groupbill(ByVal bill As DataTable) As DataTable
        Dim grp As DataTable = bill.Clone()
        Dim sums() As String = {"Qty", "total", "tax_amt", "total1", "nos", "CGSTamt", "SGSTamt", "IGSTamt"}
        For Each r As DataRow In bill.Rows
            Dim key As String = r("Item_Name").ToString & "|" & r("subcategory").ToString & "|" & r("batchcode").ToString & "|" & r("Tax").ToString & "|" & r("Unit_Price").ToString
            Dim found As DataRow = Nothing
            For Each g As DataRow In grp.Rows
                If g("Item_Name").ToString & "|" & g("subcategory").ToString & "|" & g("batchcode").ToString & "|" & g("Tax").ToString & "|" & g("Unit_Price").ToString = key Then
                    found = g
                    Exit For
                End If
            Next
            If found Is Nothing Then
                grp.ImportRow(r)
            Else
                For Each c As String In sums
                    If bill.Columns.Contains(c) Then
                        found(c) = Val(found(c).ToString) + Val(r(c).ToString)
                    End If
                Next
            End If
        Next
        Return grp
    End Function

    ''' <summary>
    ''' A paper width setting of the company: Print_size8, Print_size8b or Print_size8d for the
    ''' Form 8, 8B and 8D prints; 0 when it is not set.
    ''' </summary>
    Public Shared Function fetchprintwidth(ByVal sizecolumn As String) As Double
        Dim con As New connection
        Dim cmd As New SqlCommand("select " & sizecolumn & " from companymaster where status=0", con.dupcon)
        con.dupcon.Open()
        Dim size As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        If size Is Nothing OrElse IsDBNull(size) Then
            MsgBox("Please set the paper width to print", MsgBoxStyle.Information)
            Return 0
        End If
        Return size
    End Function
End Class
