Imports Universal
Imports System.Windows.Forms

''' <summary>
''' The stock and manufacturing forms of issue 10 against the database stand-in, shown and worked
''' through their own buttons.
''' </summary>
Public Class StockFormTests
    Public Sub New()
        FormsCompany.Use()
    End Sub

    <Fact>
    Public Sub StockTransferReportListsTheTransfersOfTheRangeWithTheirValue()
        Dim day As New Date(2021, 3, 4)
        FormsCompany.StockItem("ST1", "ST ITEM", 10, "B1", "R1")
        FormsCompany.Exec("INSERT INTO STOCKTRANSFERMASTER (id, purpose, trans_date, state, status) VALUES ('T900', 'BRANCH', @p0, 'T', 0)", day)
        FormsCompany.Exec("INSERT INTO STOCKTRANSFERDETAILS (id, company, item, subcategory, bcode, qty, rack, itemcode, status) VALUES ('T900', 'ACME', 'ST ITEM', 'STD', 'B1', 3, 'R1', 'ST1', 0)")
        Dim f As New StocktransferReport
        f.Show()
        f.cbostatus.SelectedIndex = 0
        f.dtp1.Value = day
        f.Dtp2.Value = day
        f.btnsearch.PerformClick()
        Assert.Equal(1, f.dgviewitem.Rows.Count)
        Assert.Equal("T900", f.dgviewitem.Rows(0).Cells("colid").Value)
        Assert.Equal("120.00", f.txtpv.Text)
        Assert.Equal("30.00", f.txtpamt.Text)
        Assert.Equal("ST ITEM", f.StockTransfer.Rows(0)("Item"))
        f.Close()
    End Sub
End Class
