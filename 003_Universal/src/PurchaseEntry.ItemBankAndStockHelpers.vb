' Supports the purchase entry form with database helpers and the subcategory field's events. The
' insert and update helpers write stockreport and bank_details rows on con1 inside the shared
' transaction trans, and the bank lookups that use trans run inside it too. All of these need the
' caller to have opened con1 and begun trans, and none of them commits or rolls back. The item
' readers use con.dupcon, opening it if closed and closing it afterwards, while
' duplication_check_origin11 expects it already open and leaves it open. When the subcategory box
' changes or loses focus, its handlers call these readers to fill the item code, barcode, unit
' labels and batch code.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one stockreport row through the caller's transaction and returns ExecuteNonQuery's row
    ''' count, which is 1 when the insert succeeds. A database error raises an exception and does
    ''' not return 0. Nothing here checks for an existing row with the same batch code, so calling
    ''' it twice writes two rows.
    ''' </summary>
    Public Function insertstockduplicatebcode(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal itemcode As String, ByVal tax As Double, ByVal sp As Double, ByVal pamt As Double, ByVal ventor As String, ByVal bcode As String, ByVal category As String, ByVal fyear As String, ByVal wsp As Double, ByVal comm As Double, ByVal wcomm As Double, ByVal mrp As Double, ByVal disper As Double, ByVal expdate As Date) As Integer
        Dim a As Integer
        Dim str As String
        str = "insert into stockreport(company,item,qty,rack,ItemCode,tax,s_price,p_price,batchcode,ventor,category,fina_year,w_s_price,comm,wcomm,mrp,discountper,ExpiryDate)values(@company,@item,@qty,@rack,@ItemCode,@tax,@s_price,@p_price,@batchcode,@ventor,@category,@fina_year,@w_s_price,@comm,@wcomm,@mrp,@discountper,@ExpiryDate)"
        ' Binding to trans is required because a command on a connection with a pending
        ' transaction must join it; the row becomes permanent only when the caller commits.
        Dim cmd As New SqlCommand(str, con1, trans)
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 100).Value = itemcode
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = qty
        cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = tax
        cmd.Parameters.Add("@s_price", SqlDbType.Money, 100).Value = sp
        cmd.Parameters.Add("@p_price", SqlDbType.Money, 100).Value = pamt
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@ventor", SqlDbType.VarChar, 300).Value = ventor
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 300).Value = category
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@w_s_price", SqlDbType.Money, 300).Value = wsp

        cmd.Parameters.Add("@comm", SqlDbType.Float, 300).Value = comm
        cmd.Parameters.Add("@wcomm", SqlDbType.Float, 300).Value = wcomm
        cmd.Parameters.Add("@mrp", SqlDbType.Money, 300).Value = mrp
        cmd.Parameters.Add("@discountper", SqlDbType.Float, 300).Value = disper
        cmd.Parameters.Add("@ExpiryDate", SqlDbType.DateTime).Value = expdate

        a = cmd.ExecuteNonQuery()
        Return a
    End Function
    ''' <summary>
    ''' Returns 1 when another live cheque row (status 0, checkstate 1, different id) already
    ''' carries the same cheque number and bank name, else 0. Editing a record therefore does not
    ''' flag a clash with itself.
    ''' </summary>
    Public Function duplication_check_origin11(ByVal chno As String, ByVal bank As String, ByVal id As String) As Integer
        Dim res As Integer
        Dim str As String
        str = "select chno,bankname from bank_details where status=0 and bankname=@bankname and chno=@chno and id<> @id and checkstate=1 "
        ' This command uses con.dupcon without opening it, so the caller must have it open. The
        ' connection is left open afterwards.
        Dim cmd As New SqlCommand(str, con.dupcon)
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        Dim reader As SqlClient.SqlDataReader
        reader = cmd.ExecuteReader
        ' res is overwritten on each row, so the result reflects the last row read. No rows leaves
        ' res at its default 0.
        While reader.Read
            If chno = reader(0) And bank = reader(1) Then
                res = 1
            Else
                res = 0
            End If
            If reader(1) = "0" Then
                Exit While
            End If
        End While
        reader.Close()
        Return res
    End Function
    ''' <summary>
    ''' Returns "exist" when a live row with this id has the given chequestatus, else an empty
    ''' string. The query runs inside trans, so it also sees rows written earlier in the same
    ''' uncommitted transaction.
    ''' </summary>
    Public Function duplication_dup_in_bank(ByVal id As String, ByVal chstate As Integer) As String
        Dim dep As String = ""
        Dim cmd As New SqlCommand("Select id from bank_details where id=@id and chequestatus=@chequestatus and status=0 ", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id
        ' chstate goes into a Bit parameter, so 0 matches unset rows and a nonzero value matches
        ' set rows.
        cmd.Parameters.Add("@chequestatus", SqlDbType.Bit, 200).Value = chstate
        Dim reader As SqlDataReader
        reader = cmd.ExecuteReader
        While reader.Read
            If id = reader(0) Then
                dep = "exist"
            End If
        End While
        reader.Close()
        Return dep
    End Function
    ''' <summary>
    ''' Fixed form of the check above with chequestatus 0. It returns "exist" only for a live row
    ''' with this id whose cheque status is still unset.
    ''' </summary>
    Public Function duplication_dup_in_bank_status(ByVal id As String) As String
        Dim dep As String = ""
        Dim cmd As New SqlCommand("Select id from bank_details where id=@id  and status=0 and chequestatus=0", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id
        Dim reader As SqlDataReader
        reader = cmd.ExecuteReader
        While reader.Read
            If id = reader(0) Then
                dep = "exist"
            End If
        End While
        reader.Close()
        Return dep
    End Function
    ''' <summary>
    ''' Rewrites every editable column of the live bank_details row with this id and returns the
    ''' number of rows changed. An id that is unknown or whose row has a status other than 0 gives 0
    ''' and no exception, so callers should test the result.
    ''' </summary>
    Public Function modifybankdetailsusingid_dup(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal chno As String, ByVal bankname As String, ByVal chdate As Date, ByVal checkstate As Integer, ByVal cashstate As Integer, ByVal branch As String, ByVal accno As String, ByVal fyear As String) As Integer
        Dim a As Integer
        Dim str As String

        str = "update bank_details set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype,Chno=@Chno,Bankname=@Bankname,Chdate=@Chdate,checkstate=@checkstate,cashstate=@cashstate,branch=@branch,accno=@accno,fina_year=@fina_year where id = @id and status=0 "
        Dim cmd As New SqlCommand(str, con1, trans)

        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 100).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 200).Value = bankname
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 200).Value = chdate
        ' checkstate and cashstate are Integer flags bound as Bit, so 0 stores as false and any
        ' other value as true.
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 10).Value = checkstate
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 10).Value = cashstate
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 200).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 200).Value = accno
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        a = cmd.ExecuteNonQuery()
        Return a
    End Function
    ''' <summary>
    ''' Adds one bank_details row inside trans and returns the row count. The id comes from the
    ''' caller, and nothing here checks whether it is already in use.
    ''' </summary>
    Public Function insertdetailsordinary_dup1(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chdate As Date, ByVal chno As String, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal branch As String, ByVal accno As String, ByVal chtype As String, ByVal pid As Integer, ByVal fyear As String) As Integer
        Dim a As Integer
        Dim str As String

        str = "insert into bank_details(id,pdate,purpose,amount,amounttype,bankname,Chdate,Chno,Type,state,cashstate,checkstate,branch,accno,checktype,pid,fina_year)values(@id,@pdate,@purpose,@amount,@amounttype,@bankname,@Chdate,@Chno,@Type,@state,@cashstate,@checkstate,@branch,@accno,@checktype,@pid,@fina_year)"
        Dim cmd As New SqlCommand(str, con1, trans)


        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@Type", SqlDbType.Bit, 10).Value = type
        cmd.Parameters.Add("@state", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 10).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 10).Value = checkstate
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@checktype", SqlDbType.VarChar, 500).Value = chtype
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 500).Value = pid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        a = cmd.ExecuteNonQuery()
        Return a
    End Function

    Private Sub cboitem_Leave(sender As Object, e As EventArgs) Handles cboitem.Leave

    End Sub
    ''' <summary>
    ''' Looks up barcode1 for the item code among live itemmaster rows. If no row matches, it
    ''' returns the marker "nil" and not an empty string, and if several match, the last one read
    ''' wins.
    ''' </summary>
    Public Function fetch_barcode(ByVal company As String, ByVal item As String, ByVal subcategory As String, ByVal itemcode As String) As String
        Dim cate As String
        cate = "nil"
        Try
            Dim cmd As New SqlClient.SqlCommand("select barcode1 from itemmaster where itemcode=@itemcode and status=0", con.dupcon)

            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
            cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
            cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
            ' Opens the shared lookup connection only when it is closed, so an already open
            ' connection is reused; the method closes it again before returning.
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim reader As SqlDataReader
            reader = cmd.ExecuteReader
            While reader.Read
                cate = reader(0)
            End While
            reader.Close()
            con.dupcon.Close()
        Catch ex As InvalidCastException
            con.dupcon.Close()
        End Try
        Return cate
    End Function
    ''' <summary>
    ''' Finds the newest usable batch code for the item, meaning the first non-empty code when
    ''' stockreport rows are read from highest slno down. Codes ending in OP are left out by the
    ''' query, and null codes fail the RIGHT comparison, so they are left out too. For example, with
    ''' rows (slno 10, ""), (slno 9, "B7") and (slno 8, "A1"), it returns "B7".
    ''' </summary>
    Public Function fetch_LastBatchcode(ByVal company As String, ByVal item As String, ByVal subcategory As String, ByVal itemcode As String) As String
        ' Assigning the function name sets the return value, so an error caught below still
        ' returns the empty string or the code found so far.
        fetch_LastBatchcode = ""
        Try
            Dim cmd As New SqlClient.SqlCommand("select batchcode from STOCKREPORT where itemcode=@itemcode and status=0 and RIGHT(batchcode, 2)<>'OP' order by slno desc", con.dupcon)

            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
            cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
            cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim reader As SqlDataReader
            reader = cmd.ExecuteReader
            While reader.Read
                If reader(0) <> "" Then
                    fetch_LastBatchcode = reader(0)
                    Exit While
                End If
            End While
            reader.Close()
            con.dupcon.Close()
        Catch ex As Exception

        End Try
        Return fetch_LastBatchcode
    End Function
    ''' <summary>
    ''' Returns the item's sp_mode from itemmaster, defaulting to "per" when no live row matches.
    ''' The last matching row wins, and a failed cast closes the connection and keeps the value held
    ''' so far.
    ''' </summary>
    Public Function fetch_sp_mode(ByVal itemcode As String) As String
        Dim cate As String
        cate = "per"
        Try
            Dim cmd As New SqlClient.SqlCommand("select sp_mode from itemmaster where itemcode=@itemcode and status=0", con.dupcon)

            cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim reader As SqlDataReader
            reader = cmd.ExecuteReader
            While reader.Read
                cate = reader(0)
            End While
            reader.Close()
            con.dupcon.Close()
        Catch ex As InvalidCastException
            con.dupcon.Close()
        End Try
        Return cate
    End Function
    ''' <summary>
    ''' Returns the purchase unit (punit) of the live item with this code, or an empty string when
    ''' none matches. Unlike the fetch helpers it has no Try, so a database or cast error reaches
    ''' the caller and skips the Close.
    ''' </summary>
    Public Function getpurchaesUnit(ByVal item As String, ByVal company As String, ByVal subcategory As String, ByVal itemcode As String) As String
        Dim flg As String = ""
        Dim cmd As New SqlCommand("select punit from itemmaster where  status=0 and itemcode=@itemcode", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 200).Value = company
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 200).Value = subcategory
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim reader As SqlDataReader
        reader = cmd.ExecuteReader
        While reader.Read
            flg = reader(0)
        End While
        reader.Close()
        con.dupcon.Close()
        Return flg
    End Function
    ''' <summary>
    ''' Same lookup as getpurchaesUnit, but it reads the sales unit (sunit).
    ''' </summary>
    Public Function getsalesUnit(ByVal item As String, ByVal company As String, ByVal subcategory As String, ByVal itemcode As String) As String
        Dim flg As String = ""
        Dim cmd As New SqlCommand("select sunit from itemmaster where  status=0 and itemcode=@itemcode", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 200).Value = company
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 200).Value = subcategory
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim reader As SqlDataReader
        reader = cmd.ExecuteReader
        While reader.Read
            flg = reader(0)
        End While
        reader.Close()
        con.dupcon.Close()
        Return flg
    End Function
    ''' <summary>
    ''' Loading all item details on Leave means they reflect the final subcategory even when it was
    ''' typed rather than picked. The item code is fetched first because every later lookup keys on
    ''' txtitemcode.
    ''' </summary>
    Private Sub cbosubcat_Leave(sender As Object, e As EventArgs) Handles cbosubcat.Leave
        txtitemcode.Text = fetchitemcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper)
        txtbarcode.Text = ""
        txtbarcode.Text = fetch_barcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
        ' With chkuom unchecked, quantities are entered in purchase units, otherwise in sales
        ' units. Both quantity labels are set from the same lookup.
        If chkuom.Checked = False Then
            lblQty.Text = "(" + getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim) + ")"
            lblQty1.Text = "/" + getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)
        Else
            lblQty.Text = "(" + getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim) + ")"
            lblQty1.Text = "/" + getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)
        End If
        lblsqty.Text = getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
        ' Builds the conversion caption from the quantity unit, getequatingunit's result and the
        ' sales unit. For example, with unit BOX, equating value 12 and sales unit PCS, the
        ' caption is "1(BOX)=12PCS".
        lblEquation.Text = "1" & lblQty.Text & "=" & getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim) & lblsqty.Text
        ' Without chkneedbatch the user types a batch code. With it, the last stored batch code is
        ' reused, or the item code when there is none, and the box is locked so focus goes
        ' straight to quantity.
        If chkneedbatch.Checked = False Then
            txtbcode.Text = ""
            txtbcode.Enabled = True
            txtbcode.Focus()
        Else
            txtbcode.Text = fetch_LastBatchcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
            If txtbcode.Text = "" Then
                txtbcode.Text = txtitemcode.Text
            End If
            txtbcode.Enabled = False
            txtQty.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the item code and unit labels as soon as a subcategory is picked, using the same
    ''' rules as the Leave handler. Barcode and batch code are left for Leave to fill.
    ''' </summary>
    Private Sub cbosubcat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbosubcat.SelectedIndexChanged
        txtitemcode.Text = fetchitemcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper)
        If chkuom.Checked = False Then
            lblQty.Text = "(" + getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim) + ")"
            lblQty1.Text = "/" + getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)
        Else
            lblQty.Text = "(" + getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim) + ")"
            lblQty1.Text = "/" + getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)
        End If
        lblsqty.Text = getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
        lblEquation.Text = "1" & lblQty.Text & "=" & getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim) & lblsqty.Text

    End Sub

    ''' <summary>
    ''' Enter moves to the batch code box only when the Leave handler left it enabled, otherwise it
    ''' skips to quantity. Escape steps back to the item box.
    ''' </summary>
    Private Sub cbosubcat_KeyDown(sender As Object, e As KeyEventArgs) Handles cbosubcat.KeyDown
        If e.KeyCode = Keys.Enter Then

            If txtbcode.Enabled = True Then
                txtbcode.Focus()

            Else
                txtQty.Focus()
            End If

        End If
        If e.KeyCode = Keys.Escape Then

            cboitem.Focus()

        End If
    End Sub
End Class
