Imports System.Data.SqlClient
''' <summary>
''' The item master's data: item lists for the item master and opening stock forms, the checks
''' made before an item is changed or removed, and the opening stock rows. Methods named
''' ...duplicate work on dupcon, the others on sqlcon.
''' </summary>
Public Class itemmasterclass
    Dim con As New connection
    Dim qry As String
    Dim i As Integer

    ''' <summary>
    ''' Grid columns of the item lists: 0 itemcode, 1 category, 2 company, 3 item, 4 subcategory,
    ''' 5 tax, 6 commission, 7 selling price, 8 hsncode, then wsper and rsper by name.
    ''' </summary>
    Const listcols As String = "select itemcode,category,company,item,subcategory,tax,commission,sp,hsncode,wsper,rsper from itemmaster where status=0 "
    ''' <summary>
    ''' The fuller columns of the duplicate lists: 0 itemcode, 1 category, 2 company, 3 item, 4 up,
    ''' 5 commission, 6 tax, 7 sp, 8 wcommission, 9 subcategory, 10 sunit, 11 punit,
    ''' 12 equatingunit, 13 and 15 the photo name, 14 the photo path, 16 hsncode, then wsper and
    ''' rsper (also as wsp and rsp) by name.
    ''' </summary>
    Const dupcols As String = "select itemcode,category,company,item,up,commission,tax,sp,wcommission,subcategory,sunit,punit,equatingunit,photo_name,imgpath,photo_name as pname,hsncode,wsper,rsper,wsper as wsp,rsper as rsp from itemmaster where status=0 "
    ''' <summary>
    ''' The short lists of the opening stock and credit note forms: 0 itemcode, 1 company, 2 item,
    ''' 3 category, 4 subcategory, then wsper and rsper by name.
    ''' </summary>
    Const lesscols As String = "select itemcode,company,item,category,subcategory,wsper,rsper from itemmaster where status=0 and category<>'FIXED ASSET' "
    ''' <summary>
    ''' Items with their stock by batch: 0 itemcode, 1 category, 2 company, 3 item,
    ''' 4 subcategory, 5 batchcode, 6 sales unit, 7 stock, 8 equatingunit, 9 commission, 10 rsper,
    ''' 11 wsper, 12 tax, 13 up, 14 sp, 15 hsncode.
    ''' </summary>
    Const batchcols As String = "select i.itemcode,i.category,i.company,i.item,i.subcategory,isnull(s.batchcode,'') as batchcode,i.sunit,isnull(s.qty,0) as stock,isnull(i.equatingunit,1) as equatingunit,isnull(i.commission,0) as commission,isnull(i.rsper,0) as rsper,isnull(i.wsper,0) as wsper,i.tax,i.up,i.sp,i.hsncode from itemmaster i left join stockreport s on s.itemcode=i.itemcode and s.status=0 where i.status=0 "

    Private Function fill(ByVal cn As SqlConnection, ByVal sql As String, Optional ByVal p As String = Nothing) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter(sql, cn)
        If Not p Is Nothing Then da.SelectCommand.Parameters.Add("@p", SqlDbType.VarChar, 500).Value = p
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        da.Fill(dt)
        cn.Close()
        Return dt
    End Function

    Private Function count(ByVal cn As SqlConnection, ByVal sql As String, ByVal itemcode As String, Optional ByVal bcode As String = "") As Integer
        Dim cmd As New SqlCommand(sql, cn)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        Dim n As Integer = cmd.ExecuteScalar
        cn.Close()
        Return n
    End Function

