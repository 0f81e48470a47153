Imports System.Data.SqlClient

' SolneRel's rules through its own classes, against catalog SolneRel on the SQL Server stand-in
' (Connection.txt next to the test assembly). One class, so the tests run one after another.
Public Class SolneRelTests
    Private ReadOnly items As New SolneRel.ItemMaster
    Private ReadOnly numbers As New SolneRel.GenerateNew

    Private Shared Function Run(ByVal sql As String, ByVal name As String, ByVal value As Object) As Object
        Dim cn As SqlConnection = New SolneRel.Connectionclass().SQLCON()
        Dim cmd As New SqlCommand(sql, cn)
        cmd.Parameters.AddWithValue(name, value)
        Dim result As Object = cmd.ExecuteScalar()
        cn.Close()
        Return result
    End Function

    <Fact>
    Public Sub NewItemIsOneOnAnEmptyTableThenMaxSlnoPlusOne()
        Run("DELETE FROM ItemMaster WHERE ItemCode LIKE @code", "@code", "%")
        Assert.Equal("1", numbers.NewItem())

        Assert.Equal(1, items.AddNewItem("T-NEW", "NUMBERED ITEM", 10, 12, 5, 1, "Normal", 15))
        Dim max As Integer = CInt(Run("SELECT MAX(slno) FROM ItemMaster WHERE ItemCode = @code", "@code", "T-NEW"))
        Assert.Equal(CStr(max + 1), numbers.NewItem())
    End Sub

    <Fact>
    Public Sub RemoveItemKeepsTheRowWithStatusOneAndHidesIt()
        Run("DELETE FROM ItemMaster WHERE ItemCode = @code", "@code", "T-DEL")
        items.AddNewItem("T-DEL", "REMOVED ITEM", 10, 12, 5, 1, "Normal", 15)

        Assert.Equal(1, items.RemoveItem("T-DEL"))
        Assert.Equal(0, items.GetItem("T-DEL").Rows.Count)
        Assert.Equal(1, Convert.ToInt32(Run("SELECT status FROM ItemMaster WHERE ItemCode = @code", "@code", "T-DEL")))
    End Sub

    <Fact>
    Public Sub AddNewItemRoundsSellingPriceToOneDecimal()
        Run("DELETE FROM ItemMaster WHERE ItemCode = @code", "@code", "T-RND")
        items.AddNewItem("T-RND", "ROUNDED ITEM", 10, 12.35, 5, 1, "Normal", 15)

        Assert.Equal(12.4D, CDec(items.GetItem("T-RND").Rows(0)("SellingPrice")))
    End Sub

    <Fact>
    Public Sub PurchaseIsEnteredFoundAndRemoved()
        Dim purchases As New SolneRel.PurchaseClass
        Dim no As Integer = CInt(numbers.NewPurchaseNo())

        Assert.Equal(1, purchases.AddPurchaseMasterEntry(no, "INV-" & no, New Date(2024, 4, 1), "DEALER", "PLACE", 100, 60, 40))
        Assert.Equal(1, purchases.PurchaseEntryDetails(no, 1, "PURCHASED ITEM", 2.5, 40))
        Assert.Equal(40D, CDec(purchases.SearchPurchase(no).Rows(0)("BalAmt")))
        Assert.Equal(2.5, CDbl(purchases.SearchPurchasedetails(no).Rows(0)("Quantity")))

        Assert.Equal(1, purchases.RemovePurchasedetails(no))
        Assert.Equal(1, purchases.RemovePurchase(no))
        Assert.Equal(0, purchases.SearchPurchase(no).Rows.Count)
        Assert.Equal(0, purchases.SearchPurchasedetails(no).Rows.Count)
    End Sub

    <Fact>
    Public Sub StockOfANewItemCountsFromZero()
        Dim stock As New SolneRel.StockClass
        Run("DELETE FROM StockReport WHERE ItemCode = @code", "@code", "T-STK")

        Assert.Equal(1, stock.AddItemToStock("T-STK", "STOCKED ITEM"))
        Assert.Equal(1, stock.AddStock("STOCKED ITEM", 10))
        Assert.Equal(1, stock.MinusStock("STOCKED ITEM", 3))
        Dim row As DataRow = stock.GetStockItems().Select("ItemCode = 'T-STK'")(0)
        Assert.Equal(7, CInt(row("Qty")))
    End Sub
End Class
