Imports System.Windows.Forms
Imports Universal

''' <summary>
''' Forms, each run from its caller (the form or menu that opens it):
''' the supplier picker of the purchase entry, the composition tax report of the
''' bill-wise tax report, the SMS settings of the Shortcuts, the database without tables of the
''' Settings menu, and the company details form, which nothing opens.
''' </summary>
<Collection("Database")>
Public Class CallerFormTests
    Public Sub New()
        FormsCompany.Use()
    End Sub

    <Fact>
    Public Sub PickingASupplierFillsThePurchaseEntrysSupplier()
        Dim name As String = "SUPPLIER " & Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
        ' A company of its own, whose purchases are only those the program saved (the shared one
        ' holds rows that other tests wrote by hand).
        Dim company As String = NewCompany()
        FormsCompany.ExecIn(company, "insert into CUSTOMERRECORDS(custname,address,phone,cu_gst,cu_state,cu_st_code,tin,mode,status) values(@p0,'PORT ROAD','0484','32AAACS1234A1Z5','KERALA','32','TIN77',1,0)", name)
        ' The picker fills the purchase entry's default instance; a new one is opened, as after the program's start.
        Universal.My.MyProject.Forms.PurchaseEntry = Nothing
        Dim entry As PurchaseEntry = Universal.My.MyProject.Forms.PurchaseEntry
        Using s As New Answers
            s.OnWindow = Sub(f)
                             Dim pick As SelectAupplier = TryCast(f, SelectAupplier)
                             If pick Is Nothing Then Exit Sub
                             pick.txtsearch.Text = name
                             pick.dgv.CurrentCell = pick.dgv.Rows(0).Cells(0)
                             pick.btnSelect.PerformClick()
                         End Sub
            entry.Show()
            FormDriver.Click(entry, "btnLease")
            Assert.Equal({name, "PORT ROAD", "TIN77", "32AAACS1234A1Z5", "32"}, {entry.txtDistributer.Text, entry.txtPlace.Text, entry.txttin.Text, entry.txtgst.Text, entry.txtst_code.Text})
            entry.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CompositionTaxIsTheRateOnEachBillOfThePeriod()
        Dim day As New Date(2011, 2, 3)
        FormsCompany.SalesBill("CT1", day, "CUST CT", "CT ITEM", 1, 1000, 0)
        FormsCompany.SalesBill("CT2", day, "CUST CT", "CT ITEM", 1, 500, 10)
        Using s As New Answers, report As New gstBilltaxrepo
            report.Trn_Type = "SAL"
            report.Show()
            FormDriver.Click(report, "btncopotax")
            Dim f As composition_tax_report = Universal.My.MyProject.Forms.composition_tax_report
            f.dtFrom.Value = day
            f.dtTo.Value = day
            f.txtper.Text = "1"
            f.btnSearch.PerformClick()
            Assert.Equal({"CT1 1000.00 10.00", "CT2 550.00 5.50"}, f.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("colinvoice").Value & " " & r.Cells("colamount").Value & " " & r.Cells("coltax").Value))
            ' Print: the bills in the composition tax layout of the print preview.
            f.btnPrint.PerformClick()
            Dim preview As PrintPriview = Universal.My.MyProject.Forms.PrintPriview
            Assert.IsType(Of composition_tax)(preview.CrystalReportViewer1.ReportSource)
            Assert.Equal({"CT1 10.00", "CT2 5.50"}, preview.dtSal.Rows.Cast(Of DataRow).Select(Function(r) r("InvoiceNo") & " " & r("Tax")))
            preview.Close()
            f.Close()
            Assert.Empty(s.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SmsSettingsFromTheShortcutsAreKeptAndATestMessageGoesToTheGateway()
        Dim message As String = "TEST " & Guid.NewGuid.ToString("N").Substring(0, 6)
        Using s As New Answers, shortcuts As New Shortcuts
            FormDriver.Click(shortcuts, "btnSmsSettings")
            Dim f As MyNewSmsform = Universal.My.MyProject.Forms.MyNewSmsform
            f.txtUrl.Text = "https://sms.example/send"
            f.txtUser.Text = "shop"
            f.txtPassword.Text = "pw"
            f.txtSender.Text = "SHOPIN"
            FormDriver.Click(f, "btnSave")
            f.txtMobile.Text = "9876543210"
            f.txtMessage.Text = message
            FormDriver.Click(f, "btnSend")
            Assert.Equal({"Saved Successfully"}, s.Messages)
            Assert.EndsWith(vbTab & "SHOPIN" & vbTab & "9876543210" & vbTab & message, IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, "smsoutbox.txt")).Last)
            f.Close()
            Dim again As New MyNewSmsform
            again.Show()
            Assert.Equal({"https://sms.example/send", "shop", "SHOPIN"}, {again.txtUrl.Text, again.txtUser.Text, again.txtSender.Text})
            again.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DatabaseWithoutTablesIsCreatedAndOfferedByThePicker()
        Dim name As String = "E" & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpper
        Using s As New Answers
            TestCompanies.Made.UnionWith({name, "master"})
            Dim f As New DbcreationwithoutTable
            f.Show()
            f.txtcompany.Text = name
            f.btnCreate.PerformClick()
            Assert.Equal({"Database " & name & " created"}, s.Messages)
            Assert.Contains(name, Universal.My.MyProject.Forms.SelectCompany.cmbcompany.Items.Cast(Of Object).Select(Function(i) i.ToString))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CompanyDetailsAreSavedInTheCompanyMaster()
        Dim company As String = NewCompany()
        Using s As New Answers
            Dim f As New technocompanyregisteration
            f.Show()
            Assert.Equal({company, "MAIN ROAD"}, {f.txtcompany.Text, f.txtaddress.Text})
            f.txtaddress.Text = "NEW BAZAAR"
            f.txtphone.Text = "0471 3333333"
            f.btnSave.PerformClick()
            Assert.Equal({"Saved Successfully"}, s.Messages)
            f.Close()
        End Using
        Dim row As DataRow = FormsCompany.QueryIn(company, "select company,address,phone from companymaster where status=0").Rows(0)
        Assert.Equal({company, "NEW BAZAAR", "0471 3333333"}, {row(0), row(1), row(2)})
    End Sub

    ''' <summary>A new company, made and picked as at the program's start.</summary>
    Private Shared Function NewCompany() As String
        Dim company As String = FormsCompany.Create("D")
        Call New SelectCompany().setcompany(company)
        Return company
    End Function
End Class
