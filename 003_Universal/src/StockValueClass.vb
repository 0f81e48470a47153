Imports System.Data.SqlClient
''' <summary>
''' The stock value form's data: stock rows with their value before and after tax, the stock
''' lists beside them and the search suggestions. Methods named ...dup or ...duplicate work on
''' dupcon, the others on sqlcon.
''' </summary>
Public Class StockValueClass
    Dim con As New connection

    ''' <summary>
    ''' Stock value rows: 0 itemcode, 1 item, 2 company, 3 rack, 4 qty, 5 purchase price, 6 value
    ''' before tax, 7 batchcode, 8 category, 9 subcategory, 10 value after tax, 11 tax.
    ''' </summary>
    Const valuecols As String = "select itemcode,item,company,rack,qty,p_price,qty*p_price as sv_before_tax,batchcode,category,subcategory,qty*p_price*(100+tax)/100 as sv_after_tax,tax from stockreport where status=0 and qty>0 "
    ''' <summary>
    ''' The same rows for all categories: 0 itemcode, 1 item, 2 company, 3 category, 4 qty,
    ''' 5 purchase price, 6 value before tax, 7 batchcode, 8 subcategory, 9 value after tax, 10 tax.
    ''' </summary>
    Const allcols As String = "select itemcode,item,company,category,qty,p_price,qty*p_price as sv_before_tax,batchcode,subcategory,qty*p_price*(100+tax)/100 as sv_after_tax,tax from stockreport where status=0 and qty>0 "

    Private Function fill(ByVal cn As SqlConnection, ByVal sql As String, ParamArray ByVal p() As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter(sql, cn)
        For k As Integer = 0 To p.Length - 1
            da.SelectCommand.Parameters.Add("@p" & k, SqlDbType.VarChar, 500).Value = p(k)
        Next
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        da.Fill(dt)
        cn.Close()
        Return dt
    End Function

    Function loadstockvalue(ByVal category As String) As DataTable
        Return fill(con.sqlcon, valuecols & "and category=@p0 order by item", category)
    End Function
    Function loadstockvalue() As DataTable
        Return fill(con.sqlcon, allcols & "order by item")
    End Function
    Function loadstockvalue_dup(ByVal category As String) As DataTable
        Return fill(con.dupcon, valuecols & "and category=@p0 order by item", category)
    End Function
    Function loadstockvalue_dup() As DataTable
        Return fill(con.dupcon, allcols & "order by item")
    End Function
    ''' <summary>
    ''' Stock rows for the edit grid, narrowed by wh, the form's " and ..." fragments: itemcode,
    ''' category, company, item, subcategory, batchcode, taxper, qty, p_price, sv_before_tax,
    ''' sv_after_tax.
    ''' </summary>
    Function loadstockvalue_new(ByVal wh As String) As DataTable
        Return fill(con.dupcon, "select itemcode,category,company,item,subcategory,batchcode,tax as taxper,qty,p_price,qty*p_price as sv_before_tax,qty*p_price*(100+tax)/100 as sv_after_tax from stockreport where status=0 " & wh & " order by item")
    End Function

    Function loaddgvbycompany(ByVal company As String) As DataTable
        Return fill(con.sqlcon, valuecols & "and company like @p0 order by item", company)
    End Function
    Function loaddgvbycompanyduplicate(ByVal company As String) As DataTable
        Return fill(con.dupcon, valuecols & "and company like @p0 order by item", company)
    End Function
    Function loaddgvbygroup(ByVal item As String) As DataTable
        Return fill(con.sqlcon, valuecols & "and item like @p0 order by item", item)
    End Function
    Function loaddgvbygroupduplicate(ByVal item As String) As DataTable
        Return fill(con.dupcon, valuecols & "and item like @p0 order by item", item)
    End Function
    ''' <summary>
    ''' Stock value of one item narrowed by subcategory.
    ''' </summary>
    Function loaddgvbygroupduplicate(ByVal item As String, ByVal subcategory As String) As DataTable
        Return fill(con.dupcon, valuecols & "and item like @p0 and subcategory like @p1 order by item", item, subcategory)
    End Function

    ''' <summary>
    ''' Stock lists beside the value grid: 0 item, 1 qty, 2 company, 3 batchcode.
    ''' </summary>
    Function loadstockreport(ByVal category As String) As DataTable
        Return fill(con.sqlcon, "select item,qty,company,batchcode from stockreport where status=0 and qty>0 and category=@p0 order by item", category)
    End Function
    Function loadstockreportduplicate() As DataTable
        Return fill(con.dupcon, "select item,qty,company,batchcode from stockreport where status=0 and qty>0 order by item")
    End Function
    Function loadstockreport_dup() As DataTable
        Return fill(con.dupcon, "select item,qty,company,batchcode from stockreport where status=0 and qty>0 order by item")
    End Function

    ''' <summary>
    ''' The categories for the category box, "All" first.
    ''' </summary>
    Function loadcompany1() As DataTable
        Return fill(con.dupcon, "select 'All' as category union select distinct(category) from itemmaster where status=0 and category is not null")
    End Function

    Function autocompletecompany() As AutoCompleteStringCollection
        Return names(con.sqlcon, "select distinct(company) from stockreport where status=0")
    End Function
    Function autocompleteitem() As AutoCompleteStringCollection
        Return names(con.sqlcon, "select distinct(item) from stockreport where status=0")
    End Function
    Function autocompletecompanydup() As AutoCompleteStringCollection
        Return names(con.dupcon, "select distinct(company) from stockreport where status=0")
    End Function
    Function autocompleteitemdup() As AutoCompleteStringCollection
        Return names(con.dupcon, "select distinct(item) from stockreport where status=0")
    End Function

    Private Function names(ByVal cn As SqlConnection, ByVal sql As String) As AutoCompleteStringCollection
        Dim col As New AutoCompleteStringCollection
        For Each r As DataRow In fill(cn, sql).Rows
            If Not IsDBNull(r(0)) Then col.Add(r(0))
        Next
        Return col
    End Function
End Class
