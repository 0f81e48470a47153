Imports System.Reflection
Imports System.Windows.Forms
Imports Universal

''' <summary>
''' Sales Remove, the removed bill's View Bill and the sales modification's Select button, on bills
''' saved through the sales entry in the sales entry tests' company.
''' </summary>
<Collection("Database")>
Public Class SalesRemoveTests
    Public Sub New()
        ' The sales entry tests' company, with its salesman and cash in hand, signed in.
        Dim entry As New SalesEntryTests
    End Sub

    ''' <summary>A bill of the item to a customer of its own, saved with the amount paid; its number.</summary>
    Private Shared Function SaveBill(ByVal customer As String, ByVal item As String, ByVal qty As String, ByVal paid As String) As String
        Using boxes As New MessageBoxes, f = SalesEntryTests.Entry("R")
            Find(Of TextBox)(f, "txtTo").Text = customer
            SalesEntryTests.AddItem(f, item, qty)
            Find(Of TextBox)(f, "txtPAmt").Text = paid
            Click(f, "btnSave")
            Assert.Contains("Inserted successfully", boxes.Texts)
            Return Find(Of TextBox)(f, "txtInvoiceNo").Text
        End Using
    End Function

    Private Shared Function Value(ByVal sql As String, ByVal ParamArray p() As Object) As Double
        Return Val(SalesEntryTests.Read(sql, p).Rows(0)(0) & "")
    End Function

    <Fact>
    Public Sub RemovedCreditBillLeavesTheCashAndTheCustomersBalanceAsBeforeIt()
        Dim customer As String = "C" & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
        Dim soap As String = SalesEntryTests.NewItem("SOAP", 100, 90, 0)
        SaveBill(customer, soap, "1", "100")
        Dim cash As Double = Value("select cashinhand from cashstatus where status=0")
        Dim bill As String = SaveBill(customer, soap, "2", "50")
        Assert.Equal(150.0, Value("select bal from sundry_details where name=@p and status=0", "@p", customer))
        Assert.Equal(1, invoicereturnnew.RemoveBill(bill, Today))
        Assert.Equal(cash, Value("select cashinhand from cashstatus where status=0"))
        Assert.Equal(0.0, Value("select bal from sundry_details where name=@p and status=0", "@p", customer))
        Assert.Equal(0.0, Value("select count(*) from cashtransactionhistory where payid=@p and status=0", "@p", bill))
    End Sub

    <Fact>
    Public Sub ViewBillOfARemovedBillListsItsLines()
        Dim bill As String = SaveBill("C" & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper, SalesEntryTests.NewItem("OIL", 90, 80, 0), "1", "90")
        invoicereturnnew.RemoveBill(bill, Today)
        ' The sales remove list's View Bill hands the number to the return form, which shows the bill.
        Using f As New salesreturndetails
            f.txtInvoiceNo.Text = bill
            Assert.Equal(1, f.dgviewitem.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ModificationSelectTakesALineBackToChangeItsQuantity()
        Dim bill As String = SaveBill("C" & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper, SalesEntryTests.NewItem("SOAP", 100, 90, 0), "2", "200")
        Using boxes As New MessageBoxes, f As New modification
            f.Show()
            f.txtInvoiceNo.Text = bill
            Assert.True(f.loadbill())
            f.bntmodify_Click(f.bntmodify, EventArgs.Empty)
            GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.dgviewitem, {New DataGridViewCellEventArgs(f.dgviewitem.Columns("btnselect").Index, 0)})
            Assert.Equal(0, f.dgviewitem.Rows.Count)
            f.txtQty.Text = "3"
            f.btnAdd.PerformClick()
            f.txtPAmt.Text = f.txtGrandTotal.Text
            f.btnSave.PerformClick()
            Assert.Contains("Saved successfully", boxes.Texts)
        End Using
        Assert.Equal(300.0, Value("select GrantTotal from SALESMASTER where invoiceNo=@p", "@p", bill))
        Assert.Equal(3.0, Value("select sum(Qty) from SALESDETAILS where invoiceNo=@p", "@p", bill))
    End Sub
End Class
