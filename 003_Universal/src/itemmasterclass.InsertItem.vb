Imports System.Data.SqlClient

Partial Public Class itemmasterclass

    ''' <summary>
    ''' A new item in the item master, with the columns the item master forms enter; gives the
    ''' rows added (1).
    ''' </summary>
    Function insertitemmaster(ByVal itemcode As String, ByVal company As String, ByVal item As String, ByVal tax As Double, ByVal up As Double, ByVal sp As Double, ByVal category As String, ByVal commission As Double, ByVal wcommission As Double, ByVal subcategory As String, ByVal sunit As String, ByVal punit As String, ByVal equatingunit As String, ByVal hsncode As String, ByVal wsper As String, ByVal rsper As String, ByVal sp_mode As String, ByVal barcode As String, ByVal fina_year As String) As Integer
        Dim cmd As New SqlCommand("insert into ITEMMASTER(ItemCode,company,item,up,Sp,Tax,category,commission,wcommission,subcategory,sunit,punit,equatingunit,hsncode,wsper,rsper,sp_mode,barcode1,fina_year) values(@ItemCode,@company,@item,@up,@Sp,@Tax,@category,@commission,@wcommission,@subcategory,@sunit,@punit,@equatingunit,@hsncode,@wsper,@rsper,@sp_mode,@barcode1,@fina_year)", con.dupcon)
        cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 50).Value = itemcode
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 50).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@up", SqlDbType.Money).Value = up
        cmd.Parameters.Add("@Sp", SqlDbType.Money).Value = sp
        cmd.Parameters.Add("@Tax", SqlDbType.Float).Value = tax
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = category
        cmd.Parameters.Add("@commission", SqlDbType.Float).Value = commission
        cmd.Parameters.Add("@wcommission", SqlDbType.Float).Value = wcommission
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        cmd.Parameters.Add("@sunit", SqlDbType.VarChar, 500).Value = sunit
        cmd.Parameters.Add("@punit", SqlDbType.VarChar, 500).Value = punit
        cmd.Parameters.Add("@equatingunit", SqlDbType.Float).Value = Val(equatingunit)
        cmd.Parameters.Add("@hsncode", SqlDbType.VarChar, 50).Value = hsncode
        cmd.Parameters.Add("@wsper", SqlDbType.Float).Value = Val(wsper)
        cmd.Parameters.Add("@rsper", SqlDbType.Float).Value = Val(rsper)
        cmd.Parameters.Add("@sp_mode", SqlDbType.VarChar, 50).Value = sp_mode
        cmd.Parameters.Add("@barcode1", SqlDbType.VarChar, 500).Value = barcode
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fina_year
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim n As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return n
    End Function
End Class
