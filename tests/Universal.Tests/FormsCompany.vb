Imports System.Data.SqlClient
Imports Universal

''' <summary>
''' One company, made once through the program's own company registration, that the tests of the
''' sales, purchase, stock and manufacturing forms work in; Use picks it before each test, as the
''' company picker does.
''' </summary>
Public Class FormsCompany
    Public Shared ReadOnly Name As String = Create()
    ''' <summary>
    ''' A second company, for the forms that move data from one company into another.
    ''' </summary>
    Public Shared ReadOnly Other As String = Create()

    ''' <summary>A new company, made as the company registration makes it; its name starts with prefix.</summary>
    Public Shared Function Create(Optional ByVal prefix As String = "F") As String
        connection.writesetting("ConnectionIdentifier.txt", "127.0.0.1")
        Dim company As String = prefix & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpper
        TestCompanies.Made.Add(company)
        Dim reg As New companyregistration
        reg.createcompany(company, "MAIN ROAD", "0471 2222222", "+919999999999", "a@b.in", "", "", "", "KERALA", "32", "", "/tmp", "GOLD", "secret")
        Return company
    End Function

    Public Shared Sub Use()
        Call New SelectCompany().setcompany(Name)
    End Sub

    ''' <summary>
    ''' Runs statements on the company's database; @p0, @p1 … take the values in order.
    ''' </summary>
    Public Shared Sub Exec(ByVal sql As String, ParamArray values() As Object)
        ExecIn(Name, sql, values)
    End Sub

    Public Shared Sub ExecIn(ByVal company As String, ByVal sql As String, ParamArray values() As Object)
        Using con As New SqlConnection(connection.serverstr(company))
            con.Open()
            Dim cmd As New SqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared Function Query(ByVal sql As String, ParamArray values() As Object) As DataTable
        Return QueryIn(Name, sql, values)
    End Function

    Public Shared Function QueryIn(ByVal company As String, ByVal sql As String, ParamArray values() As Object) As DataTable
        Dim dt As New DataTable
        Using con As New SqlConnection(connection.serverstr(company))
            Dim da As New SqlDataAdapter(sql, con)
            For i As Integer = 0 To values.Length - 1
                da.SelectCommand.Parameters.AddWithValue("@p" & i, values(i))
            Next
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' A sales bill of one line on the day given.
    ''' </summary>
    Public Shared Sub SalesBill(ByVal invoiceno As String, ByVal day As Date, ByVal customer As String, ByVal item As String, ByVal qty As Double, ByVal rate As Double, ByVal tax As Double)
        Exec("INSERT INTO SALESMASTER (invoiceNo, invoicetype, BillDate, SubTotal, TaxAmt, GrantTotal, custname, address, paidamt, balamt, status) VALUES (@p0, '8', @p1, @p2, @p3, @p4, @p5, 'TOWN', @p4, 0, 0)",
             invoiceno, day, qty * rate, qty * rate * tax / 100, qty * rate * (1 + tax / 100), customer)
        Exec("INSERT INTO SALESDETAILS (invoiceNo, invoicetype, ItemSlno, ItemCode, company, Item, subcategory, bcode, rack, Qty, UP, TaxableVal, taxPercent, taxamt, total, status) VALUES (@p0, '8', 1, 'IC1', 'ACME', @p1, 'STD', 'B1', 'R1', @p2, @p3, @p4, @p5, @p6, @p7, 0)",
             invoiceno, item, qty, rate, qty * rate, tax, qty * rate * tax / 100, qty * rate * (1 + tax / 100))
    End Sub

    ''' <summary>
    ''' A purchase bill of one line on the day given.
    ''' </summary>
    Public Shared Sub PurchaseBill(ByVal pno As String, ByVal day As Date, ByVal dealer As String, ByVal item As String, ByVal qty As Double, ByVal rate As Double, ByVal tax As Double, ByVal sp As Double)
        Exec("INSERT INTO PURCHASEMASTER (PurchaseNo, InvoiceNo, DOP, Dealer, place, netvalue, taxamt, ActualAmt, PaidAmt, BalAmt, status) VALUES (@p0, @p1, @p2, @p3, 'TOWN', @p4, @p5, @p6, @p6, 0, 0)",
             pno, "INV-" & pno, day, dealer, qty * rate, qty * rate * tax / 100, qty * rate * (1 + tax / 100))
        Exec("INSERT INTO PURCHASEDETAILS (PurchaseNo, ItemSlno, company, item, subcategory, bcode, rack, Quantity, up, tax, taxamt, total, sp, DOP, status) VALUES (@p0, 1, 'ACME', @p1, 'STD', 'B1', 'R1', @p2, @p3, @p4, @p5, @p6, @p7, @p8, 0)",
             pno, item, qty, rate, tax, qty * rate * tax / 100, qty * rate * (1 + tax / 100), sp, day)
    End Sub

    ''' <summary>
    ''' An item of the item master with a stock row.
    ''' </summary>
    Public Shared Sub StockItem(ByVal itemcode As String, ByVal item As String, ByVal qty As Double, ByVal bcode As String, ByVal rack As String)
        Exec("INSERT INTO ITEMMASTER (ItemCode, company, item, subcategory, category, up, Sp, Tax, status) VALUES (@p0, 'ACME', @p1, 'STD', 'GENERAL', 40, 50, 5, 0)", itemcode, item)
        Exec("INSERT INTO STOCKREPORT (ItemCode, company, Item, subcategory, category, qty, rack, batchcode, p_price, s_price, mrp, tax, status) VALUES (@p0, 'ACME', @p1, 'STD', 'GENERAL', @p2, @p3, @p4, 40, 50, 55, 5, 0)",
             itemcode, item, qty, rack, bcode)
    End Sub

    Public Shared Function Stock(ByVal itemcode As String) As Double
        Return Val(Query("SELECT SUM(qty) FROM STOCKREPORT WHERE ItemCode = @p0 AND status = 0", itemcode).Rows(0)(0).ToString)
    End Function
End Class

''' <summary>
''' The tests' one collection, so that they run one after another; once all are done, whatever their
''' outcome, each company they made is taken away: its row in sdb's dbpath and its catalog.
''' </summary>
<CollectionDefinition("Database")>
Public Class TestCompanies
    Implements ICollectionFixture(Of TestCompanies), IDisposable
    ''' <summary>The companies and catalogs that the tests make, each added before it is made.</summary>
    Public Shared ReadOnly Made As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

    Public Sub Dispose() Implements IDisposable.Dispose
        If Made.Count = 0 Then Return
        Using cn As SqlConnection = New selectcom_name().opensdb()
            For Each company As String In Made
                Dim cmd As New SqlCommand("delete from dbpath where company=@p0", cn)
                cmd.Parameters.AddWithValue("@p0", company)
                cmd.ExecuteNonQuery()
                Call New SqlCommand("DROP DATABASE IF EXISTS [" & company & "]", cn).ExecuteNonQuery()
            Next
        End Using
    End Sub
End Class
