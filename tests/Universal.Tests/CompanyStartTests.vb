Imports System.Data.SqlClient
Imports Universal

''' <summary>
''' The program's start against the database stand-in: a new company is created, picked and
''' logged in to as its first user.
''' </summary>
<Collection("Database")>
Public Class CompanyStartTests
    ' The program reads its settings next to the exe, here the test host's folder.
    Shared Sub New()
        connection.writesetting("ConnectionIdentifier.txt", "127.0.0.1")
    End Sub

    Private Shared Function newcompany(ByVal password As String) As String
        Dim name As String = "T" & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpper
        Dim reg As New companyregistration
        TestCompanies.Made.Add(name)
        reg.createcompany(name, "MAIN ROAD", "0471 2222222", "+919999999999", "a@b.in", "", "", "", "KERALA", "32", "", "/tmp", "GOLD", password)
        Return name
    End Function

    <Fact>
    Public Sub NewCompanyIsListedPickedAndItsFirstUserLogsIn()
        Dim name As String = newcompany("secret")
        Dim companies As DataTable = New selectcom_name().fetch_company()
        Assert.Contains(name, companies.Rows.Cast(Of DataRow).Select(Function(r) r.Item(0).ToString))

        Dim sc As New SelectCompany
        sc.setcompany(name)
        Dim log As New login
        Dim user As DataTable = log.checkuser(companyregistration.firstuser, "secret")
        Assert.Equal(1, user.Rows.Count)
        Assert.Equal(-1, CInt(user.Rows(0).Item(0)))
        ' The company starts inside its trial.
        Assert.Equal(100, log.maxlimit())
        Dim con As New connection
        Dim da As New SqlDataAdapter("select package,gst_status from companymaster where company=@company", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = name
        Dim dt As New DataTable
        da.Fill(dt)
        Assert.Equal("GOLD", dt.Rows(0).Item(0))
    End Sub

    <Fact>
    Public Sub WrongPasswordFindsNoUser()
        Dim name As String = newcompany("secret")
        Dim sc As New SelectCompany
        sc.setcompany(name)
        Assert.Equal(0, New login().checkuser(companyregistration.firstuser, "wrong").Rows.Count)
    End Sub

    <Fact>
    Public Sub CompanyWhoseDatabaseExistsIsNotCreatedOrListedAgain()
        Dim name As String = newcompany("secret")
        Dim reg As New companyregistration
        Assert.ThrowsAny(Of Exception)(Sub() reg.createcompany(name, "X", "", "", "", "", "", "", "", "", "", "/tmp", "BRONZE", "other"))
        Dim companies As DataTable = New selectcom_name().fetch_company()
        Assert.Equal(1, companies.Rows.Cast(Of DataRow).Count(Function(r) r.Item(0).ToString = name))
    End Sub
End Class
