''' <summary>
''' Keeps the item catalogue in ItemMaster. Items are added, edited, hidden and looked up by code or
''' name. Removal only sets status to 1, and every read and edit is limited to rows whose status is
''' 0, so hidden items stay in the table but drop out of lists and price lookups. Each method builds
''' a parameterised command on a connection from Connectionclass.SQLCON, runs it once and returns
''' either the affected row count or a filled DataTable.
''' </summary>
Public Class ItemMaster
    Dim con As New Connectionclass
    ''' <summary>
    ''' Returns the number of inserted rows, which is 1 on success; an SqlException from the insert
    ''' is not caught here and reaches the caller.
    ''' </summary>
    Public Function AddNewItem(ByVal itemcode As String, ByVal item As String, ByVal purchasePrice As Double, ByVal SellingPrice As Double, ByVal tax As Double, _
                               ByVal commissionPercet As Double, ByVal ItemType As String, ByVal MRP As Double) As Integer
        Dim code As Integer = 0

        ' The selling price is rounded in SQL, not in .NET, so 12.46 is stored as 12.50 while the
        ' purchase price and MRP are stored as given.
        Dim cmd As New SqlClient.SqlCommand("INSERT INTO ItemMaster  (ItemCode, Item, PurchasePrice, SellingPrice, TaxPercent, CommPercent,ItemType,MRP)" & _
                         "VALUES     (@ItemCode, @Item, @PurchasePrice, ROUND(@SellingPrice,1), @TaxPercent, @CommPercent,@ItemType,@MRP)", con.SQLCON)
        Dim Itemcode1 As SqlClient.SqlParameter = cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 50)
        Itemcode1.Value = itemcode

        Dim Item1 As SqlClient.SqlParameter = cmd.Parameters.Add("@Item", SqlDbType.VarChar, 200)
        Item1.Value = item

        Dim PurchasePrice1 As SqlClient.SqlParameter = cmd.Parameters.Add("@PurchasePrice", SqlDbType.Money, 50)
        PurchasePrice1.Value = purchasePrice

        Dim SellingPrice1 As SqlClient.SqlParameter = cmd.Parameters.Add("@SellingPrice", SqlDbType.Money, 50)
        SellingPrice1.Value = SellingPrice

        Dim TaxPercent1 As SqlClient.SqlParameter = cmd.Parameters.Add("@taxPercent", SqlDbType.Float, 50)
        TaxPercent1.Value = tax

        Dim CommPercent1 As SqlClient.SqlParameter = cmd.Parameters.Add("@commPercent", SqlDbType.Float, 50)
        CommPercent1.Value = commissionPercet

        cmd.Parameters.Add("@ItemType", SqlDbType.VarChar, 50).Value = ItemType
        cmd.Parameters.Add("@MRP", SqlDbType.Money, 50).Value = MRP
        ' The command runs on the connection passed to its constructor, which SQLCON has already
        ' opened.
        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If


        code = cmd.ExecuteNonQuery
        con.SQLCON.Close()
        Return code
    End Function

    ''' <summary>
    ''' The item code picks the row and is never changed itself. Only an active row (status 0) can
    ''' match, so a removed or unknown code updates nothing and the method returns 0.
    ''' </summary>
    Public Function ModifyItemMaster(ByVal itemcode As String, ByVal item As String, ByVal purchasePrice As Double, ByVal SellingPrice As Double, ByVal tax As Double, _
                                     ByVal commissionPercet As Double, ByVal mrp As Double, ByVal ItemType As String) As Integer
        Dim code As Integer = 0
        Dim cmd As New SqlClient.SqlCommand("UPDATE    ItemMaster SET " & _
                            "            Item =@Item, PurchasePrice =@PurchasePrice, SellingPrice =@SellingPrice, TaxPercent =@TaxPercent, CommPercent =@CommPercent,Mrp=@Mrp,ItemType=@ItemType where itemCode=@ItemCode and status=0", con.SQLCON)


        Dim Itemcode1 As SqlClient.SqlParameter = cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 50)
        Itemcode1.Value = itemcode

        Dim Item1 As SqlClient.SqlParameter = cmd.Parameters.Add("@Item", SqlDbType.VarChar, 200)
        Item1.Value = item

        Dim PurchasePrice1 As SqlClient.SqlParameter = cmd.Parameters.Add("@PurchasePrice", SqlDbType.Money, 50)
        PurchasePrice1.Value = purchasePrice

        Dim SellingPrice1 As SqlClient.SqlParameter = cmd.Parameters.Add("@SellingPrice", SqlDbType.Money, 50)
        SellingPrice1.Value = SellingPrice

        Dim TaxPercent1 As SqlClient.SqlParameter = cmd.Parameters.Add("@taxPercent", SqlDbType.Float, 50)
        TaxPercent1.Value = tax

        Dim CommPercent1 As SqlClient.SqlParameter = cmd.Parameters.Add("@commPercent", SqlDbType.Float, 50)
        CommPercent1.Value = commissionPercet
        cmd.Parameters.Add("@ItemType", SqlDbType.VarChar, 50).Value = ItemType
        cmd.Parameters.Add("@MRP", SqlDbType.Money, 50).Value = mrp
        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If

        ' Any SqlException is reported to the user as a duplicate name, and code stays 0. The
        ' caller therefore sees the same 0 for a failed update as for no matching row.
        Try
            code = cmd.ExecuteNonQuery
        Catch ex As SqlClient.SqlException
            MsgBox("Item Already Exist!,Please enter another item name", MsgBoxStyle.Exclamation, "Duplicate Item")
        End Try

        con.SQLCON.Close()
        Return code
    End Function

    ''' <summary>
    ''' Hides the item by setting status to 1 instead of deleting it. There is no status filter, so
    ''' calling it again on an item that is already hidden still reports 1 row.
    ''' </summary>
    Public Function RemoveItem(ByVal itemcode As String) As Integer
        Dim code As Integer = 0

        Dim cmd As New SqlClient.SqlCommand("Update ITemMaster SEt status=1" & _
         " where itemcode=@ItemCode", con.SQLCON)

        Dim Itemcode1 As SqlClient.SqlParameter = cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 50)
        Itemcode1.Value = itemcode
        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If
        code = cmd.ExecuteNonQuery
        con.SQLCON.Close()
        Return code
    End Function

    Public Function GetItem() As DataTable
        Dim da As SqlClient.SqlDataAdapter
        Dim dt As New DataTable
        dt.Rows.Clear()
        da = New SqlClient.SqlDataAdapter("Select itemcode,item,itemtype,mrp,PurchasePrice,taxPercent,CommPercent,SellingPrice from itemmaster where status=0 ", con.SQLCON)
        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If
        da.Fill(dt)
        con.SQLCON.Close()
        Return dt
    End Function
    ''' <summary>
    ''' The code is compared with LIKE, so a caller can pass wildcards: "A%" returns every active
    ''' item whose code starts with A. Without wildcards it acts as an exact match.
    ''' </summary>
    Public Function GetItem(ByVal ItemCode As String) As DataTable
        Dim da As SqlClient.SqlDataAdapter
        Dim dt As New DataTable
        dt.Clear()
        da = New SqlClient.SqlDataAdapter("Select itemcode,item,itemtype,mrp,PurchasePrice,taxPercent,CommPercent,SellingPrice from itemmaster where status=0 and itemcode Like @ItemCode and status=0", con.SQLCON)
        Dim param1 As SqlClient.SqlParameter = da.SelectCommand.Parameters.Add("@ItemCode", SqlDbType.VarChar, 50)
        param1.Value = ItemCode
        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If
        da.Fill(dt)
        con.SQLCON.Close()
        Return dt
    End Function
    Public Function GetItemCode() As DataTable
        Dim da As SqlClient.SqlDataAdapter
        Dim dt As New DataTable
        da = New SqlClient.SqlDataAdapter("Select itemcode from itemmaster where status=0", con.SQLCON)
        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If
        da.Fill(dt)
        con.SQLCON.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Needs the name and the code to both match an active row. If no row matches, the Double keeps
    ''' its default of 0. If several rows match, the loop keeps the last value read.
    ''' </summary>
    Public Function FetchPrice(ByVal item As String, ByVal ItemCode As String) As Double

        Dim cmd As New SqlClient.SqlCommand("Select PurchasePrice from Itemmaster where item=@Item and ItemCode=@ItemCode and status=0", con.SQLCON)

        Dim item1 As SqlClient.SqlParameter = cmd.Parameters.Add("@Item", SqlDbType.VarChar, 200)
        item1.Value = item
        Dim itemcode1 As SqlClient.SqlParameter = cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 200)
        itemcode1.Value = ItemCode

        Dim dr1 As SqlClient.SqlDataReader
        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If

        dr1 = cmd.ExecuteReader
        Dim pprice As Double
        While dr1.Read
            pprice = dr1.Item(0)
        End While
        dr1.Close()


        con.SQLCON.Close()
        Return pprice
    End Function
    ''' <summary>
    ''' Looks an item up by name. If nothing matches, it returns Nothing; if several active rows
    ''' share the name, it returns the code from the last row read.
    ''' </summary>
    Public Function FetchItem(ByVal item As String) As String

        Dim cmd As New SqlClient.SqlCommand("Select itemcode from Itemmaster where  Item=@Item and status=0", con.SQLCON)

        Dim item1 As SqlClient.SqlParameter = cmd.Parameters.Add("@Item", SqlDbType.VarChar, 200)
        item1.Value = item

        Dim dr1 As SqlClient.SqlDataReader
        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If
        dr1 = cmd.ExecuteReader
        Dim itemcode As String

        While dr1.Read
            itemcode = dr1.Item(0)
        End While

        dr1.Close()


        con.SQLCON.Close()
        Return itemcode
    End Function
End Class
