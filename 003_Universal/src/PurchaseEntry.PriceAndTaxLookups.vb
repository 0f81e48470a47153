' Fills the purchase-entry form's price, tax and GST fields from the stockreport and
' purchasedetails tables, and returns single values taken from an item's latest purchase. Most
' methods build a parameterized SqlCommand on the shared connection con.dupcon, open it only if it
' is closed, read the rows, and then close both the reader and the connection, so a caller cannot
' rely on that connection staying open across these calls. Inputs come from the form's item,
' company, subcategory, batch-code and item-code boxes, not from arguments. fetchsp_up_tax falls
' back to fechalreadyexi when the item and batch have no stock row, and fetchtaxfrompurdetails_gst
' falls back from a batch-matched lookup to the item's latest purchase.
Imports System.Data.SqlClient


Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the unit, selling, wholesale, cost and MRP prices and the GST rates for the item and
    ''' batch from stockreport rows with status 0. When several rows match, each one overwrites the
    ''' form fields, so the last row read wins. The field already is cleared first and set to
    ''' "already" only when a stock row or the fallback lookup finds data.
    ''' </summary>
    Public Sub fetchsp_up_tax()
        already = ""
        Dim q As String
        ' Picks the source for the unit price. Column 0 is p_price when the duty-tax-percent box
        ' is hidden and Prate when it is shown; every other column keeps the same position in both
        ' queries.
        If txtDutyTaxPer.Visible = False Then
            q = "Select p_price,s_price,tax,w_s_price,discountper,mrp,ExpiryDate,Prate,CGST,SGST,tax,cprice from stockreport where itemcode=@itemcode and batchcode=@batchcode and status=0  "
        Else
            q = "Select Prate,s_price,tax,w_s_price,discountper,mrp,ExpiryDate,Prate,CGST,SGST,tax,cprice from stockreport where itemcode=@itemcode and batchcode=@batchcode and status=0  "
        End If
        Dim cmd As New SqlCommand(q, con.dupcon)
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cboitem.Text.Trim.ToUpper
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim.ToUpper
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = txtbcode.Text.Trim.ToUpper
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = cbosubcat.Text.Trim.ToUpper
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = txtitemcode.Text.Trim
        ' The connection is opened only if it is closed, and it is closed again at the end of this
        ' method.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim reader As SqlDataReader
        reader = cmd.ExecuteReader
        If reader.HasRows Then
            While reader.Read
                already = "already"
                ' The unit price is rounded before it is multiplied by the getequatingunit factor,
                ' so the product can have more than two decimals. For example, 12.346 rounds to
                ' 12.35, and with a factor of 10 this gives 123.5.
                txtup.Text = Math.Round(reader(0), 2) * getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                txtsp.Text = Math.Round(reader(1), 2)
                txttaxvalue.Text = Math.Round(reader(2), 2)
                txtwsp.Text = Math.Round(reader(3), 2)
                txtcprice.Text = Math.Round(reader("cprice"), 2)
                If txtgross.Visible = True Then
                    ' Val returns 0 for empty or non-numeric text, so an empty quantity box gives
                    ' a gross of 0 instead of an error.
                    txtgross.Text = Val(txtup.Text) * Val(txtQty.Text)
                    txtgross.Enabled = False
                End If
                ' The discount is reset to 0, so the net shown in lbldis below equals the unit
                ' price.
                txtdisper.Text = 0
                txtmrp.Text = Math.Round(reader(5), 2)
                Dim cmpystate As String = ""
                cmpystate = fetchcompanystate()
                ' Requires at least one row in dtDec. In the "CGST AND SGST" mode, a matching
                ' company state shows the separate CGST and SGST columns (ordinals 8 and 9).
                ' Otherwise only the second tax column (ordinal 10) is shown, in txtsgst.
                If dtDec.Rows(0).Item("gst_as") = "CGST AND SGST" Then
                    If cmpystate.ToUpper() = cmbstate.Text.Trim.ToUpper Then
                        txtcgst.Text = Math.Round(reader(8), 2)
                        txtsgst.Text = Math.Round(reader(9), 2)
                        txtcgst.Enabled = True
                        txtsgst.Enabled = True
                    Else
                        txtcgstt.Visible = False
                        txtsgstt.Visible = False
                        txtsgst.Visible = True
                        txtsgst.Text = Math.Round(reader(10), 2)

                    End If
                Else
                    ' In any other GST mode, txtsgst always gets the tax column at ordinal 10, and
                    ' the txtcgstt/txtsgstt boxes appear only when the company state matches the
                    ' selected state.
                    If cmpystate.ToUpper() = cmbstate.Text.Trim.ToUpper Then
                        txtcgstt.Visible = True
                        txtsgstt.Visible = True
                    Else
                        txtcgstt.Visible = False
                        txtsgstt.Visible = False
                    End If
                    txtsgst.Visible = True
                    txtsgst.Text = Math.Round(reader(10), 2)

                End If
                ' Net price is up − up × discount% / 100. With up 123.5 and discount 0 this gives
                ' 123.5; with discount 10 it would give 111.15.
                lbldis.Text = Val(txtup.Text.Trim) - (Val(txtup.Text.Trim) * Val(txtdisper.Text.Trim) / 100)
                ' The unit price and tax come from existing stock, so they are locked against
                ' editing here. The no-stock branch below unlocks them.
                txtup.Enabled = False
                txttaxvalue.Enabled = False

            End While
        Else
            ' The reader must be closed before fechalreadyexi runs, because both use con.dupcon
            ' and a connection can have only one open data reader unless multiple active result
            ' sets are enabled.
            reader.Close()
            fechalreadyexi()
            ' No stock row exists for this batch, so all price fields are unlocked for manual
            ' entry. Only the selling and wholesale prices may have been prefilled by
            ' fechalreadyexi.
            txtgross.Enabled = True
            txtup.Enabled = True
            txtsp.Enabled = True
            txttaxvalue.Enabled = True
            txtwsp.Enabled = True
            txtmrp.Enabled = True

            If dtDec.Rows(0).Item("gst_as") = "CGST AND SGST" Then
                ' This branch compares against state1, not the fetchcompanystate result used in
                ' the found-row branch, so state1 must already hold the company state when this
                ' runs.
                If state1.ToUpper() = cmbstate.Text.Trim.ToUpper Then

                    ' With no stock row there are no known rates, so both tax boxes start at 0 and
                    ' are left editable.
                    txtcgst.Text = 0
                    txtsgst.Text = 0

                    txtcgst.Enabled = True
                    txtsgst.Enabled = True
                Else
                    txtcgstt.Visible = False
                    txtsgstt.Visible = False
                    txtsgst.Visible = True
                    txtsgst.Text = 0

                End If

            Else
                If state1.ToUpper() = cmbstate.Text.Trim.ToUpper Then
                    txtcgstt.Visible = True
                    txtsgstt.Visible = True
                Else
                    txtcgstt.Visible = False
                    txtsgstt.Visible = False
                End If
                txtsgst.Visible = True
                txtsgst.Text = 0

            End If
        End If
        ' On the no-rows path the reader is already closed, and a second Close on a closed
        ' SqlDataReader has no effect.
        reader.Close()
        con.dupcon.Close()
    End Sub

    ''' <summary>
    ''' Copies the selling and wholesale prices from the item's stockreport row with the highest
    ''' slno, but only when that row has status 0. If the newest row has another status, no row is
    ''' returned and the fields keep their values. The adapter's Fill opens and closes the
    ''' connection itself when it is closed.
    ''' </summary>
    Function fechalreadyexi()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("Select s_price,w_s_price from stockreport where itemcode=@itemcode and  status=0 and slno in  (select max(slno) from  stockreport where   itemcode=@itemcode)", con.dupcon)
        da.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = txtitemcode.Text.Trim
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            already = "already"
            txtsp.Text = Math.Round(dt.Rows(0).Item(0), 2)
            txtwsp.Text = Math.Round(dt.Rows(0).Item(1), 2)
        End If
    End Function
    ''' <summary>
    ''' Reads the purchasedetails row matched by item code and the purchase number typed in
    ''' txtsearchpno, and puts its discount column into txtdis. If several rows match, the last one
    ''' wins. The function always returns 0.
    ''' </summary>
    Function fetchdiscountper()
        Dim cmd As New SqlCommand("Select discountper,comm,wcomm from purchasedetails where clientid=@itemcode and bcode=@bcode and status=0 ", con.dupcon())
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cboitem.Text.Trim.ToUpper
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim.ToUpper
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = txtsearchpno.Text.Trim.ToUpper
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = txtitemcode.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim per, com As Double
        Dim reader As SqlDataReader
        reader = cmd.ExecuteReader
        If reader.HasRows Then
            While reader.Read
                per = Math.Round(reader(1), 2)
                com = Math.Round(reader(2), 2)
                txtdis.Text = reader(0)

            End While
        End If
        reader.Close()
        con.dupcon.Close()
        Return 0

    End Function

    ''' <summary>
    ''' Finds the item's latest purchase by the number after the first character of PurchaseNo, so
    ''' "P105" (105) ranks above "P99" (99), which a plain string comparison would not do. Only the
    ''' subquery filters on status 0. When the duty-tax box is hidden it returns that purchase's up
    ''' value, with the last row winning; otherwise it returns the largest prate in that purchase.
    ''' </summary>
    Public Function fetchdUnitPrice() As Double
        Dim cmd As SqlCommand
        If txtdutytax.Visible = False Then
            cmd = New SqlCommand(" SELECT        up" & _
                " FROM   PURCHASEDETAILS WHERE clientid=@itemcode and        (CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int) =" & _
                              "                              (SELECT        MAX(CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int)) AS Expr1 FROM            PURCHASEDETAILS AS PURCHASEDETAILS_1 WHERE     clientid=@itemcode AND (status = 0)))", con.dupcon)
        Else
            cmd = New SqlCommand("Select  max(prate) from purchasedetails where clientid=@itemcode and " & _
                                                  "((CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int)=(select MAX(CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int)) from Purchasedetails where clientid=@itemcode  and status=0))) ", con.dupcon)
        End If
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cboitem.Text.Trim.ToUpper
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim.ToUpper
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = cbosubcat.Text.Trim.ToUpper
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = txtbcode.Text.Trim
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = txtitemcode.Text.Trim
        Dim res As Double
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        If reader.HasRows Then
            While reader.Read
                ' A NULL value gives 0, and with no rows res keeps its default of 0, so callers
                ' cannot tell a missing purchase from a zero price.
                If IsDBNull(reader(0)) Then
                    res = 0
                Else
                    res = CDbl(reader(0))
                End If
            End While

        End If
        reader.Close()
        con.dupcon.Close()
        Return res
    End Function

    ''' <summary>
    ''' Uses the same latest-purchase selection as fetchdUnitPrice but reads the tax column; when
    ''' the duty-tax box is visible it returns the largest prate instead. The result is 0 for no
    ''' rows or NULL.
    ''' </summary>
    Public Function fetchtaxfrompurdetails() As Double
        Dim cmd As SqlCommand
        If txtdutytax.Visible = False Then
            cmd = New SqlCommand(" SELECT        tax" & _
                " FROM            PURCHASEDETAILS WHERE clientid=@itemcode and       (CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int) =" & _
                              "                              (SELECT        MAX(CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int)) AS Expr1 FROM            PURCHASEDETAILS AS PURCHASEDETAILS_1 WHERE clientid=@itemcode AND (status = 0)))", con.dupcon)
        Else
            cmd = New SqlCommand("Select  max(prate) from purchasedetails where clientid=@itemcode and " & _
                                                "((CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int)=(select MAX(CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int)) from Purchasedetails where clientid=@itemcode  and status=0))) ", con.dupcon)
        End If
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cboitem.Text.Trim.ToUpper
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim.ToUpper
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = cbosubcat.Text.Trim.ToUpper
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = txtbcode.Text.Trim
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = txtitemcode.Text.Trim
        Dim res As Double
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        If reader.HasRows Then

            While reader.Read

                ' IIf evaluates both branches, which works here because reading a DBNull column as
                ' an Object does not throw; the Object result is then converted to Double.
                res = IIf(IsDBNull(reader(0)), 0, reader(0))

            End While

        End If
        reader.Close()
        con.dupcon.Close()
        Return res
    End Function

    ''' <summary>
    ''' The column name in type is concatenated into the SQL text, so it must be a real
    ''' purchasedetails column supplied by code. The batch-matched lookup runs first, and the
    ''' latest-purchase query runs only if that returns 0, so a stored rate of 0 also triggers the
    ''' fallback.
    ''' </summary>
    Public Function fetchtaxfrompurdetails_gst(ByVal type As String) As Double

        Dim price As Double = fetchtaxfrompurdetails_gst_withbatch(type)
        If price = 0 Then
            Dim cmd As SqlCommand
            cmd = New SqlCommand(" SELECT " + type + " FROM " & _
                    "     PURCHASEDETAILS WHERE clientid=@itemcode and       (CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int) = " & _
                  " (SELECT MAX(CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int)) AS Expr1 FROM            PURCHASEDETAILS AS PURCHASEDETAILS_1 WHERE  clientid=@itemcode AND (status = 0)))", con.dupcon)

            cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cboitem.Text.Trim.ToUpper
            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim.ToUpper
            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = cbosubcat.Text.Trim.ToUpper
            cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = txtbcode.Text.Trim
            cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = txtitemcode.Text.Trim
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim reader As SqlDataReader
            reader = cmd.ExecuteReader
            If reader.HasRows Then

                While reader.Read

                    price = IIf(IsDBNull(reader(0)), 0, reader(0))

                End While

            End If
            reader.Close()
            con.dupcon.Close()
        End If
        Return price
    End Function

    ''' <summary>
    ''' Matches the form's item, company, subcategory and batch code among rows with status 0. When
    ''' several rows match, the last value read is returned; with no rows or NULL the result is 0.
    ''' </summary>
    Public Function fetchtaxfrompurdetails_gst_withbatch(ByVal type As String) As Double

        Dim cmd As SqlCommand

        cmd = New SqlCommand(" SELECT " + type + " FROM " & _
                    "     PURCHASEDETAILS WHERE item=@item and company=@company and subcategory=@subcategory and  bcode=@bcode AND (status = 0)", con.dupcon)
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cboitem.Text.Trim.ToUpper
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim.ToUpper
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = cbosubcat.Text.Trim.ToUpper
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = txtbcode.Text.Trim

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim reader As SqlDataReader
        reader = cmd.ExecuteReader
        Dim price As Double = 0
        If reader.HasRows Then

            While reader.Read

                price = IIf(IsDBNull(reader(0)), 0, reader(0))

            End While

        End If
        reader.Close()
        con.dupcon.Close()


        Return price
    End Function


    ''' <summary>
    ''' Returns the discountper value of the item's latest purchase when the duty-tax box is hidden,
    ''' and the largest prate of that purchase when it is visible. The result is 0 if no row matches
    ''' or the value is NULL.
    ''' </summary>
    Public Function fetchDiscountPerFromPurchaseDetails() As Double
        Dim cmd As SqlCommand
        If txtdutytax.Visible = False Then
            cmd = New SqlCommand(" SELECT        discountper" & _
        " FROM            PURCHASEDETAILS WHERE  clientid=@itemcode and      (CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int) = " & _
        " (SELECT        MAX(CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int)) AS Expr1 FROM            PURCHASEDETAILS AS PURCHASEDETAILS_1 WHERE  clientid=@itemcode AND (status = 0)))", con.dupcon)
        Else
            cmd = New SqlCommand("Select  max(prate) from purchasedetails where clientid=@itemcode and " & _
                                                    "((CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int)=(select MAX(CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int)) from Purchasedetails where clientid=@itemcode  and status=0))) ", con.dupcon)

        End If
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cboitem.Text.Trim.ToUpper
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim.ToUpper
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = cbosubcat.Text.Trim.ToUpper
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = txtbcode.Text.Trim
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = txtitemcode.Text.Trim
        Dim res As Double
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        If reader.HasRows Then

            While reader.Read

                res = IIf(IsDBNull(reader(0)), 0, reader(0))

            End While

        End If
        reader.Close()
        con.dupcon.Close()
        Return res
    End Function
    ''' <summary>
    ''' Returns the discountamt value of the item's latest purchase (highest numeric PurchaseNo
    ''' suffix among rows with status 0) when the duty-tax box is hidden, and that purchase's
    ''' largest prate when it is visible. The result is 0 for no rows or NULL.
    ''' </summary>
    Public Function fetchdiscountAmountFromPurchaseDetails() As Double
        Dim cmd As SqlCommand
        If txtdutytax.Visible = False Then
            cmd = New SqlCommand(" SELECT discountamt" & _
        " FROM  PURCHASEDETAILS WHERE clientid=@itemcode and       (CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int) =" & _
        "                              (SELECT        MAX(CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int)) AS Expr1 FROM            PURCHASEDETAILS AS PURCHASEDETAILS_1 WHERE      clientid=@itemcode AND (status = 0)))", con.dupcon)
        Else
            cmd = New SqlCommand("Select  max(prate) from purchasedetails where clientid=@itemcode and" & _
                                                   "((CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int)=(select MAX(CAST(SUBSTRING(PurchaseNo, 2, LEN(PurchaseNo)) AS int)) from Purchasedetails where clientid=@itemcode  and status=0))) ", con.dupcon)

        End If
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cboitem.Text.Trim.ToUpper
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim.ToUpper
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = cbosubcat.Text.Trim.ToUpper
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = txtbcode.Text.Trim
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = txtitemcode.Text.Trim
        Dim res As Double
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        If reader.HasRows Then

            While reader.Read

                res = IIf(IsDBNull(reader(0)), 0, reader(0))

            End While

        End If
        reader.Close()
        con.dupcon.Close()
        Return res
    End Function

End Class
