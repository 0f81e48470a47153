Imports System.Data.SqlClient

''' <summary>
''' Look-ups that the purchase entry, computer purchase, mango purchase and purchase return forms
''' all call: the last purchase prices of a batch, an item's category and equating unit, and the
''' next automatic batch codes. Moved here from PurchaseEntry, which held them, so one definition
''' serves the forms that had lost their copies; they read the chosen company's database.
''' </summary>
Public Module PurchaseFunctions
    ''' <summary>
    ''' Returns the price, tax and commission columns of purchasedetails rows that match the item
    ''' code and batch code.
    ''' </summary>
    Public Function FetchPriceValues(ByVal finyear As String, ByVal company As String, ByVal item As String, ByVal subcat As String, ByVal batch As String, ByVal itedmcode As String) As DataTable
        Dim da2 As SqlDataAdapter
        Dim dt2 As New DataTable
        da2 = New SqlDataAdapter("select Prate,tax,sp,wsp,mrp1,comm,wcomm from purchasedetails where clientid=@itemcode and bcode=@bcode", dupcon)
        da2.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 900).Value = company
        da2.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 900).Value = item
        da2.SelectCommand.Parameters.Add("@subcat", SqlDbType.VarChar, 900).Value = subcat
        da2.SelectCommand.Parameters.Add("@bcode", SqlDbType.VarChar, 900).Value = batch
        da2.SelectCommand.Parameters.Add("@finyear", SqlDbType.VarChar, 900).Value = finyear
        da2.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itedmcode
        If dupcon.State = ConnectionState.Closed Then dupcon.Close()
        da2.Fill(dt2)
        dupcon.Close()
        Return dt2
    End Function
    Public Function fetch_category(ByVal item As String, ByVal company As String, ByVal itemcode As String) As String
        Dim str As String = ""
        Dim cmd As SqlCommand
        cmd = New SqlCommand("Select category from itemmaster where itemcode=@itemcode and status=0 ", dupcon)
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        Dim rdr As SqlDataReader
        If dupcon.State = ConnectionState.Closed Then dupcon.Open()
        rdr = cmd.ExecuteReader
        ' If several rows match, the last category wins. If none match, "" is returned.
        While rdr.Read
            str = rdr.Item(0)
        End While
        rdr.Close()
        dupcon.Close()
        Return str
    End Function
    Public Function AutoGenerateBcode(ByVal No As Integer) As String
        Dim autono As String = ""
        Dim cmd As New SqlCommand("select max(slno) from stockreport ", dupcon)
        If dupcon.State = ConnectionState.Closed Then dupcon.Open()
        Dim b As Integer = IIf(IsDBNull(cmd.ExecuteScalar), 0, cmd.ExecuteScalar)
        b = b + 1

        ' The + is applied before &, so the code is "B" followed by max(slno) + 1 + No. For
        ' example, a max of 120 and No = 3 give "B124". An empty stockreport gives "B" followed by
        ' 1 + No.
        autono = "B" & b + No
        dupcon.Close()
        Return autono
    End Function
    Public Function getequatingunit(ByVal item As String, ByVal company As String, ByVal subcategory As String, ByVal itemcode As String) As Double
        ' With no matching row the function returns the Double default of 0, so the equation label
        ' shows "=0".
        Dim cmd As New SqlCommand("select equatingunit from itemmaster where  status=0 and itemcode=@itemcode", dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 200).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 200).Value = subcategory
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        Dim reader As SqlDataReader
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            getequatingunit = reader(0)
        End While
        reader.Close()
        dupcon.Close()
    End Function
End Module
