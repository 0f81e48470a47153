Imports System.Data.SqlClient

''' <summary>
''' SolneRel's own tables in the database that Connection.txt names (catalog SolneRel). They hold
''' other columns than the program's tables of the same names, so they live in a catalog of their
''' own. Connectionclass.SQLCON makes them on first use: each table that the catalog lacks (the
''' database server makes the catalog itself on the first login to it).
''' </summary>
Public Class SchemaClass
    Shared made As Boolean

    ''' <summary>
    ''' Each table with its CREATE TABLE. slno is the number that GenerateNew hands on as max+1;
    ''' status 0 marks an active row, 1 a removed one. Item names are unique: ModifyItemMaster
    ''' reports a clash as a duplicate item. Qty starts at 0, so AddStock can add to a new row.
    ''' </summary>
    Shared ReadOnly tables(,) As String = { _
        {"ItemMaster", "CREATE TABLE [dbo].[ItemMaster]( " & _
            "[slno] [int] IDENTITY(1,1) NOT NULL, " & _
            "[ItemCode] [varchar](50) NULL, " & _
            "[Item] [varchar](200) NULL CONSTRAINT [IX_ItemMaster_Item] UNIQUE, " & _
            "[PurchasePrice] [money] NULL, " & _
            "[SellingPrice] [money] NULL, " & _
            "[TaxPercent] [float] NULL, " & _
            "[CommPercent] [float] NULL, " & _
            "[ItemType] [varchar](50) NULL, " & _
            "[MRP] [money] NULL, " & _
            "[status] [bit] NOT NULL CONSTRAINT [DF_ItemMaster_status] DEFAULT (0) " & _
            ") ON [PRIMARY]"}, _
        {"PurchaseMaster", "CREATE TABLE [dbo].[PurchaseMaster]( " & _
            "[slno] [int] IDENTITY(1,1) NOT NULL, " & _
            "[PurchaseNo] [int] NULL, " & _
            "[InvoiceNo] [varchar](50) NULL, " & _
            "[DOP] [datetime] NULL, " & _
            "[Dealer] [varchar](200) NULL, " & _
            "[DealerCode] [varchar](50) NULL, " & _
            "[Address] [varchar](500) NULL, " & _
            "[Place] [varchar](200) NULL, " & _
            "[Phone] [varchar](50) NULL, " & _
            "[Mob] [varchar](50) NULL, " & _
            "[ActualAmt] [money] NULL, " & _
            "[PaidAmt] [money] NULL, " & _
            "[BalAmt] [money] NULL, " & _
            "[status] [bit] NOT NULL CONSTRAINT [DF_PurchaseMaster_status] DEFAULT (0) " & _
            ") ON [PRIMARY]"}, _
        {"PurchaseDetails", "CREATE TABLE [dbo].[PurchaseDetails]( " & _
            "[PurchaseNo] [int] NULL, " & _
            "[ItemSlno] [int] NULL, " & _
            "[ItemCode] [varchar](50) NULL, " & _
            "[Item] [varchar](200) NULL, " & _
            "[Quantity] [float] NULL, " & _
            "[PPrice] [float] NULL, " & _
            "[status] [bit] NOT NULL CONSTRAINT [DF_PurchaseDetails_status] DEFAULT (0) " & _
            ") ON [PRIMARY]"}, _
        {"StockReport", "CREATE TABLE [dbo].[StockReport]( " & _
            "[ItemCode] [varchar](50) NULL, " & _
            "[Item] [varchar](200) NULL, " & _
            "[Qty] [int] NOT NULL CONSTRAINT [DF_StockReport_Qty] DEFAULT (0), " & _
            "[status] [bit] NOT NULL CONSTRAINT [DF_StockReport_status] DEFAULT (0) " & _
            ") ON [PRIMARY]"}}

    ''' <summary>
    ''' Makes the tables that the catalog lacks, once per run.
    ''' </summary>
    Public Shared Sub Create(ByVal constr As String)
        If made Then Return
        Dim cn As New SqlConnection(constr)
        cn.Open()
        For i As Integer = 0 To tables.GetUpperBound(0)
            Try
                Dim probe As New SqlCommand("SELECT COUNT(*) FROM " & tables(i, 0), cn)
                probe.ExecuteScalar()
            Catch ex As SqlException
                ' Not there yet.
                Dim ddl As New SqlCommand(tables(i, 1), cn)
                ddl.ExecuteNonQuery()
            End Try
        Next
        cn.Close()
        made = True
    End Sub
End Class
