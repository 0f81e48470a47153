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
        Dim con As New connection
        Dim autono As String = ""
        Dim cmd As New SqlCommand("select max(slno) from stockreport ", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim b As Integer = IIf(IsDBNull(cmd.ExecuteScalar), 0, cmd.ExecuteScalar)
        b = b + 1

        ' The + is applied before &, so the code is "B" followed by max(slno) + 1 + No. For
        ' example, a max of 120 and No = 3 give "B124". An empty stockreport gives "B" followed by
        ' 1 + No.
        autono = "B" & b + No
        con.dupcon.Close()
        Return autono
    End Function
    Public Function getequatingunit(ByVal item As String, ByVal company As String, ByVal subcategory As String, ByVal itemcode As String) As Double
        Dim con As New connection
        ' With no matching row the function returns the Double default of 0, so the equation label
        ' shows "=0".
        Dim cmd As New SqlCommand("select equatingunit from itemmaster where  status=0 and itemcode=@itemcode", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 200).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 200).Value = subcategory
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            getequatingunit = reader(0)
        End While
        reader.Close()
        con.dupcon.Close()
    End Function
    ''' <summary>
    ''' Puts a purchase bill on a form's grid into All_Bill_Master, the table the bill layouts
    ''' print from; the purchase forms pass the grid and the bill's header values.
    ''' </summary>
    Sub fillallbillmaster(ByVal dgv As DataGridView, ByVal billno As String, ByVal party As String, ByVal tin As String, ByVal billdate As Date, ByVal tax As String, ByVal cess As String, ByVal netvalue As String, ByVal total As String, ByVal discount As String, ByVal place As String)
        Dim con As New connection
        Dim dtcomp As DataTable = New companyregisteration().fetchcompanydetails
        Dim strquery As String
        ' All_Bill_Master holds only the bill being printed. Emptying it first keeps rows of
        ' an earlier bill out of the report query.
        strquery = "truncate table All_Bill_Master"
        Dim cmda As New SqlCommand(strquery, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        cmda.ExecuteNonQuery()
        ' Stops at Count - 2 so the blank entry row is not inserted.
        For i As Integer = 0 To dgv.Rows.Count - 2
            Dim cmd As New SqlCommand("INSERT INTO All_Bill_Master(company1,address1,phone1,mobile,email,tin,cst,Bill_No, Sl_No, " + _
            "Cus_name, Cus_Tin, Cus_Cst, Bill_Date,company, Item_Name, Tax, Qty, Unit_Price," + _
            "total, Vat_Amount, Cess_Amount,SubTotal, Grant_Total,Discount,taxable,tax_amt,total1,address,dis,caption,subcategory) VALUES " + _
            "(@company1,@address1,@phone1,@mobile,@email,@tin,@cst,@Bill_No, @Sl_No, @Cus_name, @Cus_Tin, @Cus_Cst, @Bill_Date,@company, @Item_Name, @Tax, @Qty, @Unit_Price," + _
            "@total, @Vat_Amount, @Cess_Amount,@SubTotal, @Grant_Total,@Discount,@taxable,@tax_amt,@total1,@address,@dis,@caption,@subcategory)", con.dupcon)
            ' Every "P" is stripped from the purchase number, so "P125" is stored as "125".
            cmd.Parameters.Add("@bill_no", SqlDbType.VarChar, 100).Value = billno.Trim.Replace("P", "")
            ' Columns 0 to 7 of the company details feed company1, address1, phone1, mobile,
            ' email, tin, cst and caption, in that order. Changing that column order shifts
            ' every one of these values.
            cmd.Parameters.Add("@company1", SqlDbType.VarChar, 500).Value = dtcomp.Rows(0)(0)
            cmd.Parameters.Add("@caption", SqlDbType.VarChar, 500).Value = dtcomp.Rows(0)(7)

            cmd.Parameters.Add("@address1", SqlDbType.VarChar, 2000).Value = dtcomp.Rows(0)(1)
            cmd.Parameters.Add("@phone1", SqlDbType.VarChar, 100).Value = dtcomp.Rows(0)(2)
            cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 100).Value = dtcomp.Rows(0)(3)
            cmd.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = dtcomp.Rows(0)(4)
            cmd.Parameters.Add("@tin", SqlDbType.VarChar, 100).Value = dtcomp.Rows(0)(5)
            cmd.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = dtcomp.Rows(0)(6)

            cmd.Parameters.Add("@sl_no", SqlDbType.BigInt, 100).Value = dgv.Rows(i).Cells(1).Value
            cmd.Parameters.Add("@cus_name", SqlDbType.VarChar, 500).Value = party.Trim
            cmd.Parameters.Add("@cus_tin", SqlDbType.VarChar, 100).Value = tin.Trim
            cmd.Parameters.Add("@cus_cst", SqlDbType.VarChar, 100).Value = 0
            ' Only the date part is sent, so the time of day is dropped.
            cmd.Parameters.Add("@bill_date", SqlDbType.DateTime, 100).Value = billdate.ToShortDateString
            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgv.Rows(i).Cells("colcompany").Value

            cmd.Parameters.Add("@item_name", SqlDbType.VarChar, 1300).Value = dgv.Rows(i).Cells("colitem").Value


            ' Item name with the subcategory in brackets: "Rice" and "Basmati" give
            ' "Rice(Basmati)".
            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgv.Rows(i).Cells("colitem").Value & "(" & dgv.Rows(i).Cells("colSubcategory").Value & ")"

            cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = dgv.Rows(i).Cells("coltax").Value
            cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = dgv.Rows(i).Cells("colQuantity").Value
            cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = dgv.Rows(i).Cells("coltotal").Value

            cmd.Parameters.Add("@total1", SqlDbType.Money, 100).Value = dgv.Rows(i).Cells("coltotal").Value


            ' The bill-level totals are repeated on every item row.
            cmd.Parameters.Add("@vat_amount", SqlDbType.Money, 100).Value = tax.Trim
            cmd.Parameters.Add("@cess_amount", SqlDbType.Money, 100).Value = cess.Trim
            cmd.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = netvalue.Trim
            cmd.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = total.Trim
            cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = discount.Trim
            cmd.Parameters.Add("@unit_price", SqlDbType.Money, 100).Value = dgv.Rows(i).Cells("colup").Value
            cmd.Parameters.Add("@grant_total", SqlDbType.Money, 100).Value = Val(total.Trim)
            cmd.Parameters.Add("@tax_amt", SqlDbType.Money, 100).Value = dgv.Rows(i).Cells("coltaxamt").Value
            ' Net value less tax: a net value of 1050 and tax of 50 give 1000 taxable.
            cmd.Parameters.Add("@taxable", SqlDbType.Money, 100).Value = Val(netvalue.Trim) - Val(tax.Trim)
            cmd.Parameters.Add("@address", SqlDbType.VarChar, 2000).Value = place.Trim
            cmd.Parameters.Add("@dis", SqlDbType.Money, 8).Value = 0
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            cmd.ExecuteNonQuery()
            ' The connection is closed after each insert and reopened on the next pass.
            con.dupcon.Close()
        Next
    End Sub

    ''' <summary>
    ''' The landing cost of one unit of a purchase line: its price (or the duty-inclusive rate when
    ''' one is given) less the discount per unit, with tax and cess added, brought down to one
    ''' equating unit when perunit. The purchase forms show it as each line is entered.
    ''' </summary>
    Public Function landingcost(ByVal up As Double, ByVal rate As Double, ByVal qty As Double, ByVal disper As Double, ByVal ispercent As Boolean, ByVal taxper As Double, ByVal cessper As Double, ByVal AfterTax As Boolean, ByVal perunit As Boolean, ByVal unit As Double) As Double
        Try
            Dim dva As Double
            Dim dv As Double
            Dim lcost As Double
            Dim taxablecost As Double
            Dim ctax As Double
            Dim stax As Double
            Dim cess As Double
            Dim taxablecost1 As Double
            Dim ctax1 As Double
            Dim stax1 As Double
            Dim cess1 As Double
            If rate = 0 Then
                ' With "Dis%" the discount box is a percentage of the line value. Otherwise it is
                ' a flat amount for the whole line. Either way dv is the discount per unit: a
                ' price of 100, quantity 4 and 10% give 40 for the line and 10 per unit.
                If ispercent Then
                    dva = (up * qty * disper) / 100
                Else
                    dva = disper
                End If
                ' A zero quantity does not throw here. Double division yields NaN or
                ' Infinity, which carries into the landing cost.
                dv = (Val(dva)) / qty
                ' With AfterTax, tax and cess are charged on the discounted price. A price of 100,
                ' discount of 10 and tax of 5% give 4.50, against 5.00 on the full price
                ' otherwise.
                If AfterTax = True Then
                    ctax1 = ((up - Val(dv)) * taxper) / 100
                    stax1 = ((up - Val(dv)) * cessper) / 100
                Else
                    ctax1 = (up * taxper) / 100
                    stax1 = (up * cessper) / 100
                End If

                ' Per unit (without chkuom) the whole cost is brought down to one equating unit. A price of
                ' 100, no discount, 5% tax and an equating unit of 10 give 10.50.
                If perunit Then
                    lcost = up - Val(dv) + ctax1 + stax1
                    lcost = lcost / unit
                    Dim cost As Double
                    cost = lcost
                Else
                    lcost = up + ctax1 + stax1
                    lcost = lcost
                    lcost = lcost - dv
                End If

                Dim frcost As Double
                frcost = lcost
                Return frcost
            Else
                If ispercent Then
                    dva = (rate * disper * qty) / 100
                Else
                    dva = disper
                End If
                dv = (Val(dva)) / qty
                If AfterTax = True Then
                    ctax = ((rate - Val(dv)) * taxper) / 100
                    stax = ((rate - Val(dv)) * cessper) / 100
                Else
                    ctax = (rate * taxper) / 100
                    stax = (rate * cessper) / 100
                End If

                ' Only the rate is divided by the equating unit here. The per-unit discount, tax
                ' and cess from above are then applied unchanged.
                If perunit Then
                    taxablecost = rate / unit
                Else
                    taxablecost = rate
                End If

                taxablecost = taxablecost - dv
                Dim cost As Double
                cost = taxablecost + ctax + stax
                Return cost
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' The item a barcode belongs to, as "item,subcategory,company" the way the purchase forms'
    ''' item lists show it, or "" when no item carries the barcode.
    ''' </summary>
    Public Function itembybarcode(ByVal barcode As String) As String
        Dim con As New connection
        Dim cmd As New SqlCommand("select item+','+subcategory+','+company from itemmaster where status=0 and barcode=@barcode", con.dupcon)
        cmd.Parameters.Add("@barcode", SqlDbType.VarChar, 500).Value = barcode
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim o As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        Return IIf(o Is Nothing OrElse IsDBNull(o), "", o & "")
    End Function
End Module