#Region "Item lists"
    ''' <summary>
    ''' All items; here column 2 is the item and 3 the company.
    ''' </summary>
    Function loaddgv() As DataTable
        Return fill(con.sqlcon, "select itemcode,category,item,company,subcategory,tax,commission,sp,hsncode,wsper,rsper from itemmaster where status=0 order by item")
    End Function
    Function loaddgvbycompany(ByVal company As String) As DataTable
        Return fill(con.sqlcon, listcols & "and company like @p order by item", company)
    End Function
    Function loaddgvbyitem(ByVal item As String) As DataTable
        Return fill(con.sqlcon, listcols & "and item=@p", item)
    End Function
    Function loaddgvbygroup(ByVal item As String) As DataTable
        Return fill(con.sqlcon, listcols & "and item like @p order by item", item)
    End Function
    Function loaddgvbycategory(ByVal category As String) As DataTable
        Return fill(con.sqlcon, listcols & "and category like @p order by item", category)
    End Function

    Function loaddgvbycompanyduplicate(ByVal company As String) As DataTable
        Return fill(con.dupcon, dupcols & "and company like @p order by item", company)
    End Function
    Function loaddgvbyitemduplicate(ByVal item As String) As DataTable
        Return fill(con.dupcon, dupcols & "and item=@p", item)
    End Function
    ''' <summary>
    ''' where is the caller's own condition, e.g. " item like '%RICE%'".
    ''' </summary>
    Function loaddgvbygroupduplicate(ByVal where As String) As DataTable
        Return fill(con.dupcon, dupcols & "and " & where & " order by item")
    End Function
    Function loaddgvbycategoryduplicate(ByVal category As String) As DataTable
        Return fill(con.dupcon, dupcols & "and category like @p order by item", category)
    End Function

    Function loaddgvbycompany_less(ByVal company As String) As DataTable
        Return fill(con.sqlcon, lesscols & "and company like @p order by item", company)
    End Function
    Function loaddgvbygroup_less(ByVal item As String) As DataTable
        Return fill(con.sqlcon, lesscols & "and item like @p order by item", item)
    End Function
    Function loaddgvbycategory_less(ByVal category As String) As DataTable
        Return fill(con.sqlcon, lesscols & "and category like @p order by item", category)
    End Function
    Function loaddgvbygroupduplicate_less(ByVal item As String) As DataTable
        Return fill(con.dupcon, lesscols & "and item like @p order by item", item)
    End Function
    Function loaddgvbycategoryduplicate_less(ByVal category As String) As DataTable
        Return fill(con.dupcon, lesscols & "and category like @p order by item", category)
    End Function

    Function loaddgvduplicate_BATCH() As DataTable
        Return fill(con.dupcon, batchcols & "order by i.item")
    End Function
    Function loaddgvbycompanyduplicate_BATCH(ByVal company As String) As DataTable
        Return fill(con.dupcon, batchcols & "and i.company like @p order by i.item", company)
    End Function
    Function loaddgvbygroupduplicate_BATCH(ByVal item As String) As DataTable
        Return fill(con.dupcon, batchcols & "and i.item like @p order by i.item", item)
    End Function
    Function loaddgvbycategoryduplicate_BATCH(ByVal category As String) As DataTable
        Return fill(con.dupcon, batchcols & "and i.category like @p order by i.item", category)
    End Function

    ''' <summary>
    ''' 0 company, 1 item, 2 up, 3 sp, 4 tax of an item code.
    ''' </summary>
    Function fetchdetailsbyitemcode(ByVal itemcode As String) As DataTable
        Return fill(con.sqlcon, "select company,item,up,sp,tax from itemmaster where itemcode=@p and status=0", itemcode)
    End Function
    Function fetchdetailsbyitemcodeduplicate(ByVal itemcode As String) As DataTable
        Return fill(con.dupcon, "select company,item,up,sp,tax from itemmaster where itemcode=@p and status=0", itemcode)
    End Function
#End Region

#Region "Checks"
    ''' <summary>
    ''' The message the item master form looks for when another item code already has this
    ''' company, item and subcategory; "" otherwise.
    ''' </summary>
    Function CheckduplicateNew(ByVal company As String, ByVal item As String, ByVal category As String, ByVal subcategory As String, ByVal itemcode As String) As String
        Dim cmd As New SqlCommand("select count(*) from itemmaster where company=@company and item=@item and subcategory=@subcategory and itemcode<>@itemcode and status=0", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 50).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim n As Integer = cmd.ExecuteScalar
        con.dupcon.Close()
        If n > 0 Then Return "The item with the company is already entered !,Please enter another one"
        Return ""
    End Function
    ''' <summary>
    ''' 1 when the item has been sold, else 0.
    ''' </summary>
    Function Checksale(ByVal company As String, ByVal item As String, ByVal subcategory As String, ByVal itemcode As String) As Integer
        Return IIf(count(con.dupcon, "select count(*) from salesdetails where itemcode=@itemcode and status=0", itemcode) > 0, 1, 0)
    End Function
    ''' <summary>
    ''' 1 when the item has been bought, else 0. Purchase lines keep the item code in clientid.
    ''' </summary>
    Function Checkpurchse(ByVal company As String, ByVal item As String, ByVal subcategory As String, ByVal itemcode As String) As Integer
        Return IIf(count(con.dupcon, "select count(*) from purchasedetails where clientid=@itemcode and status=0", itemcode) > 0, 1, 0)
    End Function
    ''' <summary>
    ''' 1 when some of the item is in stock, else 0.
    ''' </summary>
    Function Checkstock(ByVal company As String, ByVal item As String, ByVal subcategory As String, ByVal itemcode As String) As Integer
        Return IIf(count(con.dupcon, "select count(*) from stockreport where itemcode=@itemcode and status=0 and qty>0", itemcode) > 0, 1, 0)
    End Function
    ''' <summary>
    ''' 1 when the item has a stock row, else 0.
    ''' </summary>
    Function Checkstockstatus(ByVal company As String, ByVal item As String, ByVal subcategory As String, ByVal itemcode As String) As Integer
        Return IIf(count(con.dupcon, "select count(*) from stockreport where itemcode=@itemcode and status=0", itemcode) > 0, 1, 0)
    End Function
    ''' <summary>
    ''' 1 when another item already has this barcode, else 0.
    ''' </summary>
    Function Checkduplicate_barcodeupdate(ByVal barcode As String, ByVal itemcode As String) As Integer
        Return IIf(count(con.dupcon, "select count(*) from itemmaster where barcode1=@bcode and itemcode<>@itemcode and status=0", itemcode, barcode) > 0, 1, 0)
    End Function
    ''' <summary>
    ''' The number of stock rows of this item and batch.
    ''' </summary>
    Function Checkbcode1(ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal itemcode As String) As Integer
        Return count(con.dupcon, "select count(*) from stockreport where itemcode=@itemcode and batchcode=@bcode and status=0", itemcode, bcode)
    End Function
    ''' <summary>
    ''' 1 when this batch of the item has been sold, else 0.
    ''' </summary>
    Function Checksalesstatus(ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal itemcode As String) As Integer
        Return IIf(count(con.dupcon, "select count(*) from salesdetails where itemcode=@itemcode and bcode=@bcode and status=0", itemcode, bcode) > 0, 1, 0)
    End Function
