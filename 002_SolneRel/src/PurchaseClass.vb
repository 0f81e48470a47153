''' <summary>
''' Records purchases in two tables. PurchaseMaster holds one header row per purchase number, with
''' the dealer and the amounts. PurchaseDetails holds one row per item line under that number.
''' Removing a purchase sets status to 1 and takes two calls, one for the header and one for the
''' detail lines, and the searches return only rows whose status is 0. Every method opens its own
''' connection through Connectionclass.SQLCON and returns either a row count or a DataTable.
''' </summary>
Public Class PurchaseClass
    Dim con As New Connectionclass
    ''' <summary>
    ''' The purchase number and all three amounts come from the caller. The balance is stored as
    ''' passed and is not worked out from the actual and paid amounts.
    ''' </summary>
    Public Function AddPurchaseMasterEntry(ByVal PurchaseNo As Integer, ByVal InvoiceNo As String, ByVal DOP As Date, ByVal Dealer As String, _
                                  ByVal Place As String, ByVal actualAmt As Double, ByVal PaidAmt As Double, ByVal BalanceAmount As Double) As Integer
        Dim purchasecode As Integer = 0

        Dim cmd As New SqlClient.SqlCommand("INSERT INTO PurchaseMaster " & _
                         "(PurchaseNo, InvoiceNo, DOP, Dealer, Place,  ActualAmt, PaidAmt, BalAmt)" & _
                         "VALUES     (@PurchaseNo, @InvoiceNo, @DOP, @Dealer, @Place, @ActualAmt, @PaidAmt, @BalAmt)", con.SQLCON)
        cmd.Parameters.Add("@PurchaseNo", SqlDbType.Int, 10).Value = PurchaseNo
        cmd.Parameters.Add("@InvoiceNo", SqlDbType.VarChar, 50).Value = InvoiceNo
        cmd.Parameters.Add("@DOP", SqlDbType.DateTime, 8).Value = DOP
        cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 200).Value = Dealer
        cmd.Parameters.Add("@Place", SqlDbType.VarChar, 200).Value = Place
        cmd.Parameters.Add("@ActualAmt", SqlDbType.Money, 10).Value = actualAmt
        cmd.Parameters.Add("@PaidAmt", SqlDbType.Money, 10).Value = PaidAmt
        cmd.Parameters.Add("@BalAmt", SqlDbType.Money, 10).Value = BalanceAmount

        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If
        purchasecode = cmd.ExecuteNonQuery
        con.SQLCON.Close()
        Return purchasecode
    End Function
    ''' <summary>
    ''' Overwrites every header field for the given number. There is no status filter, so a removed
    ''' purchase can still be edited. The result is 0 when no row has that number.
    ''' </summary>
    Public Function ModifyPurchase(ByVal PurchaseNo As Integer, ByVal InvoiceNo As String, ByVal DOP As Date, ByVal Dealer As String, _
                              ByVal Place As String, ByVal actualAmt As Double, ByVal PaidAmt As Double, ByVal BalanceAmount As Double) As Integer

        Dim purchasecode As Integer = 0
        Dim cmd As New SqlClient.SqlCommand("UPDATE       PurchaseMaster SET " & _
                            "               InvoiceNo =@InvoiceNo, DOP =@DOP, Dealer =@Dealer, " & _
                            " Place =@Place, " & _
                            " ActualAmt =@ActualAmt, PaidAmt =@PaidAmt, BalAmt =@BalAmt where PurchaseNo=@PurchaseNo", con.SQLCON)
        cmd.Parameters.Add("@PurchaseNo", SqlDbType.Int, 10).Value = PurchaseNo
        cmd.Parameters.Add("@InvoiceNo", SqlDbType.VarChar, 50).Value = InvoiceNo
        cmd.Parameters.Add("@DOP", SqlDbType.DateTime, 8).Value = DOP
        cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 200).Value = Dealer
        cmd.Parameters.Add("@Place", SqlDbType.VarChar, 200).Value = Place
        cmd.Parameters.Add("@ActualAmt", SqlDbType.Money, 10).Value = actualAmt
        cmd.Parameters.Add("@PaidAmt", SqlDbType.Money, 10).Value = PaidAmt
        cmd.Parameters.Add("@BalAmt", SqlDbType.Money, 10).Value = BalanceAmount

        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If
        purchasecode = cmd.ExecuteNonQuery
        con.SQLCON.Close()
        Return purchasecode
    End Function
    ''' <summary>
    ''' Despite its name, this hides the header row in PurchaseMaster. The status 0 condition makes
    ''' a second call return 0. The detail lines stay visible until RemovePurchase is also called.
    ''' </summary>
    Public Function RemovePurchasedetails(ByVal PurchaseNo As Integer) As Integer
        Dim purchasecode As Integer = 0
        Dim cmd As New SqlClient.SqlCommand("update Purchasemaster Set status=1 where PurchaseNo=@PurchaseNo and status=0", con.SQLCON)
        cmd.Parameters.Add("@PurchaseNo", SqlDbType.Int, 50).Value = PurchaseNo

        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If
        purchasecode = cmd.ExecuteNonQuery
        con.SQLCON.Close()
        Return purchasecode
    End Function

    ''' <summary>
    ''' Returns an empty table when the purchase is unknown or has been removed. DealerCode,
    ''' Address, Phone and Mob are selected, but AddPurchaseMasterEntry never writes them.
    ''' </summary>
    Public Function SearchPurchase(ByVal purchaseno As Integer) As DataTable

        Dim dt As New DataTable
        dt.Clear()
        Dim da As New SqlClient.SqlDataAdapter("Select InvoiceNo, DOP, Dealer, DealerCode, Address, Place, Phone, Mob, ActualAmt, PaidAmt, BalAmt from PurchaseMaster where Purchaseno=@Purchaseno and status=0", con.SQLCON)
        da.SelectCommand.Parameters.Add("@PurchaseNo", SqlDbType.Int, 50).Value = purchaseno

        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If

        da.Fill(dt)
        con.SQLCON.Close()

        Return dt
    End Function

    ''' <summary>
    ''' Adds one item line under a purchase number. ItemSlno gives the line's position, and the
    ''' return value is the number of inserted rows.
    ''' </summary>
    Public Function PurchaseEntryDetails(ByVal PurchaseNo As Integer, ByVal ItemSlno As Integer, ByVal Item As String, ByVal Quantity As Double, ByVal PPrice As Double) As Integer
        Dim cmd As SqlClient.SqlCommand _
        = New SqlClient.SqlCommand("INSERT INTO PurchaseDetails" & _
                      "        (PurchaseNo, ItemSlno,  Item, Quantity, PPrice)" & _
                        "VALUES        (@PurchaseNo, @ItemSlno,  @Item, @Quantity, @PPrice)", _
                                   con.SQLCON())
        Dim PurchaseDetailCode As Integer = 0
        cmd.Parameters.Add("@PurchaseNo", SqlDbType.Int, 50).Value = PurchaseNo
        cmd.Parameters.Add("@Itemslno", SqlDbType.Int, 10).Value = ItemSlno
        cmd.Parameters.Add("@Item", SqlDbType.VarChar, 200).Value = Item
        cmd.Parameters.Add("@Quantity", SqlDbType.Float, 20).Value = Quantity
        cmd.Parameters.Add("@PPrice", SqlDbType.Float, 100).Value = PPrice
        If con.SQLCON.State = ConnectionState.Closed Then con.SQLCON.Open()
        PurchaseDetailCode = cmd.ExecuteNonQuery

        con.SQLCON.Close()

        Return PurchaseDetailCode
    End Function

    ''' <summary>
    ''' Hides every detail line of the purchase in one statement and returns how many lines changed.
    ''' For example, a purchase with three lines returns 3.
    ''' </summary>
    Public Function RemovePurchase(ByVal PurchaseNo As Integer) As Integer
        Dim cmd As New SqlClient.SqlCommand("update purchasedetails set status=1 where PurchaseNo=@PurchaseNo", con.SQLCON)
        Dim purchaseCode As Integer = 0
        cmd.Parameters.Add("@PurchaseNo", SqlDbType.Int, 50).Value = PurchaseNo

        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If
        purchaseCode = cmd.ExecuteNonQuery

        con.SQLCON.Close()

        Return purchaseCode
    End Function

    ''' <summary>
    ''' Lists the purchase's active item lines in whatever order the database returns them. No ORDER
    ''' BY is applied, so sort by ItemSlno if the line order matters.
    ''' </summary>
    Public Function SearchPurchasedetails(ByVal PurchaseNo As Integer) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlClient.SqlDataAdapter("Select " & _
                                               " ItemSlno, ItemCode, Item, Quantity, PPrice  " & _
                                               "from Purchasedetails where PurchaseNo=@PurchaseNo and status=0", con.SQLCON)
        da.SelectCommand.Parameters.Add("@PurchaseNo", SqlDbType.Int, 50).Value = PurchaseNo

        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If

        da.Fill(dt)
        con.SQLCON.Close()

        Return dt
    End Function
End Class
