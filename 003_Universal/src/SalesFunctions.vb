Imports System.Data.SqlClient

''' <summary>
''' Look-ups that the sales entry and its sibling forms (the mango sales entry, the credit note, the
''' sales modification, the GST reports) call unqualified: moved here from the form that held them,
''' so that one definition serves all of them.
''' </summary>
Public Module SalesFunctions
    ' The connection of the company picked last, so the helpers follow a change of company.
    Private ReadOnly Property con As connection
        Get
            Return connectionmodule.current()
        End Get
    End Property

    ''' <summary>
    ''' Whether the company charges tax on free quantity (COMPANYMASTER.tax_on_free).
    ''' </summary>
    Public Function IsAllowTaxOnFree() As Boolean
        ' ExecuteScalar gives the first column of the first status-0 company row.
        Dim cmd As New SqlCommand("select tax_on_free from companymaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim val As Boolean = cmd.ExecuteScalar
        con.dupcon.Close()
        Return val
    End Function

    'Function To Fetch Unit
    Function fetch_uom(ByVal itemcode As String, ByVal fname As String) As String
        Dim dt As New DataTable
        ' fname names the column to read; callers pass punit, sunit or equatingunit. Only items
        ' with status 0 are found.
        Dim da As New SqlDataAdapter("select " & fname & " from itemmaster where itemcode=@itemcode and status=0 ", con.dupcon)
        da.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        da.Fill(dt)
        Dim uom As String
        ' With no active item row or a null column, Nothing is returned.
        If dt.Rows.Count > 0 Then
            If IsDBNull(dt.Rows(0).Item(0)) = False Then
                uom = dt.Rows(0).Item(0)
            End If
        End If
        Return uom
    End Function

    ''' <summary>
    ''' The MRP of a batch of an item, from its stock row (the mrp column that fetchpprice reads).
    ''' </summary>
    Public Function fetchmrp(ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal itemcode As String) As Double
        Return fetchpprice(company, item, bcode, "", "mrp", itemcode)
    End Function

    Public Function fetchmrp(ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal subcategory As String, ByVal itemcode As String) As Double
        Return fetchpprice(company, item, bcode, subcategory, "mrp", itemcode)
    End Function

    ''' <summary>
    ''' The GST state code of the company's state (STATEMASTER.state_code); "" when the state is
    ''' not listed.
    ''' </summary>
    Public Function fetchcompanystatecode() As String
        Dim cmd As New SqlCommand("select state_code from StateMaster where state=@state", con.dupcon)
        cmd.Parameters.Add("@state", SqlDbType.VarChar, 200).Value = fetchcompanystate()
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim o As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        Return IIf(o Is Nothing OrElse IsDBNull(o), "", o & "")
    End Function

    ''' <summary>
    ''' Reads after_tax from the first active COMPANYMASTER row. With no such row the function
    ''' returns False, the Boolean default. Fill opens and closes dupcon itself. (The GST item-wise
    ''' and bill-wise reports both call it; it stood in gstUtemwiseRep.)
    ''' </summary>
    Function fetchaftertax() As Boolean
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select after_tax from COMPANYMASTER where status=0", dupcon)
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            fetchaftertax = dt.Rows(0)(0)
        End If
    End Function
    ''' <summary>
    ''' A NULL is skipped, so the result stays 0 or keeps an earlier row's value. No rows returns 0,
    ''' and the other margin readers follow the same rule.
    ''' </summary>
    Function fetchtopmargin8() As Double
        Dim cmd As New SqlClient.SqlCommand("select topmargin8 from companymaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        Dim topmargin As Double
        While dr.Read
            If dr.Item(0) Is DBNull.Value Then
            Else
                topmargin = dr.Item(0)
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return (topmargin)
    End Function
    Function fetchleftmargin8() As Double
        Dim cmd As New SqlClient.SqlCommand("select leftmargin8 from companymaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        Dim leftmargin As Double
        While dr.Read
            If dr.Item(0) Is DBNull.Value Then
            Else
                leftmargin = dr.Item(0)
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return (leftmargin)
    End Function
    Function fetchbottommargin8() As Double
        Dim cmd As New SqlClient.SqlCommand("select bottommargin8 from companymaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        Dim bottommargin As Double
        While dr.Read
            If dr.Item(0) Is DBNull.Value Then
            Else
                bottommargin = dr.Item(0)
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return (bottommargin)
    End Function
    Function fetchrightmargin8() As Double
        Dim cmd As New SqlClient.SqlCommand("select rightmargin8 from companymaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        Dim rightmargin As Double
        While dr.Read
            If dr.Item(0) Is DBNull.Value Then
            Else
                rightmargin = dr.Item(0)
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return (rightmargin)
    End Function
    ''' <summary>
    ''' The H format margins follow the same rules as fetchleftmargin8b: last non-null row wins, and
    ''' 0 when nothing is set.
    ''' </summary>
    Function fetchtopmargin8h() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select topmarginH from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function
    Function fetchleftmargin8h() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select leftmarginH from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function
    Function fetchbottommargin8h() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select bottommarginH from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function
    Function fetchrightmargin8h() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select rightmarginH from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function
    ''' <summary>
    ''' The 8d margins follow the same rules as fetchleftmargin8b.
    ''' </summary>
    Function fetchtopmargin8d() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select topmargin8d from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function
    Function fetchleftmargin8d() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select leftmargin8d from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function
    Function fetchbottommargin8d() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select bottommargin8d from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function
    Function fetchrightmargin8d() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select rightmargin8d from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function
    ''' <summary>
    ''' The 8e margins follow the same rules as fetchleftmargin8b.
    ''' </summary>
    Function fetchtopmargin8e() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select topmargin8e from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function
    Function fetchleftmargin8e() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select leftmargin8e from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function
    Function fetchbottommargin8e() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select bottommargin8e from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function
    Function fetchrightmargin8e() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select rightmargin8e from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function

    ' The steps of a sales form's save that run on its open connection con1 inside its transaction
    ' trans (the sales entry, the credit note, the sales modification and the mango entry).

    ''' <summary>
    ''' A debtor's balance over his sales account rows: actual minus paid minus cheque amounts; 0
    ''' when he has none.
    ''' </summary>
    Function getbalancesalesaccountsduplicate(ByVal dealer As String, ByVal type As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Double
        Dim cmd As New SqlCommand("select (sum(actualamt))-(sum(paidamt)+sum(camt)) as bal  from salesaccounts where  customer=@dealer and status=0", con1, trans)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer
        Dim o As Object = cmd.ExecuteScalar
        Return IIf(o Is Nothing OrElse IsDBNull(o), 0, o)
    End Function

    ''' <summary>
    ''' The next ledger id: "Su" and the highest slno of SUNDRY_DETAILS plus one ("Su1" when empty).
    ''' </summary>
    Function generete_id_dup_creditor(ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As String
        Dim cmd As New SqlCommand("Select max(slno) from sundry_details", con1, trans)
        Dim o As Object = cmd.ExecuteScalar
        Return "Su" & (IIf(o Is Nothing OrElse IsDBNull(o), 0, o) + 1)
    End Function

    ''' <summary>
    ''' One BANK_DETAILS row; type, cashstate and checkstate go to bit columns.
    ''' </summary>
    Function insertdetails(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chno As String, ByVal chdate As Date, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal sid As Integer, ByVal pid As Integer, ByVal branch As String, ByVal accno As String, ByVal checktype As String, ByVal fyear As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim qry As String = "insert into bank_details(id,pdate,purpose,amount,amounttype,Bankname,Chno,Chdate,Type,State,cashstate,checkstate,sid,pid,branch,accno,checktype,fina_year)values(@id,@pdate,@purpose,@amount,@amounttype,@Bankname,@Chno,@Chdate,@Type,@State,@cashstate,@checkstate,@sid,@pid,@branch,@accno,@checktype,@fina_year)"
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@Type", SqlDbType.Bit, 100).Value = type
        cmd.Parameters.Add("@State", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 100).Value = sid
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@checktype", SqlDbType.VarChar, 500).Value = checktype
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
        Return cmd.ExecuteNonQuery
    End Function

    ''' <summary>
    ''' One ACTIVITY_DETAILS row (who did what, with its code and amount), stamped with the time now.
    ''' </summary>
    Public Function insertactivitydetailsWithTrans(ByVal adate As Date, ByVal atime As String, ByVal who As String, ByVal purpose As String, ByVal activity As String, ByVal code As String, ByVal amount As Double, ByVal company As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("INSERT INTO activity_details(adate,atime, who, purpose,activity,code,amount,company)VALUES(@adate,@atime, @who, @purpose, @activity,@code,@amount,@company)", con1, trans)
        cmd.Parameters.Add("@adate", SqlDbType.DateTime, 100).Value = adate
        cmd.Parameters.Add("@atime", SqlDbType.VarChar, 200).Value = Date.Now
        cmd.Parameters.Add("@who", SqlDbType.VarChar, 1200).Value = who
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 1300).Value = purpose
        cmd.Parameters.Add("@activity", SqlDbType.VarChar, 1400).Value = activity
        cmd.Parameters.Add("@code", SqlDbType.VarChar, 500).Value = code
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 1500).Value = company
        Return cmd.ExecuteNonQuery
    End Function

    ''' <summary>
    ''' A customer's debit limit (SUNDRY_DETAILS.creditlimit of the active Debtor); 0 when none.
    ''' </summary>
    Function creditlimit(ByVal customer As String) As Double
        Dim cmd As New SqlCommand("Select creditlimit from sundry_details where name=@name and type=@type and status=0", con.dupcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 450).Value = customer.Trim.ToUpper
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 450).Value = "Debtor"
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim o As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        Return IIf(o Is Nothing OrElse IsDBNull(o), 0, o)
    End Function

    ''' <summary>
    ''' Marks the web sales order orderno (SALESMASTER1 of the web database) Completed when every
    ''' line of it is, else Partial, after adding the quantities of the bill's lines in grid.
    ''' </summary>
    Function update_web_satus(ByVal dgviewitem As DataGridView, ByVal orderno As String) As Integer
        update_web_satus = 0
        Try
            Dim pmode As String
            ' Count - 2 leaves out the grid's last row, which is the blank new-entry row when the
            ' grid allows adding rows.
            For i As Integer = 0 To dgviewitem.Rows.Count - 2
                ' Each grid row adds its quantity to the matching web order line before the
                ' order's overall status is worked out below.
                Dim detailcount As Integer = update_web_sales_details(orderno, dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colQuantity").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value)
            Next
            Dim dtp As New DataTable

            Dim adps As New SqlDataAdapter("select ItemCode,company,Item,Qty as qt,UP,Discount,subcategory,invoicetype,tax_type,FreeQty,taxPercent,bcode,Qty from SALESDETAILS1 where  Order_No=@Order_No", con.sqlconweb)

            adps.SelectCommand.Parameters.Add("@Order_No", SqlDbType.VarChar, 100).Value = orderno
            adps.Fill(dtp)
            If dtp.Rows.Count > 0 Then
                If IsDBNull(dtp.Rows(0).Item(0)) = False Then
                    ' The order counts as Completed only if every one of its lines reads
                    ' Completed. The first line that is null or has any other value makes it
                    ' partial and ends the scan.
                    For k = 0 To dtp.Rows.Count - 1
                        If IsDBNull(dtp.Rows(k).Item(7)) = False Then
                            Dim lineCompleted As Boolean = (dtp.Rows(k).Item(7) = "Completed")

                            If lineCompleted Then
                                pmode = "Completed"
                            Else
                                pmode = "partial"
                                Exit For

                            End If
                        Else
                            pmode = "partial"
                            Exit For

                        End If

                    Next
                End If
            End If

            ' With no order lines, pmode is never set, so the order falls through to Partial.
            If pmode = "Completed" Then
                Dim cmd As New SqlCommand("update SALESMASTER1 set status=1,invoicetype='Completed' where Order_No=@Order_No", con.sqlconweb)
                cmd.Parameters.Add("@Order_No", SqlDbType.VarChar, 500).Value = orderno
                ' Only this branch sets the return value. A partial update, or a caught exception,
                ' returns 0.
                update_web_satus = cmd.ExecuteNonQuery
            Else
                Dim partialcount As Integer = 0
                Dim cmd As New SqlCommand("update SALESMASTER1 set invoicetype='Partial' where Order_No=@Order_No", con.sqlconweb)
                cmd.Parameters.Add("@Order_No", SqlDbType.VarChar, 500).Value = orderno
                partialcount = cmd.ExecuteNonQuery
            End If
        Catch ex As Exception
            MsgBox("Please check your Internet connection to place sales order")
        End Try
    End Function

    ''' <summary>
    ''' Adds the quantity just invoiced to the running nos total of the matching order line and sets
    ''' that line's invoicetype. Lines are matched on order number, item, company and subcategory.
    ''' </summary>
    Function update_web_sales_details(ByVal orderno As String, ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal subcategory As String) As Integer
        Dim dt As New DataTable
        Dim adp As New SqlDataAdapter("select Qty,nos  from SALESDETAILS1 where   Order_No=@Order_No and Item=@item and company=@company and subcategory=@subcategory", con.sqlconweb)
        adp.SelectCommand.Parameters.Add("@Order_No", SqlDbType.VarChar, 100).Value = orderno
        adp.SelectCommand.Parameters.Add("@qty", SqlDbType.Float).Value = qty
        adp.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        adp.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        adp.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        adp.Fill(dt)
        Dim cmd As SqlCommand
        Dim str As String
        If dt.Rows.Count > 0 Then
            If IsDBNull(dt.Rows(0).Item(0)) = False Then
                Dim q As Double
                q = dt.Rows(0).Item(0)
                Dim ns As Double
                ns = dt.Rows(0).Item(1)
                If q <= ns + qty Then
                    ' The line is marked Completed once everything invoiced so far covers the
                    ' ordered quantity. For example, ordered 10 with 6 already invoiced: invoicing
                    ' 4 more gives 10 <= 10, so Completed; invoicing 3 gives 10 <= 9, which is
                    ' false, so Partial.
                    str = "update SALESDETAILS1 set nos=(nos+@qty),invoicetype='Completed' where Order_No=@Order_No and Item=@item and company=@company and subcategory=@subcategory"
                Else

                    str = "update SALESDETAILS1 set nos=(nos+@qty),invoicetype='Partial' where Order_No=@Order_No and Item=@item and company=@company and subcategory=@subcategory"
                End If
            End If
        End If
        cmd = New SqlCommand(str, con.sqlconweb)
        Dim mqty As SqlParameter = cmd.Parameters.Add("@qty", SqlDbType.Float, 300)
        mqty.Value = qty
        Dim mitem As SqlParameter = cmd.Parameters.Add("@item", SqlDbType.VarChar, 500)
        mitem.Value = item
        Dim mcomp As SqlParameter = cmd.Parameters.Add("@company", SqlDbType.VarChar, 500)
        mcomp.Value = company
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        cmd.Parameters.Add("@Order_No", SqlDbType.VarChar, 500).Value = orderno
        update_web_sales_details = cmd.ExecuteNonQuery

    End Function

    ''' <summary>
    ''' The running financial year as the entry forms show it ("2024/2025"); "" when none is set.
    ''' </summary>
    Public Function financialyear() As String
        Dim dtf As DataTable = New Finantialclass().fetch_fina_year()
        If dtf.Rows.Count = 0 Then Return ""
        Return dtf.Rows(0)(0) & "/" & dtf.Rows(0)(1)
    End Function

    ''' <summary>
    ''' Fills a customer's state list with the states of STATEMASTER and the company's own state.
    ''' </summary>
    Public Sub fillstates(ByVal list As ComboBox)
        Dim da As New SqlDataAdapter("select state from StateMaster order by state", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        list.Items.Clear()
        For Each r As DataRow In dt.Rows
            list.Items.Add(r(0) & "")
        Next
        Dim own As String = fetchcompanystate()
        If own <> "" And Not list.Items.Contains(own) Then list.Items.Add(own)
    End Sub
End Module