#End Region

#Region "Changes"
    Function modifyitemmaster(ByVal itemcode As String, ByVal company As String, ByVal item As String, ByVal tax As Double, ByVal up As Double, ByVal sp As Double, ByVal category As String, ByVal commission As Double, ByVal sunit As String, ByVal punit As String, ByVal equatingunit As String, ByVal hsncode As String, ByVal subcategory As String, ByVal wsper As String, ByVal rsper As String, ByVal sp_mode As String) As Integer
        qry = "update itemmaster set company=@company,item=@item,tax=@tax,up=@up,sp=@sp,category=@category,commission=@commission,sunit=@sunit,punit=@punit,equatingunit=@equatingunit,hsncode=@hsncode,subcategory=@subcategory,wsper=@wsper,rsper=@rsper,sp_mode=@sp_mode where itemcode=@itemcode and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = itemcode
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 50).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@tax", SqlDbType.Float).Value = tax
        cmd.Parameters.Add("@up", SqlDbType.Money).Value = up
        cmd.Parameters.Add("@sp", SqlDbType.Money).Value = sp
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = category
        cmd.Parameters.Add("@commission", SqlDbType.Float).Value = commission
        cmd.Parameters.Add("@sunit", SqlDbType.VarChar, 500).Value = sunit
        cmd.Parameters.Add("@punit", SqlDbType.VarChar, 500).Value = punit
        cmd.Parameters.Add("@equatingunit", SqlDbType.Float).Value = Val(equatingunit)
        cmd.Parameters.Add("@hsncode", SqlDbType.VarChar, 50).Value = hsncode
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        cmd.Parameters.Add("@wsper", SqlDbType.Float).Value = Val(wsper)
        cmd.Parameters.Add("@rsper", SqlDbType.Float).Value = Val(rsper)
        cmd.Parameters.Add("@sp_mode", SqlDbType.VarChar, 50).Value = sp_mode
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function

    Function modifyitemmasterduplicate(ByVal itemcode As String, ByVal company As String, ByVal item As String, ByVal tax As Double, ByVal up As Double, ByVal sp As Double, ByVal category As String, ByVal commission As Double, ByVal fdate As Date, ByVal tdate As Date, ByVal fyear As String, ByVal wcommission As String, ByVal subcategory As String, ByVal sunit As String, ByVal punit As String, ByVal equatingunit As String, ByVal hsncode As String, ByVal wsper As String, ByVal rsper As String) As Integer
        qry = "update itemmaster set company=@company,item=@item,tax=@tax,up=@up,sp=@sp,category=@category,commission=@commission,fdate=@fdate,tdate=@tdate,fina_year=@fina_year,wcommission=@wcommission,subcategory=@subcategory,sunit=@sunit,punit=@punit,equatingunit=@equatingunit,hsncode=@hsncode,wsper=@wsper,rsper=@rsper where itemcode=@itemcode and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = itemcode
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 50).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@tax", SqlDbType.Float).Value = tax
        cmd.Parameters.Add("@up", SqlDbType.Money).Value = up
        cmd.Parameters.Add("@sp", SqlDbType.Money).Value = sp
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = category
        cmd.Parameters.Add("@commission", SqlDbType.Float).Value = commission
        cmd.Parameters.Add("@fdate", SqlDbType.DateTime).Value = fdate
        cmd.Parameters.Add("@tdate", SqlDbType.DateTime).Value = tdate
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@wcommission", SqlDbType.Float).Value = Val(wcommission)
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        cmd.Parameters.Add("@sunit", SqlDbType.VarChar, 500).Value = sunit
        cmd.Parameters.Add("@punit", SqlDbType.VarChar, 500).Value = punit
        cmd.Parameters.Add("@equatingunit", SqlDbType.Float).Value = Val(equatingunit)
        cmd.Parameters.Add("@hsncode", SqlDbType.VarChar, 50).Value = hsncode
        cmd.Parameters.Add("@wsper", SqlDbType.Float).Value = Val(wsper)
        cmd.Parameters.Add("@rsper", SqlDbType.Float).Value = Val(rsper)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Carries a renamed item over to its stock rows.
    ''' </summary>
    Function modifystockduplicate(ByVal itemcode As String, ByVal item As String, ByVal company As String, ByVal subcategory As String, ByVal category As String) As Integer
        Dim cmd As New SqlCommand("update stockreport set item=@item,company=@company,subcategory=@subcategory,category=@category where itemcode=@itemcode and status=0", con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = category
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Removes an item: its row is marked status 1, as removed rows are everywhere else.
    ''' </summary>
    Function deleteitemmaster(ByVal itemcode As String) As Integer
        Return remove(con.sqlcon, itemcode)
    End Function
    Function deleteitemmasterduplicate(ByVal itemcode As String) As Integer
        Return remove(con.dupcon, itemcode)
    End Function
    Private Function remove(ByVal cn As SqlConnection, ByVal itemcode As String) As Integer
        Dim cmd As New SqlCommand("update itemmaster set status=1 where itemcode=@itemcode and status=0", cn)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = itemcode
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        i = cmd.ExecuteNonQuery
        cn.Close()
        Return i
    End Function
