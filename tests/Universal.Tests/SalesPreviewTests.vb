Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms
Imports System.Windows.Forms
Imports Universal

''' <summary>
''' The previews the sales entry opens when it does not print at once (Form H, Form 8E and the
''' estimate), over the bills it stages, in a company made for these tests.
''' </summary>
<Collection("Database")>
Public Class SalesPreviewTests
    Shared ReadOnly company As String = "V" & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpper

    Shared Sub New()
        connection.writesetting("ConnectionIdentifier.txt", "127.0.0.1")
        TestCompanies.Made.Add(company)
        Call New companyregistration().createcompany(company, "MAIN ROAD", "0471 2222222", "+919999999999", "a@b.in", "", "", "", "KERALA", "32", "", "/tmp", "GOLD", "secret")
    End Sub

    Public Sub New()
        Call New SelectCompany().setcompany(company)
    End Sub

    Private Shared Sub Exec(ByVal ParamArray statements() As String)
        Using con As New SqlConnection(connection.serverstr(company))
            con.Open()
            For Each s In statements
                Call New SqlCommand(s, con).ExecuteNonQuery()
            Next
        End Using
    End Sub

    Private Shared Function Shown(ByVal f As Form) As ReportDocument
        Return CType(Find(Of CrystalReportViewer)(f, "CrystalReportViewer1").ReportSource, ReportDocument)
    End Function

    ''' <summary>Two lines of bill 5 and one of an older bill 4, staged as the entry stages them.</summary>
    Private Shared Sub StageBills(ByVal table As String, ByVal billcolumn As String)
        Exec("delete from " & table,
             "insert into " & table & "(" & billcolumn & ", company, qty, total) values(4, 'Intra State', 1, 10)",
             "insert into " & table & "(" & billcolumn & ", company, qty, total) values(5, 'Intra State', 2, 20)",
             "insert into " & table & "(" & billcolumn & ", company, qty, total) values(5, 'Intra State', 3, 30)")
    End Sub

    <Fact>
    Public Sub FormHPreviewShowsTheLatestBillOnItsWidth()
        Exec("update companymaster set Print_sizeH=6, print8hwithspace='NO', softwaretype='BARCODE'")
        StageBills("All_Bill_Master", "Bill_No")
        Using f As New PrintHForm
            f.Show()
            Assert.IsType(Of FormH)(Shown(f))
            Assert.Equal(2, Shown(f).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FormHOnTheThermalWidthPrintsTheLayoutPreviewed()
        Dim item As String = "TH" & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
        Exec("update companymaster set Print_sizeH=3", "delete from All_Bill_Master",
             "insert into All_Bill_Master(Bill_No, company, Item_Name, qty, total) values(5, 'Intra State', '" & item & "', 1, 10)")
        Using f As New PrintHForm
            f.Show()
            Assert.IsType(Of Tprint8h)(Shown(f))
            f.Bt_Print.PerformClick()
            Assert.Contains(">Tprint8h<", SalesPurchaseFormTests.Printed(item))
        End Using
    End Sub

    <Fact>
    Public Sub Form8EPreviewShowsTheLatestBillOnItsWidth()
        Exec("update companymaster set Print_size8e=8, tmr='NO'")
        StageBills("All_Bill_Master", "Bill_No")
        Using f As New print8e
            f.Show()
            Assert.IsType(Of PurchaseBillNormal)(Shown(f))
            Assert.Equal(2, Shown(f).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub EstimatePreviewShowsTheLatestEstimate()
        Exec("update companymaster set Print_sizeest=6, setestimate='NO', softwaretype='BARCODE'")
        StageBills("duplicatebillmaster", "billno")
        Using f As New printEstimate
            f.Show()
            Assert.IsType(Of Estimatewithcompanyname)(Shown(f))
            Assert.Equal(2, Shown(f).Rows.Count)
        End Using
    End Sub
End Class
