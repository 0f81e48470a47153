' Reads and updates opening-stock data. It lists item-master items that are missing from
' stockreport, reads the company's Needbatch setting, sets quantity and rack on open stock rows,
' and switches status flags on stockreport, ItemMaster and purchase order headers. Most methods
' open one of the shared connections from con if it is closed, run a single statement and close it
' again. The three methods that take con1 and trans instead run inside the caller's transaction,
' so the caller opens, commits or rolls back, and closes. A stockreport row with status 0 can be
' edited by updatestock, and updatestockostock moves it to 1.
Imports System.Data.SqlClient
Public Class openingstockclass
    ''' <summary>
    ''' Provides the two connections used here, sqlcon and dupcon.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Used only to look up the current company name for load_needbatch.
    ''' </summary>
    Dim com As New companyregisteration
    Public Function loadreport() As DataTable
        Try
            Dim dt As New DataTable
            ' Leaves out any item that has a stockreport row of any status, so an item counts as
            ' needing opening stock only before its first row exists.
            Dim da As New SqlDataAdapter("SELECT  ItemCode, Item, company,wsper,rsper FROM itemmaster  where itemcode not in(select itemcode from stockreport) ", con.sqlcon)
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            da.Fill(dt)
            con.sqlcon.Close()
            Return dt
        Catch ex As Exception

        End Try
    End Function
    Public Function loadreportduplicate() As DataTable
        Dim dt As New DataTable
        ' Unlike loadreport, this leaves out only items with a status-0 stockreport row, and it
        ' also drops FIXED ASSET items. For example, an item whose rows were all set to status 1
        ' by updatestockostock is missing from loadreport but listed here.
        Dim da As New SqlDataAdapter("SELECT  ItemCode, Item, company,category,status,subcategory,wsper,rsper FROM   itemmaster where (itemcode Not in (select itemcode from stockreport where status=0)) and category<>'FIXED ASSET'", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    Public Function load_needbatch() As String
        Dim dt As DataTable
        Dim dt1 As String

        Dim da As New SqlDataAdapter("select Needbatch from Companymaster where company=@company", con.dupcon)

        ' The filter value comes from com.fetch_company, so the result follows whichever company
        ' that call reports.
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 450).Value = com.fetch_company()
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Close()
        End If
        dt = New DataTable
        ' SqlDataAdapter.Fill opens a closed connection itself and closes it again afterwards.
        da.Fill(dt)
        If dt.Rows.Count > 0 Then


            ' With no matching company row, or a NULL Needbatch, dt1 is never assigned and the
            ' function returns Nothing.
            If Not IsDBNull(dt.Rows(0).Item(0)) Then
                dt1 = dt.Rows(0).Item(0)
            End If
        End If
        con.dupcon.Close()
        Return (dt1)
    End Function
    Public Function updatestock(ByVal itemcode As String, ByVal qty As Integer, ByVal rack As String, ByVal batchcode As String) As Integer
        Dim str As String
        Dim result As Integer
        ' Changes only status-0 rows for this item and batch. The returned row count is 0 when no
        ' such open row exists, for example after updatestockostock has run.
        str = "update stockreport set qty=@qty,rack=@rack where itemcode=@itemcode and batchcode=@batchcode and status=0"
        Dim cmd As New SqlCommand(str, con.sqlcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        cmd.Parameters.Add("@qty", SqlDbType.Int, 100).Value = qty
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = batchcode
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        result = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return result
    End Function
    Public Function updatestockostock(ByVal itemcode As String, ByVal bcode As String) As Integer
        Dim str As String
        Dim result As Integer
        ' Sets status 1 on every row for this item and batch, whatever their current status. Those
        ' rows are then outside updatestock and no longer hide the item from loadreportduplicate.
        str = "update stockreport set status=1 where itemcode=@itemcode and batchcode=@bcode "
        Dim cmd As New SqlCommand(str, con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 300).Value = itemcode
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 300).Value = bcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        result = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return result
    End Function
    Public Function updatestockstatus(ByVal itemcode As String) As Integer
        Dim str As String
        Dim result As Integer
        ' Touches only ItemMaster rows with status 0. The return value is the affected row count.
        str = "update ItemMaster set stockstatus=1 where itemcode=@itemcode and status=0"
        Dim cmd As New SqlCommand(str, con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 300).Value = itemcode

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        result = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return result
    End Function
    Public Function updatenamestatus(ByVal itemcode As String) As Integer
        Dim str As String
        Dim result As Integer
        ' Sets the flag that updatenamestatus1 clears back to 0.
        str = "update ItemMaster set nameStatus=1 where itemcode=@itemcode and status=0"
        Dim cmd As New SqlCommand(str, con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 300).Value = itemcode

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        result = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return result
    End Function
    Public Function updatenamestatusop(ByVal itemcode As String, ByVal batchcode As String) As Integer
        Dim str As String
        Dim result As Integer
        ' Runs the same statement as updatenamestatus, matching on itemcode only.
        str = "update ItemMaster set nameStatus=1 where itemcode=@itemcode and status=0"
        Dim cmd As New SqlCommand(str, con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 300).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        result = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return result
    End Function
    Public Function updatenamestatus1(ByVal itemcode As String) As Integer
        Dim str As String
        Dim result As Integer
        ' Reverses updatenamestatus and updatenamestatusop for active items.
        str = "update ItemMaster set nameStatus=0 where itemcode=@itemcode and status=0"
        Dim cmd As New SqlCommand(str, con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 300).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        result = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return result
    End Function
    Public Function updatestockstatuspur(ByVal company As String, ByVal item As String, ByVal itemcode As String, ByVal con1 As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction) As Integer
        Dim str As String
        Dim result As Integer
        str = "update ItemMaster set nameStatus=1 where itemcode=@itemcode and status=0"
        ' Binds to the caller's connection and transaction and never opens or closes the
        ' connection, so the update is kept or discarded by the caller's commit or rollback.
        Dim cmd As New SqlCommand(str, con1, trans)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        result = cmd.ExecuteNonQuery

        Return result
    End Function

    Public Function updatePurchaeStatus(ByVal PNO As String, ByVal con1 As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction) As Integer
        Dim str As String
        Dim result As Integer
        ' Together with updatePurchaeStatusFalse, this sets one purchase order's status to 1 or 0
        ' inside the caller's transaction.
        str = "update purch_order_header set  status=1 where  pno=@pno "
        Dim cmd As New SqlCommand(str, con1, trans)
        cmd.Parameters.Add("@pno", SqlDbType.VarChar, 300).Value = PNO

        result = cmd.ExecuteNonQuery

        Return result
    End Function
    Public Function updatePurchaeStatusFalse(ByVal PNO As String, ByVal con1 As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction) As Integer
        Dim str As String
        Dim result As Integer
        ' Sets the status back to 0 and returns the number of header rows changed, which is 0 if
        ' no header has this pno.
        str = "update purch_order_header set  status=0 where  pno=@pno "
        Dim cmd As New SqlCommand(str, con1, trans)
        cmd.Parameters.Add("@pno", SqlDbType.VarChar, 300).Value = PNO

        result = cmd.ExecuteNonQuery

        Return result
    End Function
End Class
