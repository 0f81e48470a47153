Imports System.Data.SqlClient

' Goes through SolneRel as a caller would: two new items with their stock rows, a purchase of both,
' the purchased quantities into stock and a sale out of it, then the purchase's lines and the stock
' read back from catalog SolneRel. SolneRel reads Connection.txt from the working folder.
Module Program
    Sub Main()
        Dim numbers As New SolneRel.GenerateNew
        Dim items As New SolneRel.ItemMaster
        Dim stock As New SolneRel.StockClass
        Dim purchases As New SolneRel.PurchaseClass

        Dim code1 As String = "SR" & numbers.NewItem()
        Dim item1 As String = "ALPHONSO " & code1
        items.AddNewItem(code1, item1, 40, 55, 5, 2, "Normal", 60)
        stock.AddItemToStock(code1, item1)
        Dim code2 As String = "SR" & numbers.NewItem()
        Dim item2 As String = "BANGANAPALLI " & code2
        items.AddNewItem(code2, item2, 25, 32, 5, 2, "Normal", 35)
        stock.AddItemToStock(code2, item2)
        Show("Items:", items.GetItem(code1).Select().Concat(items.GetItem(code2).Select()))

        ' Item names are unique in SolneRel's ItemMaster: a second item of the same name is refused.
        Try
            items.AddNewItem(code2 & "B", item1, 40, 55, 5, 2, "Normal", 60)
        Catch ex As SqlException
            Console.WriteLine("A second """ & item1 & """ is refused: " & ex.Errors(0).Message)
        End Try

        Dim purchaseNo As Integer = CInt(numbers.NewPurchaseNo())
        purchases.AddPurchaseMasterEntry(purchaseNo, "INV-" & purchaseNo, Date.Today, "KONKAN FARMS", "RATNAGIRI", 980, 500, 480)
        purchases.PurchaseEntryDetails(purchaseNo, 1, item1, 12, 40)
        purchases.PurchaseEntryDetails(purchaseNo, 2, item2, 20, 25)
        stock.AddStock(item1, 12)
        stock.AddStock(item2, 20)
        stock.MinusStock(item1, 5)
        Show("Purchase " & purchaseNo & ", its lines:", purchases.SearchPurchasedetails(purchaseNo).Select())
        Show("Stock after selling 5 of " & item1 & ":", stock.GetStockItems().Select("ItemCode IN ('" & code1 & "', '" & code2 & "')"))
    End Sub

    Sub Show(ByVal title As String, ByVal rows As IEnumerable(Of DataRow))
        Console.WriteLine(title)
        For Each row As DataRow In rows
            Console.WriteLine("  " & String.Join(", ", row.Table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName & "=" & row(c).ToString())))
        Next
    End Sub
End Module
