Imports System.Data.SqlClient
''' <summary>
''' Data access of the advanced accounts: the FX_ tables of the fixed assets (FX_STOCKREPORT and
''' the fixed asset purchase and sales bills) and of the partners (capital, drawings, interest,
''' payments), with the depreciation, bad debts and sale profit or loss entries. The balance sheet,
''' trial balance, capital account and day book read what the Fx entry forms write here. Table and
''' column names come from the forms; every value goes in as a parameter.
''' </summary>
Public Class fxaccountsclass
    Dim con As New connection

    ''' <summary>
    ''' Inserts a row when id is 0, else rewrites the row whose idcol is id. values maps each column
    ''' to its value. Returns the rows written.
    ''' </summary>
    Public Function saveentry(ByVal table As String, ByVal idcol As String, ByVal id As Long, ByVal values As Dictionary(Of String, Object)) As Integer
        Dim qry As String
        Dim cols As New List(Of String)(values.Keys)
        If id = 0 Then
            qry = "insert into " & table & "(" & String.Join(",", cols.ToArray) & ")values(@" & String.Join(",@", cols.ToArray) & ")"
        Else
            qry = "update " & table & " set " & String.Join(",", cols.ConvertAll(Function(c) c & "=@" & c).ToArray) & " where " & idcol & "=@id"
        End If
        Dim cmd As New SqlCommand(qry, con.dupcon)
        For Each c As String In cols
            cmd.Parameters.AddWithValue("@" & c, values(c))
        Next
        cmd.Parameters.Add("@id", SqlDbType.BigInt).Value = id
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    Public Function deleteentry(ByVal table As String, ByVal idcol As String, ByVal id As Long) As Integer
        Dim cmd As New SqlCommand("delete from " & table & " where " & idcol & "=@id", con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.BigInt).Value = id
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' The number the next entry of the table takes: one past the highest id.
    ''' </summary>
    Public Function nextno(ByVal table As String, ByVal idcol As String) As Long
        Dim cmd As New SqlCommand("select coalesce(max(" & idcol & "),0)+1 from " & table, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim n As Long = cmd.ExecuteScalar
        con.dupcon.Close()
        Return n
    End Function

    ''' <summary>
    ''' The one value of a query that takes the dates @from and @to, the name @name and the id @id;
    ''' 0 when nothing matches.
    ''' </summary>
    Public Function fetchamount(ByVal qry As String, ByVal fromdate As Date, ByVal todate As Date, ByVal name As String, Optional ByVal id As Long = 0) As Double
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = fromdate.Date
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = todate.Date
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        cmd.Parameters.Add("@id", SqlDbType.BigInt).Value = id
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim v As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        If v Is Nothing OrElse IsDBNull(v) Then Return 0
        Return v
    End Function

    ''' <summary>
    ''' The partners: everyone who has a capital entry.
    ''' </summary>
    Public Function loadpartners() As ArrayList
        Dim arr As New ArrayList
        Dim cmd As New SqlCommand("select distinct(business_man) from fx_capital order by business_man", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            arr.Add(dr(0).ToString)
        End While
        dr.Close()
        con.dupcon.Close()
        Return arr
    End Function

    ''' <summary>
    ''' Writes a fixed asset bill (header values into table) and moves the asset stock by its lines
    ''' in one transaction. lines holds slno, item, company, qty and price; a purchase (sign 1) adds
    ''' to the stock row of the same item, company and price or starts one, a sale (sign -1) takes
    ''' from the stock row slno. Returns 1, or 0 when nothing was written.
    ''' </summary>
    Public Function savebill(ByVal table As String, ByVal values As Dictionary(Of String, Object), ByVal lines As DataTable, ByVal sign As Integer, ByVal fyear As String) As Integer
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            Dim cols As New List(Of String)(values.Keys)
            Dim cmd As New SqlCommand("insert into " & table & "(" & String.Join(",", cols.ToArray) & ")values(@" & String.Join(",@", cols.ToArray) & ")", con1, trans)
            For Each c As String In cols
                cmd.Parameters.AddWithValue("@" & c, values(c))
            Next
            cmd.ExecuteNonQuery()
            For Each r As DataRow In lines.Rows
                Dim upd As SqlCommand
                If sign < 0 Then
                    upd = New SqlCommand("update fx_stockreport set qty=qty-@qty where slno=@slno and status=0", con1, trans)
                    upd.Parameters.Add("@slno", SqlDbType.BigInt).Value = r("slno")
                Else
                    upd = New SqlCommand("update fx_stockreport set qty=qty+@qty where item=@item and company=@company and p_price=@price and status=0", con1, trans)
                    upd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = r("item")
                    upd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = r("company")
                    upd.Parameters.Add("@price", SqlDbType.Money).Value = r("price")
                End If
                upd.Parameters.Add("@qty", SqlDbType.Float).Value = r("qty")
                If upd.ExecuteNonQuery = 0 And sign > 0 Then
                    insertasset(r("item"), r("company"), 0, r("qty"), r("price"), fyear, con1, trans)
                End If
            Next
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            con1.Close()
            Return 0
        End Try
        con1.Close()
        Return 1
    End Function

    ''' <summary>
    ''' Starts a fixed asset stock row: os is the opening quantity, qty the quantity held.
    ''' </summary>
    Public Function insertasset(ByVal item As String, ByVal company As String, ByVal os As Double, ByVal qty As Double, ByVal price As Double, ByVal fyear As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim code As New SqlCommand("select coalesce(max(slno),0)+1 from fx_stockreport", con1, trans)
        Dim cmd As New SqlCommand("insert into fx_stockreport(itemcode,company,item,os,qty,p_price,status,fina_year)values(@itemcode,@company,@item,@os,@qty,@p_price,0,@fina_year)", con1, trans)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = "FX" & code.ExecuteScalar
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@os", SqlDbType.Float).Value = os
        cmd.Parameters.Add("@qty", SqlDbType.Float).Value = qty
        cmd.Parameters.Add("@p_price", SqlDbType.Money).Value = price
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        Return cmd.ExecuteNonQuery
    End Function
End Class
