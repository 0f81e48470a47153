Imports System.Data.SqlClient
Imports System.IO
Imports Universal

''' <summary>
''' The staff, service, bonus card and settings forms against a company made through
''' the program's own company registration, one job a test, through each form's own functions.
''' </summary>
<Collection("Database")>
Public Class StaffServiceSettingsTests
    Shared ReadOnly company As String

    Shared Sub New()
        connection.writesetting("ConnectionIdentifier.txt", "127.0.0.1")
        company = newcompany()
    End Sub

    Private Shared Function newcompany() As String
        Dim name As String = "T" & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpper
        Dim reg As New companyregistration
        TestCompanies.Made.Add(name)
        reg.createcompany(name, "MAIN ROAD", "", "", "", "", "", "", "KERALA", "32", "", "/tmp", "GOLD", "secret")
        Return name
    End Function

    ''' <summary>Points the program at the test company, as picking it at the start does.</summary>
    Private Shared Sub pick(ByVal name As String)
        Dim sc As New SelectCompany
        sc.setcompany(name)
    End Sub

    Private Shared Function scalar(ByVal sql As String) As Object
        Using cn As New SqlConnection(New connection().dupconstr)
            cn.Open()
            Return New SqlCommand(sql, cn).ExecuteScalar
        End Using
    End Function

    Private Shared Function addstaff(ByVal name As String, ByVal salary As Boolean, ByVal amount As Double) As String
        Dim f As New Staff_Details
        Dim id As String = f.NewEmpId
        f.InsertStaff(id, name, New Date(2024, 4, 1), "SSLC", "ROAD", "9999", "TECHNICIAN", salary, amount)
        Return id
    End Function

    <Fact>
    Public Sub StaffGetNumberedCodesAndOneWithAttendanceIsKept()
        pick(company)
        Dim a As String = addstaff("ANU", False, 500)
        Dim b As String = addstaff("BINU", True, 15000)
        Assert.Equal(Val(Mid(a, 2)) + 1, Val(Mid(b, 2)))
        Dim f As New Staff_Details
        Dim row As DataRow = f.LoadStaff.Select("emp_id='" & b & "'")(0)
        Assert.Equal("BINU", row("name"))
        Assert.True(row("sal_wage"))
        Dim att As New Staff_Attendance
        att.SaveAttendance(New Date(2024, 5, 2), New List(Of String) From {a}, New List(Of String) From {""})
        Assert.Equal(0, f.DeleteStaff(a))
        Assert.Equal(1, f.DeleteStaff(b))
    End Sub

    <Fact>
    Public Sub AttendanceOfADayIsReplacedAndListedInTheRegister()
        pick(company)
        Dim a As String = addstaff("CHINNU", False, 400)
        Dim b As String = addstaff("DAS", False, 400)
        Dim att As New Staff_Attendance
        Dim d As New Date(2024, 6, 3)
        att.SaveAttendance(d, New List(Of String) From {a, b}, New List(Of String) From {"", "HALF DAY"})
        att.SaveAttendance(d, New List(Of String) From {b}, New List(Of String) From {"LATE"})
        Dim reg As New Staff_AttendanceReport
        Dim rows As DataTable = reg.FetchAttendance(New Date(2024, 6, 1), New Date(2024, 6, 30), "")
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal("DAS", rows.Rows(0)("name"))
        Assert.Equal("LATE", rows.Rows(0)("remarks"))
        Assert.Equal(0, reg.FetchAttendance(New Date(2024, 6, 1), New Date(2024, 6, 30), a).Rows.Count)
    End Sub

    <Fact>
    Public Sub OverTimeIsAddedAndOneRowRemoved()
        pick(company)
        Dim a As String = addstaff("ELDHO", False, 450)
        Dim ot As New Staff_OverTime
        Dim d As New Date(2024, 7, 1)
        ot.InsertOverTime(d, a, 150)
        ot.InsertOverTime(d, a, 150)
        Assert.Equal(1, ot.DeleteOverTime(d, a, 150))
        Assert.Equal(150D, CDec(scalar("select sum(amount) from STAFF_OVERTIME where emp_id='" & a & "'")))
    End Sub

    <Fact>
    Public Sub SalaryChequeIsPassedOnce()
        pick(company)
        Dim a As String = addstaff("FAISAL", True, 12000)
        scalar("insert into STAFF_SALARY(entry_no,entry_date,emp_id,mode,bank,cheque,bank_amt,ch_date) values('S1','2024-08-01','" & a & "','CHEQUE','SBI','123456',12000,'2024-08-05')")
        Dim f As New Staff_cheque
        Dim id As Integer = f.FetchCheques("PENDING").Select("cheque='123456'")(0)("id")
        Assert.Equal(1, f.SetChequeState(id, True))
        Assert.Equal(0, f.SetChequeState(id, False))
        Assert.Single(f.FetchCheques("PASSED").Select("cheque='123456'"))
        Assert.Empty(f.FetchCheques("CANCELLED").Select("cheque='123456'"))
    End Sub

    <Fact>
    Public Sub ProcessedSalaryIsSaved()
        pick(company)
        SignIn("SuperAdmin")
        Dim a As String = addstaff("KAVYA", True, 9000)
        Dim f As New Staff_Salary
        f.Show()
        Using New MessageBoxes
            f.cmbName.SelectedValue = a
            Click(f, "ButtonX1")
            Click(f, "btnSave")
        End Using
        f.Close()
        Assert.Equal(9000D, CDec(scalar("select paidamt from STAFF_SALARY where emp_id='" & a & "'")))
    End Sub

    <Fact>
    Public Sub EveryAdvanceOfThePeriodIsTakenFromTheSalary()
        pick(company)
        SignIn("SuperAdmin")
        Dim a As String = addstaff("LEENA", True, 9000)
        scalar("insert into STAFF_SALARY(entry_no,entry_date,emp_id,mode,cash,bank_amt,sal_advance) values('A1','2024-06-05','" & a & "','CASH',1000,0,1)")
        scalar("insert into STAFF_SALARY(entry_no,entry_date,emp_id,mode,cash,bank_amt,sal_advance) values('A2','2024-06-20','" & a & "','CASH',500,0,1)")
        Dim f As New Staff_Salary
        f.Show()
        Using New MessageBoxes
            f.cmbName.SelectedValue = a
            f.dtpFrom.Value = New Date(2024, 6, 1)
            f.dtpTo.Value = New Date(2024, 6, 30)
            Click(f, "ButtonX1")
        End Using
        Assert.Equal("1500.00", f.txtAdvance.Text)
        Assert.Equal("7500.00", f.txtNetSal.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub SundryCreditorsEnteredOneAfterAnotherGetIdsOfTheirOwn()
        pick(company)
        SignIn("SuperAdmin")
        Dim f As New sundrydetailsNew
        f.Show()
        f.cboCD.Text = "Creditor"
        Using New MessageBoxes
            For Each name In {"SUNDRY ONE", "SUNDRY TWO"}
                f.txtname.Text = name
                f.txtBalance.Text = "100"
                Click(f, "bnEnter")
            Next
        End Using
        f.Close()
        Assert.Equal(2, CInt(scalar("select count(distinct id) from sundry_details where name in ('SUNDRY ONE','SUNDRY TWO')")))
    End Sub

    <Fact>
    Public Sub ComplaintIsRegisteredAssignedAndHandedToAnotherEngineer()
        pick(company)
        Dim a As String = addstaff("GIRISH", False, 500)
        Dim b As String = addstaff("HARI", False, 500)
        Dim reg As New Serv_Cmp_Register
        Dim cmp As String = reg.NewCmpNo
        reg.InsertComplaint(cmp, "JOHN", "PALACE ROAD", "9447000000", "NO DISPLAY")
        Dim work As New Serv_Cmp_Diagnostics
        work.AssignWork(cmp, a, New Date(2024, 9, 1), New List(Of Object()) From {New Object() {"CHIP LEVEL", 500.0, 18.0}, New Object() {"CLEANING", 100.0, 0.0}})
        Assert.Equal(690D, CDec(scalar("select totalamt from COMPLAINT_REGISTER where custid='" & cmp & "'")))
        Assert.Equal(0, reg.DeleteComplaint(cmp))
        Dim ch As New Serv_Work_Changeing
        ch.ChangeEngineer(cmp, b)
        Dim row As DataRow = ch.FetchPendingWork.Select("custid='" & cmp & "'")(0)
        Assert.Equal("HARI", row("name"))
    End Sub

    <Fact>
    Public Sub ServiceChequeIsCancelled()
        pick(company)
        scalar("insert into SERVICE_HEADER(cmp_no,entry_date,name,bank,cheque,bank_amt,ch_date) values('C900','2024-09-02','KIRAN','SBI','777',590,'2024-09-09')")
        Dim f As New Serv_cheque
        Dim id As Long = f.FetchCheques("PENDING").Select("cheque='777'")(0)("id")
        Assert.Equal(1, f.SetChequeState(id, False))
        Assert.Single(f.FetchCheques("CANCELLED").Select("cheque='777'"))
    End Sub

    <Fact>
    Public Sub EngineerIsSavedAndFoundByCode()
        pick(company)
        Dim demo As New demooperation
        Dim code As String = demo.getcode
        demo.sqlinsert(code, New Date(2024, 1, 10), "LIJO", "ROAD", "0471", "9400000000", "ENGINEER", 9000)
        Dim arr As ArrayList = demo.sqlselect(code)
        Assert.Equal("LIJO", arr(2).ToString.Trim)
        Assert.Contains(code, demo.loadcombo.Cast(Of Object).Select(Function(c) c.ToString.Trim))
    End Sub

    <Fact>
    Public Sub CardAssignedToACustomerIsInTheCardList()
        pick(company)
        scalar("insert into CUSTOMERRECORDS(CustomerID,custname,address,phone,status) values('CU77','MANU','BEACH ROAD','9895000000',0)")
        Dim card As New BonusCard
        card.InsertCard("CARD77", 5, New Date(2030, 1, 1))
        Assert.True(card.CardExists("CARD77"))
        Dim list As New frmCustSelect
        Assert.Empty(list.FetchCards("CARD77").Rows)
        Dim assign As New BonusCardMaster
        assign.AssignCard("CARD77", "CU77", "MANU", "BEACH ROAD", "9895000000")
        Dim rows As DataTable = list.FetchCards("9895")
        Assert.Equal("CU77", rows.Rows(0)("custid"))
        Assert.Equal(5.0, rows.Rows(0)("disc_per"))
        Assert.Equal(0, card.DeleteCard("CARD77"))
    End Sub

    <Fact>
    Public Sub BonusBalanceCountsEarnedRedeemedAndPaid()
        pick(company)
        scalar("insert into CUSTOMERRECORDS(custname,status,mode,oldbal) values('NAVAS',0,0,50)")
        scalar("insert into BONUS_MASTERNEW(name,bonusamt,billamt,invdate,invno) values('NAVAS',30,1500,'2024-10-01','101')")
        scalar("insert into SALESMASTER(invoiceno,billdate,custname,granttotal,totbonus,status) values('102','2024-10-05','NAVAS',800,20,0)")
        scalar("insert into WITHDRAW(id,purpose,incharge,wdate,amount,chamt,status) values('W1','BONUS PAYMENT|102','NAVAS','2024-10-06',10,0,0)")
        Dim t As New BonusTransactions
        Assert.Equal(50.0, t.FetchOpening("NAVAS"))
        Assert.Equal(3, t.FetchTransactions("NAVAS").Rows.Count)
        Dim r As DataRow = New bonusreport().FetchBonus.Select("custname='NAVAS'")(0)
        Assert.Equal(50.0 + 30 - 20 - 10, CDbl(r("oldbal")) + r("earned") - r("redeemed") - r("paid"))
    End Sub

    <Fact>
    Public Sub FirstFinancialYearIsCurrentAndAnotherCanBeChosen()
        Dim name As String = newcompany()
        pick(name)
        Dim f As New Financialyear_settings
        Dim fc As New Finantialclass
        Assert.Equal(1, f.AddYear(New Date(2024, 4, 1), New Date(2025, 3, 31)))
        Assert.Equal(1, f.AddYear(New Date(2025, 4, 1), New Date(2026, 3, 31)))
        Assert.Equal(0, f.AddYear(New Date(2025, 4, 1), New Date(2026, 3, 31)))
        Assert.Equal(New Date(2024, 4, 1), fc.fetch_fina_year.Rows(0)(0))
        f.SetCurrentYear(New Date(2025, 4, 1), New Date(2026, 3, 31))
        Assert.Equal(1, fc.fetch_fina_year.Rows.Count)
        Assert.Equal(New Date(2025, 4, 1), fc.fetch_fina_year.Rows(0)(0))
    End Sub

    <Fact>
    Public Sub TaxRateOfAYearIsSavedOnceAndDeleted()
        pick(company)
        Dim f As New TaxSettings
        f.SaveRate("Y1", 18, 1)
        f.SaveRate("Y1", 18, 2)
        Dim dt As DataTable = f.FetchRates("Y1")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(2.0, dt.Rows(0)("cess"))
        f.DeleteRate(dt.Rows(0)("slno"))
        Assert.Empty(f.FetchRates("Y1").Rows)
    End Sub

    <Fact>
    Public Sub TermsAreKeptAsOneRow()
        pick(company)
        Dim f As New TermsAndConditions
        f.SaveTerms("F8", "F8B", "GOODS ONCE SOLD", "", "", "", "")
        f.SaveTerms("F8", "F8B", "NO RETURN", "SUBJECT TO JURISDICTION", "", "", "")
        Dim dt As DataTable = f.FetchTerms
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("NO RETURN", dt.Rows(0)("terms1"))
        f.DeleteTerms()
        Assert.Empty(f.FetchTerms.Rows)
    End Sub

    <Fact>
    Public Sub SuperAdminGetsTheMenusOfThePackage()
        pick(company)
        scalar("delete from USER_MENUS")
        scalar("insert into USER_MENUS(menu_name,description,master_form,gold,service) values('mnuSales','Sales',1,1,0)")
        scalar("insert into USER_MENUS(menu_name,description,master_form,gold,service) values('mnuServ','Services',1,0,1)")
        Dim m As New MenuUpdation
        Dim dt As DataTable = m.SelectUserMenusPackage("GOLD", "SERVICE")
        Assert.Equal(2, dt.Rows.Count)
        Using cn As New SqlConnection(New connection().dupconstr)
            cn.Open()
            Dim t As SqlTransaction = cn.BeginTransaction
            m.Insert_Superadmin_Menus(m.SelectUserMenusPackage("GOLD", ""), cn, t)
            t.Commit()
        End Using
        Assert.Equal(1, scalar("select count(*) from USER_ROLES where user_id=-1"))
    End Sub

    <Fact>
    Public Sub StaffOfAnotherCompanyIsImported()
        Dim other As String = newcompany()
        pick(other)
        addstaff("OMANA", False, 300)
        Dim target As String = newcompany()
        pick(target)
        Dim f As New ImportDatabases
        Dim n As Integer = f.copytable("STAFF_MASTER", New SqlConnection(connection.serverstr(other)), New SqlConnection(New connection().dupconstr))
        Assert.Equal(1, n)
        Assert.Equal(1, scalar("select count(*) from STAFF_MASTER"))
        Assert.Equal("OMANA", scalar("select name from STAFF_MASTER"))
    End Sub

    <Fact>
    Public Sub DatabaseWithoutTablesIsListed()
        Dim name As String = "T" & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpper
        TestCompanies.Made.UnionWith({name, "master"})
        Dim f As New DbcreationwithoutTable
        Assert.Equal(1, f.createdatabase(name, "/tmp"))
        Assert.Equal(0, f.createdatabase(name, "/tmp"))
        Assert.Contains(name, New selectcom_name().fetch_company.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
        Using cn As New SqlConnection(connection.serverstr(name))
            cn.Open()
            Assert.Equal(0, New SqlCommand("select count(*) from INFORMATION_SCHEMA.tables", cn).ExecuteScalar)
        End Using
    End Sub
End Class
