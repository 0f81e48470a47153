Imports System.Data.SqlClient
Partial Public Class operations
    Dim com As New companyregisteration
    Public Function osstockreduction(ByVal company As String, ByVal item As String, ByVal qty As Double) As Integer
        Dim cmd As New SqlCommand("update stockreport set qty=(qty+@qty) where item=@item and company=@company  and status=0", con.sqlcon)
        Dim p1 As SqlParameter
        p1 = cmd.Parameters.Add("@qty", SqlDbType.Float, 300)
        p1.Value = qty

        Dim p2 As SqlParameter
        p2 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        p2.Value = item

        Dim p3 As SqlParameter
        p3 = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        p3.Value = company
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        Dim retval As Integer
        retval = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return retval
    End Function
    Public Function stockreductionduplicate(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal bcode As String, ByVal subcategory As String, ByVal pcs As Double, ByVal itemcode As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("update stockreport set qty=(qty-@qty) where rack=@rack and batchcode=@batchcode and status=0 and itemcode=@itemcode", con1, trans)
        Dim p1 As SqlParameter
        p1 = cmd.Parameters.Add("@qty", SqlDbType.Float, 300)
        p1.Value = Val(qty) * Val(pcs)

        Dim p2 As SqlParameter
        p2 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 500)
        p2.Value = item

        Dim p0 As SqlParameter
        p0 = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 500)
        p0.Value = rack

        Dim p3 As SqlParameter
        p3 = cmd.Parameters.Add("@company", SqlDbType.VarChar, 500)
        p3.Value = company

        Dim p5 As SqlParameter
        p5 = cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500)
        p5.Value = bcode

        Dim p6 As SqlParameter
        p6 = cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500)
        p6.Value = subcategory
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        Dim retval As Integer
        retval = cmd.ExecuteNonQuery
        Return retval
    End Function
    Public Function stockaddduplicate(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal bcode As String) As Integer
        Dim cmd As New SqlCommand("update stockreport set qty=(qty+@qty) where item=@item and company=@company and rack=@rack and batchcode=@batchcode and status=0", con.dupcon)
        Dim p1 As SqlParameter
        p1 = cmd.Parameters.Add("@qty", SqlDbType.Float, 300)
        p1.Value = qty

        Dim p2 As SqlParameter
        p2 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 500)
        p2.Value = item

        Dim p0 As SqlParameter
        p0 = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 500)
        p0.Value = rack

        Dim p3 As SqlParameter
        p3 = cmd.Parameters.Add("@company", SqlDbType.VarChar, 500)
        p3.Value = company

        Dim p5 As SqlParameter
        p5 = cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500)
        p5.Value = bcode
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim retval As Integer
        retval = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return retval
    End Function
    Public Function stock_update_duplicate(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal bcode As String) As Integer
        Dim cmd As New SqlCommand("update stockreport set qty=(qty+@qty) where item=@item and company=@company and rack=@rack and batchcode=@batchcode and status=0", con.dupcon)
        Dim p1 As SqlParameter
        p1 = cmd.Parameters.Add("@qty", SqlDbType.Float, 300)
        p1.Value = qty

        Dim p2 As SqlParameter
        p2 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        p2.Value = item

        Dim p0 As SqlParameter
        p0 = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        p0.Value = rack

        Dim p3 As SqlParameter
        p3 = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        p3.Value = company

        Dim p5 As SqlParameter
        p5 = cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500)
        p5.Value = bcode
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim retval As Integer
        retval = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return retval
    End Function
    Public Function stockreductionlitre(ByVal litre As Double) As Integer
        Dim cmd As New SqlCommand("update stockreport set litre=(litre-@litre) where status=0", con.sqlcon)
        Dim p1 As SqlParameter
        p1 = cmd.Parameters.Add("@litre", SqlDbType.Float, 300)
        p1.Value = litre
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        Dim retval1 As Integer
        retval1 = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return retval1
    End Function
    Public Function stockupdate1(ByVal item As String, ByVal qty As Integer) As Integer
        Dim cmd As New SqlCommand("update stockreport set qty=(qty-@qty) where item=@item and status=0", con.sqlcon)
        Dim p1 As SqlParameter
        p1 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        p1.Value = item
        Dim p2 As SqlParameter
        p2 = cmd.Parameters.Add("@qty", SqlDbType.Int, 300)
        p2.Value = qty
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        Dim retval As Integer
        retval = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return retval
    End Function
    Public Function stockupdate2(ByVal company As String, ByVal item As String, ByVal qty As Integer, ByVal rack As String, ByVal batchcode As String, ByVal subcategory As String) As Integer
        Dim cmd As New SqlCommand("update stockreport set qty=(qty+@qty) where item=@ITEM and company=@company and rack=@rack and status=0 and batchcode=@batchcode and subcategory=@subcategory", con.sqlcon)
        Dim p1 As SqlParameter
        p1 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        p1.Value = item
        Dim p2 As SqlParameter
        p2 = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        p2.Value = company
        Dim p0 As SqlParameter
        p0 = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        p0.Value = rack
        Dim p4 As SqlParameter
        p4 = cmd.Parameters.Add("@qty", SqlDbType.Int, 300)
        p4.Value = qty
        Dim p5 As SqlParameter
        p5 = cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300)
        p5.Value = batchcode
        Dim p6 As SqlParameter
        p6 = cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 300)
        p6.Value = subcategory
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        Dim retval As Integer
        retval = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return retval
    End Function

    Public Function osstockupdate(ByVal company As String, ByVal item As String, ByVal qty As Integer) As Integer
        Dim cmd As New SqlCommand("update otherstationstock set qty=(qty-@qty) where item=@ITEM and company=@company  and status=0", con.sqlcon)
        Dim p1 As SqlParameter
        p1 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        p1.Value = item
        Dim p2 As SqlParameter
        p2 = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        p2.Value = company
        Dim p4 As SqlParameter
        p4 = cmd.Parameters.Add("@qty", SqlDbType.Int, 300)
        p4.Value = qty
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        Dim retval As Integer
        retval = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return retval
    End Function

    Public Function stockupdate2duplicate2(ByVal subcategory As String, ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal bcode As String, ByVal itemcode As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("update stockreport set qty=(qty+@qty) where rack=@rack and status=0 and batchcode=@batchcode and itemcode=@itemcode", con1, trans)
        Dim p1 As SqlParameter
        Dim p11 As SqlParameter
        p11 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        p11.Value = item
        p1 = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        p1.Value = company
        Dim p2 As SqlParameter
        Dim p4 As SqlParameter
        p2 = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        p2.Value = rack
        p4 = cmd.Parameters.Add("@qty", SqlDbType.Float, 300)
        p4.Value = qty
        Dim p5 As SqlParameter
        p5 = cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300)
        p5.Value = bcode
        Dim p6 As SqlParameter
        p6 = cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 300)
        p6.Value = subcategory
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        Dim retval As Integer
        retval = cmd.ExecuteNonQuery
        Return retval
    End Function
    Public Function insertdupqtyinstockduplicate(ByVal company As String, ByVal item As String, ByVal dupqty As Double, ByVal rack As String, ByVal itemcode As String) As Integer
        Dim cmd As New SqlCommand("update stockreport set dupqty=@dupqty where itemcode=@itemcode and rack=@rack and status=0 ", con.dupcon)
        Dim p1 As SqlParameter
        Dim p11 As SqlParameter
        p11 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        p11.Value = item
        p1 = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        p1.Value = company
        Dim p2 As SqlParameter
        Dim p4 As SqlParameter
        p2 = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        p2.Value = rack
        p4 = cmd.Parameters.Add("@dupqty", SqlDbType.Float, 300)
        p4.Value = dupqty
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim retval As Integer
        retval = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return retval
    End Function
    Public Function insertdupqtyinstock(ByVal company As String, ByVal item As String, ByVal dupqty As Double, ByVal rack As String, ByVal itemcode As String) As Integer
        Dim cmd As New SqlCommand("update stockreport set dupqty=@dupqty where itemcode=@itemcode and rack=@rack and status=0 ", con.sqlcon)
        Dim p1 As SqlParameter
        Dim p11 As SqlParameter
        p11 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        p11.Value = item
        p1 = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        p1.Value = company
        Dim p2 As SqlParameter
        Dim p4 As SqlParameter
        p2 = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        p2.Value = rack
        p4 = cmd.Parameters.Add("@dupqty", SqlDbType.Float, 300)
        p4.Value = dupqty
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        Dim retval As Integer
        retval = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return retval
    End Function
    Public Function stockupdate2DUPLICATE(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal bcode As String, ByVal subcategory As String, ByVal itemcode As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("update stockreport set qty=(qty+@qty) where rack=@rack and status=0 and batchcode=@batchcode and itemcode=@itemcode", con1, trans)
        Dim p1 As SqlParameter
        Dim p11 As SqlParameter
        p11 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        p11.Value = item
        p1 = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        p1.Value = company
        Dim p2 As SqlParameter
        Dim p4 As SqlParameter
        p2 = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        p2.Value = rack
        p4 = cmd.Parameters.Add("@qty", SqlDbType.Float, 300)
        p4.Value = qty
        Dim p5 As SqlParameter
        p5 = cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300)
        p5.Value = bcode
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 250).Value = subcategory
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        Dim retval As Integer
        retval = cmd.ExecuteNonQuery
        Return retval
    End Function
    Public Function stockupdatestockreturn(ByVal company As String, ByVal item As String, ByVal qty As Integer, ByVal rack As String, ByVal bcode As String, ByVal subcategory As String, ByVal itemcode As String) As Integer
        Dim cmd As New SqlCommand("update stockreport set qty=(qty-@qty) where rack=@rack and status=0 and batchcode=@batchcode and itemcode=@itemcode", con.dupcon)
        Dim p1 As SqlParameter
        Dim p11 As SqlParameter
        p11 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        p11.Value = item
        p1 = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        p1.Value = company
        Dim p2 As SqlParameter
        Dim p4 As SqlParameter
        p2 = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        p2.Value = rack
        p4 = cmd.Parameters.Add("@qty", SqlDbType.Int, 300)
        p4.Value = qty
        Dim p5 As SqlParameter
        p5 = cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300)
        p5.Value = bcode
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 250).Value = subcategory
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim retval As Integer
        retval = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return retval
    End Function
    Public Function stockupdate2DUPLICATE_purchase(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal bcode As String, ByVal subcategory As String, ByVal itemcode As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("update stockreport set qty=(qty-@qty) where itemcode=@itemcode  and status=0 and batchcode=@batchcode ", con1, trans)
        Dim p1 As SqlParameter
        Dim p11 As SqlParameter
        p11 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        p11.Value = item
        p1 = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        p1.Value = company
        Dim p2 As SqlParameter
        Dim p4 As SqlParameter
        p2 = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        p2.Value = rack
        p4 = cmd.Parameters.Add("@qty", SqlDbType.Float, 300)
        p4.Value = qty
        Dim p5 As SqlParameter
        p5 = cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300)
        p5.Value = bcode
        Dim p6 As SqlParameter
        p6 = cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 300)
        p6.Value = subcategory
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        Dim retval As Integer
        retval = cmd.ExecuteNonQuery
        Return retval
    End Function

    Public Function stockdeduct2DUPLICATE(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal bcode As String) As Integer
        Dim cmd As New SqlCommand("update stockreport set qty=(qty-@qty) where item=@item and company=@company and rack=@rack and status=0 and batchcode=@batchcode", con.dupcon)
        Dim p1 As SqlParameter
        Dim p11 As SqlParameter
        p11 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        p11.Value = item
        p1 = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        p1.Value = company
        Dim p2 As SqlParameter
        Dim p4 As SqlParameter
        p2 = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        p2.Value = rack
        p4 = cmd.Parameters.Add("@qty", SqlDbType.Float, 300)
        p4.Value = qty
        Dim p5 As SqlParameter
        p5 = cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300)
        p5.Value = bcode
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim retval As Integer
        retval = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return retval
    End Function
    Public Function getitemcode(ByVal item As String) As String
        Dim code As String
        code = ""
        Dim cmd As New SqlCommand("select itemcode from itemmaster where item=@item and status=0", con.sqlcon)
        Dim p1 As SqlParameter
        p1 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        p1.Value = item
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            code = dr(0)
        End While
        dr.Close()
        con.sqlcon.Close()
        Return code
    End Function
    Public Function loaditem(ByVal company As String) As ArrayList
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim ar As New ArrayList
        cmd = New SqlCommand("select distinct(item) from itemmaster where company=@company and status=0 and  category<>'FIXED ASSET'", con.sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        dr = cmd.ExecuteReader
        While dr.Read
            ar.Add(dr(0))
        End While
        dr.Close()
        con.sqlcon.Close()
        Return ar
    End Function
    Public Function loaditemOrder(ByVal company As String) As ArrayList
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim ar As New ArrayList
        cmd = New SqlCommand("select distinct(item) from itemmaster where company=@company and status=0 ", con.sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        dr = cmd.ExecuteReader
        While dr.Read
            ar.Add(dr(0))
        End While
        dr.Close()
        con.sqlcon.Close()
        Return ar
    End Function
    Public Function loaditemitemmaster() As ArrayList
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim ar As New ArrayList
        cmd = New SqlCommand("select distinct(item) from itemmaster where  status=0", con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        dr = cmd.ExecuteReader
        While dr.Read
            ar.Add(dr(0))
        End While
        dr.Close()
        con.sqlcon.Close()
        Return ar
    End Function
    Public Function loaditemitemmasterduplicate() As ArrayList
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim ar As New ArrayList
        cmd = New SqlCommand("select distinct(item) from itemmaster where  status=0 and barcode is null ", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr = cmd.ExecuteReader
        While dr.Read
            ar.Add(dr(0))
        End While
        dr.Close()
        con.dupcon.Close()
        Return ar
    End Function
    Public Function loadcompany() As ArrayList
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim ar As New ArrayList
        cmd = New SqlCommand("select distinct(company) from itemmaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr = cmd.ExecuteReader
        While dr.Read
            ar.Add(dr(0))
        End While
        dr.Close()
        Return ar
    End Function
    Public Function loadCompanyItemSubCat(Optional barcode As String = "") As ArrayList
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim ar As New ArrayList
        Dim dt As New DataTable
        cmd = New SqlCommand("select item+','+subcategory+','+company as item from itemmaster where status=0  and category<>'FIXED ASSET' " & barcode, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr = cmd.ExecuteReader
        If dr.HasRows Then
            While dr.Read
                ar.Add(dr(0))
            End While
        Else
            dt = selecttype(com.fetch_company)
            If dt.Rows(0).Item("softwaretype") = "BARCODE" Or dt.Rows(0).Item("softwaretype") = "TEXTILE_BARCODE" Then
                MsgBox("Item does not exist for this barcode", MsgBoxStyle.Exclamation, "Barcode Mismatch")
            Else

            End If
        End If

        dr.Close()
        Return ar
    End Function
    Public Function loadcompanyduplicate() As ArrayList
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim ar As New ArrayList
        cmd = New SqlCommand("select distinct(company) from itemmaster where status=0  and category<>'FIXED ASSET'", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr = cmd.ExecuteReader
        While dr.Read
            ar.Add(dr(0))
        End While
        dr.Close()
        Return ar
    End Function
    Public Function loadCatgeoryduplicate() As ArrayList
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim ar As New ArrayList
        cmd = New SqlCommand("select distinct(category) from itemmaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr = cmd.ExecuteReader
        While dr.Read
            ar.Add(dr(0))
        End While
        dr.Close()
        con.dupcon.Close()

        Return ar
    End Function
    Public Function loadcompanybcategory(ByVal category As String) As ArrayList
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim ar As New ArrayList
        cmd = New SqlCommand("select distinct(company) from itemmaster where status=0 and category=@category", con.dupcon)
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 100).Value = category
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr = cmd.ExecuteReader
        While dr.Read
            ar.Add(dr(0))
        End While
        dr.Close()
        con.dupcon.Close()

        Return ar
    End Function
    Public Function loadsubcat(ByVal category As String, ByVal company As String) As ArrayList
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim ar As New ArrayList
        cmd = New SqlCommand("select distinct(subcategory) from itemmaster where status=0 and category=@category and company=@company", con.dupcon)
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 100).Value = category
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr = cmd.ExecuteReader
        While dr.Read
            ar.Add(dr(0))
        End While
        dr.Close()
        con.dupcon.Close()

        Return ar
    End Function
    Public Function loaditemcode(ByVal category As String, ByVal company As String, ByVal subcategory As String, ByVal item As String) As String
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim ar As String = ""
        cmd = New SqlCommand("select distinct(itemcode) from itemmaster where status=0 and category=@category and company=@company and item=@item and subcategory=@subcategory", con.dupcon)
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 100).Value = category
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = subcategory
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr = cmd.ExecuteReader
        While dr.Read
            ar = dr(0)
        End While
        dr.Close()
        con.dupcon.Close()

        Return ar
    End Function
    Public Function loaditem(ByVal category As String, ByVal company As String, ByVal subcategory As String) As ArrayList
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim ar As New ArrayList
        cmd = New SqlCommand("select distinct(item) from itemmaster where status=0 and category=@category and company=@company and subcategory=@subcategory", con.dupcon)
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 100).Value = category
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = subcategory
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr = cmd.ExecuteReader
        While dr.Read
            ar.Add(dr(0))
        End While
        dr.Close()
        con.dupcon.Close()

        Return ar
    End Function
    Public Function loadcat() As ArrayList
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim ar As New ArrayList
        cmd = New SqlCommand("select distinct(category) from itemmaster where status=0 and category<>'FIXED ASSET'", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr = cmd.ExecuteReader
        While dr.Read
            ar.Add(dr(0))
        End While
        dr.Close()
        con.dupcon.Close()
        Return ar
    End Function
End Class