#End Region

#Region "Opening stock"
    ''' <summary>
    ''' The number the next item will get: one above the highest item slno.
    ''' </summary>
    ReadOnly Property newitem() As Integer
        Get
            Dim cmd As New SqlCommand("select isnull(max(slno),0)+1 from itemmaster", con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim n As Integer = cmd.ExecuteScalar
            con.dupcon.Close()
            Return n
        End Get
    End Property

    ''' <summary>
    ''' 0 p_price, 1 s_price, 2 tax, 3 mrp, 4 w_s_price, 5 expirydate, 6 ex_duty of a batch of the
    ''' item, looked up under its plain and its opening-stock ("OP") code.
    ''' </summary>
    Function getdetails(ByVal bcode As String, ByVal opbcode As String, ByVal itemcode As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select p_price,s_price,tax,mrp,w_s_price,expirydate,ex_duty from stockreport where itemcode=@itemcode and (batchcode=@bcode or batchcode=@opbcode) and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        da.SelectCommand.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        da.SelectCommand.Parameters.Add("@opbcode", SqlDbType.VarChar, 500).Value = opbcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Adds opening stock to an existing batch row of the item and updates its prices.
    ''' </summary>
    Function Updatestock(ByVal company As String, ByVal item As String, ByVal qty As String, ByVal rack As String, ByVal bcode As String, ByVal fyear As String, ByVal wsp As String, ByVal subcategory As String, ByVal expirydate As String, ByVal exduty As Double, ByVal itemcode As String, ByVal cprice As Double) As Integer
        qry = "update stockreport set qty=qty+@qty,w_s_price=@w_s_price,expirydate=@expirydate,ex_duty=@ex_duty,cprice=@cprice,fina_year=@fina_year where itemcode=@itemcode and batchcode=@batchcode and rack=@rack and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@qty", SqlDbType.Float).Value = Val(qty)
        cmd.Parameters.Add("@w_s_price", SqlDbType.Money).Value = Val(wsp)
        cmd.Parameters.Add("@expirydate", SqlDbType.DateTime).Value = CDate(expirydate)
        cmd.Parameters.Add("@ex_duty", SqlDbType.Float).Value = exduty
        cmd.Parameters.Add("@cprice", SqlDbType.Money).Value = cprice
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 500).Value = rack
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' A new opening-stock batch row in the duplicate database, with the item's barcode.
    ''' </summary>
    Function insertstockduplicatebarcode(ByVal itemcode As String, ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal p_price As Double, ByVal s_price As Double, ByVal cgst As Double, ByVal category As String, ByVal bcode As String, ByVal fyear As String, ByVal wsp As String, ByVal barcode As String, ByVal comm As Double, ByVal wcomm As Double, ByVal mrp As Double, ByVal discountper As Double, ByVal subcategory As String, ByVal companyname As String, ByVal uid As String, ByVal macid As String, ByVal expirydate As String, ByVal exduty As Double, ByVal sgst As Double, ByVal tax As Double, ByVal cprice As Double) As Integer
        qry = "insert into stockreport(company,item,qty,rack,ItemCode,tax,s_price,p_price,batchcode,category,fina_year,w_s_price,barcode,discountper,mrp,comm,wcomm,subcategory,companyname,Uid,macid,ExpiryDate,Ex_duty,CGST,SGST,cprice)values(@company,@item,@qty,@rack,@ItemCode,@tax,@s_price,@p_price,@batchcode,@category,@fina_year,@w_s_price,@barcode,@discountper,@mrp,@comm,@wcomm,@subcategory,@companyname,@Uid,@macid,@ExpiryDate,@Ex_duty,@CGST,@SGST,@cprice)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@qty", SqlDbType.Float).Value = qty
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 500).Value = rack
        cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 500).Value = itemcode
        cmd.Parameters.Add("@tax", SqlDbType.Float).Value = tax
        cmd.Parameters.Add("@s_price", SqlDbType.Money).Value = s_price
        cmd.Parameters.Add("@p_price", SqlDbType.Money).Value = p_price
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = category
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@w_s_price", SqlDbType.Money).Value = Val(wsp)
        cmd.Parameters.Add("@barcode", SqlDbType.VarChar, 500).Value = barcode
        cmd.Parameters.Add("@discountper", SqlDbType.Float).Value = discountper
        cmd.Parameters.Add("@mrp", SqlDbType.Money).Value = mrp
        cmd.Parameters.Add("@comm", SqlDbType.Float).Value = comm
        cmd.Parameters.Add("@wcomm", SqlDbType.Float).Value = wcomm
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        cmd.Parameters.Add("@companyname", SqlDbType.VarChar, 700).Value = companyname
        cmd.Parameters.Add("@Uid", SqlDbType.VarChar, 550).Value = uid
        cmd.Parameters.Add("@macid", SqlDbType.VarChar, 550).Value = macid
        cmd.Parameters.Add("@ExpiryDate", SqlDbType.DateTime).Value = CDate(expirydate)
        cmd.Parameters.Add("@Ex_duty", SqlDbType.Float).Value = exduty
        cmd.Parameters.Add("@CGST", SqlDbType.Float).Value = cgst
        cmd.Parameters.Add("@SGST", SqlDbType.Float).Value = sgst
        cmd.Parameters.Add("@cprice", SqlDbType.Money).Value = cprice
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' A new opening-stock row in the main database.
    ''' </summary>
    Function insertstock(ByVal itemcode As String, ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal p_price As Double, ByVal s_price As Double, ByVal cgst As Double, ByVal category As String, ByVal expirydate As String, ByVal sgst As Double, ByVal tax As Double, ByVal cprice As Double) As Integer
        qry = "insert into stockreport(company,item,qty,rack,ItemCode,tax,s_price,p_price,category,ExpiryDate,CGST,SGST,cprice)values(@company,@item,@qty,@rack,@ItemCode,@tax,@s_price,@p_price,@category,@ExpiryDate,@CGST,@SGST,@cprice)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@qty", SqlDbType.Float).Value = qty
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 500).Value = rack
        cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 500).Value = itemcode
        cmd.Parameters.Add("@tax", SqlDbType.Float).Value = tax
        cmd.Parameters.Add("@s_price", SqlDbType.Money).Value = s_price
        cmd.Parameters.Add("@p_price", SqlDbType.Money).Value = p_price
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = category
        cmd.Parameters.Add("@ExpiryDate", SqlDbType.DateTime).Value = CDate(expirydate)
        cmd.Parameters.Add("@CGST", SqlDbType.Float).Value = cgst
        cmd.Parameters.Add("@SGST", SqlDbType.Float).Value = sgst
        cmd.Parameters.Add("@cprice", SqlDbType.Money).Value = cprice
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
#End Region
End Class
