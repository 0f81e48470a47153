Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Universal

''' <summary>
''' The sales search (salessearch1) run as a user runs it, in a company made and picked by the
''' program's own start, on bills saved in its SALESMASTER.
''' </summary>
<Collection("Database")>
Public Class SalesSearchTests
    Shared ReadOnly company As String = "S" & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpper

    Shared Sub New()
        connection.writesetting("ConnectionIdentifier.txt", "127.0.0.1")
        TestCompanies.Made.Add(company)
        Call New companyregistration().createcompany(company, "MAIN ROAD", "0471 2222222", "+919999999999", "a@b.in", "", "", "", "KERALA", "32", "", "/tmp", "GOLD", "secret")
        Call New SelectCompany().setcompany(company)
        Using con As New SqlConnection(connection.serverstr(company))
            con.Open()
            For Each s In {"insert into FINANCIALYEARSETTINGS(fyear,tyear,status,state) values('2024','2025',0,1)",
                           "insert into SALESMASTER(invoiceNo,BillDate,custname,GrantTotal,paidamt,balamt,camt,status) values('8001','2024-12-10','RAVI',354,100,254,0,0)",
                           "insert into SALESMASTER(invoiceNo,BillDate,custname,GrantTotal,paidamt,balamt,camt,status) values('8002','2024-12-11','RAVI',118,118,0,0,0)",
                           "insert into SALESMASTER(invoiceNo,BillDate,custname,GrantTotal,paidamt,balamt,camt,status) values('8003','2024-12-11','ANU',59,0,0,59,0)",
                           "insert into SALESMASTER(invoiceNo,BillDate,custname,GrantTotal,paidamt,balamt,camt,status) values('8004','2024-12-11','ANU',500,500,0,0,1)",
                           "insert into SALESMASTER(invoiceNo,BillDate,custname,GrantTotal,paidamt,balamt,camt,status) values('8005','2024-12-20','RAVI',70,70,0,0,0)"}
                Call New SqlCommand(s, con).ExecuteNonQuery()
            Next
        End Using
    End Sub

    Public Sub New()
        Call New SelectCompany().setcompany(company)
    End Sub

    Private Shared Function Find(Of T As Control)(f As Form, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Function Search(customer As String) As salessearch1
        Dim f As New salessearch1
        f.Show()
        Find(Of DateTimePicker)(f, "dtpFrom").Value = New Date(2024, 12, 10)
        Find(Of DateTimePicker)(f, "dtpTo").Value = New Date(2024, 12, 11)
        Find(Of ComboBox)(f, "cboDistributer").Text = customer
        Find(Of Button)(f, "btnSearch").PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub SearchListsTheCustomersBillsOfTheDatesWithTheirTotals()
        Using f = Search("RAVI")
            Dim dgv = Find(Of DataGridView)(f, "dgv")
            Assert.Equal({"8001", "8002"}, dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("colPurchaseNo").Value.ToString).ToArray)
            Assert.Equal("472.00", Find(Of TextBox)(f, "txttotal").Text)
            Assert.Equal("218.00", Find(Of TextBox)(f, "txtpaid").Text)
            Assert.Equal("254.00", Find(Of TextBox)(f, "txtcredit").Text)
        End Using
    End Sub

    ''' <summary>
    ''' "All" lists every customer's bills, but not a cancelled bill (status 1) nor one after the
    ''' last date; the balance left counts the bank amount as paid.
    ''' </summary>
    <Fact>
    Public Sub AllLeavesOutCancelledBillsAndBillsOutsideTheDates()
        Using f = Search("All")
            Dim dgv = Find(Of DataGridView)(f, "dgv")
            Assert.Equal({"8001", "8002", "8003"}, dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("colPurchaseNo").Value.ToString).ToArray)
            Assert.Equal("59.00", Find(Of TextBox)(f, "txtbank").Text)
            Assert.Equal("254.00", Find(Of Label)(f, "lblProfit").Text)
        End Using
    End Sub
End Class
