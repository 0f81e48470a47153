Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports Universal

''' <summary>
''' The bill previews that the sales entry opens, against the bills it stages in All_Bill_Master
''' and All_Bill_Master1 of a company made for these tests.
''' </summary>
<Collection("Database")>
Public Class SalesPrintFormTests
    Shared ReadOnly company As String = newcompany()

    Private Shared Function newcompany() As String
        connection.writesetting("ConnectionIdentifier.txt", "127.0.0.1")
        Dim name As String = "P" & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpper
        Dim reg As New companyregistration
        TestCompanies.Made.Add(name)
        reg.createcompany(name, "MAIN ROAD", "0471 2222222", "+919999999999", "a@b.in", "", "", "", "KERALA", "32", "", "/tmp", "GOLD", "secret")
        Return name
    End Function

    Public Sub New()
        Dim sc As New SelectCompany
        sc.setcompany(company)
    End Sub

    Private Shared Sub Exec(ByVal sql As String, ParamArray p() As Object)
        Using con As New SqlConnection(New connection().dupconstr)
            con.Open()
            Dim cmd As New SqlCommand(sql, con)
            For i As Integer = 0 To p.Length - 1 Step 2
                cmd.Parameters.AddWithValue(p(i), p(i + 1))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Stages a bill line as the sales entry does.</summary>
    Private Shared Sub BillLine(ByVal table As String, ByVal billno As Integer, ByVal item As String, ByVal qty As Double, ByVal dis As Double)
        Exec("insert into " & table & "(Bill_No, Sl_No, company, Item_Name, subcategory, batchcode, Tax, Unit_Price, Qty, total, dis, tax_amt) values(@b, 1, 'Intra State', @i, '', '', 18, 10, @q, @t, @d, 0)",
             "@b", billno, "@i", item, "@q", qty, "@t", qty * 10, "@d", dis)
    End Sub

    <Fact>
    Public Sub Print8FormShowsTheGstLayoutOfTheSettingsAndTheDebitNoteHeading()
        Exec("update companymaster set Print_size8=8, billing_mode='NORMAL', cpmpo_type='FULL', Turnover='Less than INR 1.5 Cr', IncludeTax='NO'")
        Exec("delete from All_Bill_Master")
        BillLine("All_Bill_Master", 7, "SOAP", 2, 0)
        BillLine("All_Bill_Master", 7, "SOAP", 3, 0)
        Dim f As New Print8Form
        f.db_cr_type = "debit"
        f.billno1 = "INV9"
        f.Show()
        Dim rpt As ReportDocument = CType(f.CrystalReportViewer1.ReportSource, ReportDocument)
        Assert.IsType(Of reportsalesintrawithoutdis_full)(rpt)
        Assert.Equal(2, rpt.Rows.Count)
        Assert.Equal("DBN No:", CType(rpt.ReportDefinition.Sections(1).ReportObjects("txtbilno"), TextObject).Text)
        Assert.Equal("Bill No: INV9", CType(rpt.ReportDefinition.Sections(1).ReportObjects("txtdeb_cre_no"), TextObject).Text)
        ' Group merges the two lines of the item.
        f.btngrp.Visible = True
        f.btngrp.PerformClick()
        rpt = CType(f.CrystalReportViewer1.ReportSource, ReportDocument)
        Assert.Equal(1, rpt.Rows.Count)
        Assert.Equal(5.0, CDbl(f.dt.Rows(0)("Qty")))
        f.Close()
    End Sub

    <Fact>
    Public Sub Print8FormTakesTheDiscountLayoutWhenALineHasADiscount()
        Exec("update companymaster set Print_size8=8, billing_mode='NORMAL', cpmpo_type='HALF', Turnover='Less than INR 1.5 Cr', IncludeTax='NO'")
        Exec("delete from All_Bill_Master")
        BillLine("All_Bill_Master", 8, "SOAP", 2, 0)
        BillLine("All_Bill_Master", 8, "OIL", 1, 5)
        Dim f As New Print8Form
        f.Show()
        Assert.IsType(Of reportsalesintrawithdis)(f.CrystalReportViewer1.ReportSource)
        f.Close()
    End Sub

    <Fact>
    Public Sub Print8bFormShowsTheLatestForm8BBill()
        Exec("update companymaster set Print_size8b=6, print8bwithspace='NO'")
        BillLine("All_Bill_Master1", 11, "SOAP", 1, 0)
        BillLine("All_Bill_Master1", 12, "OIL", 1, 0)
        BillLine("All_Bill_Master1", 12, "RICE", 1, 0)
        Dim f As New Print8bForm
        f.Show()
        Dim rpt As ReportDocument = CType(f.CrystalReportViewer1.ReportSource, ReportDocument)
        Assert.IsType(Of report8b)(rpt)
        Assert.Equal(2, rpt.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub Print8dFormShowsTheLatestBillOnThe8InchLayout()
        Exec("update companymaster set Print_size8d=8, print8dwithspace='NO'")
        Exec("delete from All_Bill_Master")
        BillLine("All_Bill_Master", 3, "SOAP", 1, 0)
        Dim f As New Print8dForm
        f.Show()
        Dim rpt As ReportDocument = CType(f.CrystalReportViewer1.ReportSource, ReportDocument)
        Assert.IsType(Of form8dsize8)(rpt)
        Assert.Equal(1, rpt.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub PrintTprintShowsTheShortReceiptWithoutGst()
        Exec("update companymaster set gst_status=''")
        Exec("delete from THERMALPRINT")
        Exec("insert into THERMALPRINT(billno, billdate, item, subcategory, rate, Mrp, qty, total, billtotal) values('T1', @d, 'SOAP', '', 10, 12, 2, 20, 50)", "@d", Today)
        Exec("insert into THERMALPRINT(billno, billdate, item, subcategory, rate, Mrp, qty, total, billtotal) values('T1', @d, 'SOAP', '', 10, 12, 3, 30, 50)", "@d", Today)
        Dim f As New printTprint
        f.Show()
        Dim rpt As ReportDocument = CType(f.CrystalReportViewer1.ReportSource, ReportDocument)
        Assert.IsType(Of smallprint)(rpt)
        Assert.Equal(1, rpt.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub FxPrintPriviewShowsThePartnersAccountRows()
        Dim dt As New DataTable
        For Each c In {"Company", "Particulars", "Amount", "Name"}
            dt.Columns.Add(c)
        Next
        dt.Rows.Add("ACME", "To Capital", "1000", "RAVI")
        dt.Rows.Add("ACME", "By Interest", "120", "RAVI")
        Dim f As New FxPrintPriview
        f.partnersaccountprint(dt)
        Dim rpt As ReportDocument = CType(f.CrystalReportViewer1.ReportSource, ReportDocument)
        Assert.Equal(2, rpt.Rows.Count)
    End Sub
End Class
