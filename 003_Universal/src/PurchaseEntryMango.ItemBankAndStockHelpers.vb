' Helpers for the purchase entry form that write stock and bank records and read item master and
' stock data. The stockreport and bank_details insert, update and existence checks run on con1
' inside trans, so the caller must have the connection open and the transaction begun, and their
' writes commit or roll back with it. The item and stock lookups use the separate con.dupcon
' connection, opening it if closed and closing it when done. duplication_check_origin11 also uses
' con.dupcon but never opens it, so it needs that connection already open. The subcategory
' handlers chain these lookups: resolve the item code, then barcode, units, the unit equation text
' and the batch code.
Imports System.Data.SqlClient
Partial Public Class PurchaseEntryMango
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inserts one stockreport row under the given batch code and returns ExecuteNonQuery's count,
    ''' which is 1 on success. For Float, Money and DateTime parameters the size argument has no
    ''' effect; it only bounds the VarChar values.
    ''' </summary>
    Public Function insertstockduplicatebcode(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal itemcode As String, ByVal tax As Double, ByVal sp As Double, ByVal pamt As Double, ByVal ventor As String, ByVal bcode As String, ByVal category As String, ByVal fyear As String, ByVal wsp As Double, ByVal comm As Double, ByVal wcomm As Double, ByVal mrp As Double, ByVal disper As Double, ByVal expdate As Date) As Integer
        Dim v As String = "insert into stockreport(company,item,qty,rack,ItemCode,tax,s_price,p_price,batchcode,ventor,category,fina_year,w_s_price,comm,wcomm,mrp,discountper,ExpiryDate)values(@company,@item,@qty,@rack,@ItemCode,@tax,@s_price,@p_price,@batchcode,@ventor,@category,@fina_year,@w_s_price,@comm,@wcomm,@mrp,@discountper,@ExpiryDate)"
        ' Bound to con1 and trans, so the new row belongs to the open transaction and is lost if
        ' the caller rolls back.
        Dim cmd As New SqlClient.SqlCommand(v, con1, trans)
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
        ' A Date before 1753 (for example an unset Date.MinValue) is outside the SQL DateTime
        ' range and makes the insert throw.
        cmd.Parameters.Add("@ExpiryDate", SqlDbType.DateTime).Value = expdate
        Dim rows As Integer = cmd.ExecuteNonQuery
        Return rows
    End Function
    ''' <summary>
    ''' Returns 1 when another active (status=0), checked (checkstate=1) bank_details row has the
    ''' same cheque number and bank name, excluding the row whose id is passed; returns 0 when no
    ''' such row exists. Excluding the id keeps a record being edited from matching itself.
    ''' </summary>
    Public Function duplication_check_origin11(ByVal chno As String, ByVal bank As String, ByVal id As String) As Integer
        Dim cmd As New SqlClient.SqlCommand("select chno,bankname from bank_details where status=0 and bankname=@bankname and chno=@chno and id<> @id and checkstate=1 ", con.dupcon)
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        Dim rd As SqlClient.SqlDataReader = cmd.ExecuteReader
        ' Starts at 0, so an empty result gives 0; after that it holds the comparison result for
        ' the last row read.
        Dim found As Integer
        While rd.Read
            If (chno = rd(0) And bank = rd(1)) Then
                found = 1
            Else
                found = 0
            End If
            ' The SQL filter already fixes the bank name to the bank argument, so this only stops
            ' early when that argument is "0".
            If rd(1) = "0" Then
                Exit While
            End If
        End While
        rd.Close()
        Return found
    End Function

    ''' <summary>
    ''' Returns "exist" when an active row with this id and the given chequestatus is present, else
    ''' an empty string. Because it reads through con1 and trans, it also sees rows written earlier
    ''' in the same transaction.
    ''' </summary>
    Public Function duplication_dup_in_bank(ByVal id As String, ByVal chstate As Integer) As String
        Dim cmd As New SqlClient.SqlCommand("Select id from bank_details where id=@id and chequestatus=@chequestatus and status=0 ", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id
        cmd.Parameters.Add("@chequestatus", SqlDbType.Bit, 200).Value = chstate
        Dim dr1 As SqlClient.SqlDataReader = cmd.ExecuteReader
        Dim s As String = ""
        While dr1.Read
            If id = dr1(0) Then
                s = "exist"
            End If

        End While
        dr1.Close()
        Return s
    End Function
    ''' <summary>
    ''' Same check as duplication_dup_in_bank with chequestatus fixed at 0: "exist" for an active
    ''' row with an uncleared cheque status, otherwise "".
    ''' </summary>
    Public Function duplication_dup_in_bank_status(ByVal id As String) As String
        Dim cmd As New SqlClient.SqlCommand("Select id from bank_details where id=@id  and status=0 and chequestatus=0", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id
        Dim dr1 As SqlClient.SqlDataReader = cmd.ExecuteReader
        Dim s As String = ""
        While dr1.Read
            If id = dr1(0) Then
                s = "exist"
            End If

        End While
        dr1.Close()
        Return s
    End Function

    ''' <summary>
    ''' Overwrites the editable columns of the active bank_details rows with this id and returns the
    ''' number of rows changed. A return of 0 means no active row matched, and nothing is inserted
    ''' in that case.
    ''' </summary>
    Public Function modifybankdetailsusingid_dup(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal chno As String, ByVal bankname As String, ByVal chdate As Date, ByVal checkstate As Integer, ByVal cashstate As Integer, ByVal branch As String, ByVal accno As String, ByVal fyear As String) As Integer

        ' The status=0 filter leaves rows with any other status untouched even when the id
        ' matches.
        Dim v As String = "update bank_details set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype,Chno=@Chno,Bankname=@Bankname,Chdate=@Chdate,checkstate=@checkstate,cashstate=@cashstate,branch=@branch,accno=@accno,fina_year=@fina_year where id = @id and status=0 "
        Dim cmd As New SqlClient.SqlCommand(v, con1, trans)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 100).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 200).Value = bankname
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 200).Value = chdate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 10).Value = checkstate
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 10).Value = cashstate
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 200).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 200).Value = accno
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        Dim n As Integer = cmd.ExecuteNonQuery
        Return n
    End Function

    ''' <summary>
    ''' Inserts a new bank_details row under the given id and returns the affected row count.
    ''' Columns not listed here, such as status and chequestatus, get whatever the table supplies
    ''' for them.
    ''' </summary>
    Public Function insertdetailsordinary_dup1(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chdate As Date, ByVal chno As String, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal branch As String, ByVal accno As String, ByVal chtype As String, ByVal pid As Integer, ByVal fyear As String) As Integer
        Dim v As String = "insert into bank_details(id,pdate,purpose,amount,amounttype,bankname,Chdate,Chno,Type,state,cashstate,checkstate,branch,accno,checktype,pid,fina_year)values(@id,@pdate,@purpose,@amount,@amounttype,@bankname,@Chdate,@Chno,@Type,@state,@cashstate,@checkstate,@branch,@accno,@checktype,@pid,@fina_year)"
        Dim cmd As New SqlClient.SqlCommand(v, con1, trans)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 500).Value = chno
        ' The Integer type, cashstate and checkstate values go into Bit columns.
        cmd.Parameters.Add("@Type", SqlDbType.Bit, 10).Value = type
        cmd.Parameters.Add("@state", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 10).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 10).Value = checkstate
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@checktype", SqlDbType.VarChar, 500).Value = chtype
        ' pid is an Integer sent as BigInt.
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 500).Value = pid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        Dim rows As Integer = cmd.ExecuteNonQuery
        Return rows
    End Function

    Private Sub cboitem_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboitem.Leave
    End Sub
    Public Function fetch_barcode(ByVal company As String, ByVal item As String, ByVal subcategory As String, ByVal itemcode As String) As String
        Dim n = "nil"
        Try
            Dim cmd As New SqlClient.SqlCommand("select barcode1 from itemmaster where itemcode=@itemcode and status=0", con.dupcon)
            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
            cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
            cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
                ' Skipping DBNull keeps "nil" for a null barcode; if several rows match, the last
                ' one read wins.
                If dr(0) IsNot DBNull.Value Then
                    n = dr(0)
                End If
            End While
            dr.Close()
            con.dupcon.Close()
        Catch ex As InvalidCastException

        End Try
        Return n
    End Function
    ''' <summary>
    ''' Returns the batch code of the most recent active stockreport row for this item code whose
    ''' batch code does not end in "OP". Returns "" when there is none, and also when any exception
    ''' occurs, because every exception is caught.
    ''' </summary>
    Public Function fetch_LastBatchcode(ByVal company As String, ByVal item As String, ByVal subcategory As String, ByVal itemcode As String) As String
        Dim n As String = ""
        Try
            ' Ordering by slno descending puts the newest stock row first, so the first acceptable
            ' row read is the latest batch.
            Dim cmd As New SqlClient.SqlCommand("select batchcode from STOCKREPORT where itemcode=@itemcode and status=0 and RIGHT(batchcode, 2)<>'OP' order by slno desc", con.dupcon)
            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
            cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
            cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
                ' Empty codes are skipped and the first non-empty one is kept. For example, rows
                ' slno 12 "" and slno 11 "B7" give "B7".
                If dr(0) <> "" Then
                    n = dr(0)
                    Exit While
                End If
            End While
            dr.Close()
            con.dupcon.Close()
        Catch ex As Exception

        End Try
        Return n
    End Function
    ''' <summary>
    ''' Returns the sp_mode of the active itemmaster row for this item code, with "per" as the
    ''' result when no row is found or the value is null.
    ''' </summary>
    Public Function fetch_sp_mode(ByVal itemcode As String) As String
        Dim n = "per"
        Try
            Dim cmd As New SqlClient.SqlCommand("select sp_mode from itemmaster where itemcode=@itemcode and status=0", con.dupcon)
            cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
                If dr(0) IsNot DBNull.Value Then
                    n = dr(0)
                End If
            End While
            dr.Close()
            con.dupcon.Close()
        Catch ex As InvalidCastException

        End Try
        Return n

    End Function
    ''' <summary>
    ''' Returns the purchase unit (punit) of the active itemmaster row for this item code, or ""
    ''' when none exists; the last row read wins. There is no Try block here, so database errors
    ''' reach the caller.
    ''' </summary>
    Public Function getpurchaesUnit(ByVal item As String, ByVal company As String, ByVal subcategory As String, ByVal itemcode As String) As String
        Dim v As String = ""
        Dim cmd As New SqlClient.SqlCommand("select punit from itemmaster where  status=0 and itemcode=@itemcode", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 200).Value = company
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 200).Value = subcategory
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read()
            v = dr(0)
        End While
        dr.Close()
        con.dupcon.Close()

        Return v
    End Function
    ''' <summary>
    ''' Same lookup as getpurchaesUnit but for the sales unit column sunit.
    ''' </summary>
    Public Function getsalesUnit(ByVal item As String, ByVal company As String, ByVal subcategory As String, ByVal itemcode As String) As String
        Dim v As String = ""
        Dim cmd As New SqlClient.SqlCommand("select sunit from itemmaster where  status=0 and itemcode=@itemcode", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 200).Value = company
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 200).Value = subcategory
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read()
            v = dr(0)
        End While
        dr.Close()
        con.dupcon.Close()

        Return v
    End Function

    ''' <summary>
    ''' On leaving the subcategory box, resolves the item code from company, item and subcategory.
    ''' It then fills the barcode, unit labels and unit equation from that code and prepares the
    ''' batch code field. Every later lookup depends on txtitemcode, so the item code must be set
    ''' first.
    ''' </summary>
    Private Sub cbosubcat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosubcat.Leave
        txtitemcode.Text = fetchitemcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper)
        txtbarcode.Text = ""
        txtbarcode.Text = fetch_barcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
        ' With chkuom unchecked, quantity is labelled in the purchase unit; with it checked, the
        ' sales unit is used instead.
        If chkuom.Checked = False Then
            lblQty.Text = "(" + getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim) + ")"
            lblQty1.Text = "/" + getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)
        Else
            lblQty.Text = "(" + getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim) + ")"
            lblQty1.Text = "/" + getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)
        End If
        lblsqty.Text = getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
        ' Builds text like "1(BOX)=12NOS" when the purchase unit is BOX, the sales unit is NOS and
        ' getequatingunit returns 12. lblQty already carries the parentheses.
        lblEquation.Text = "1" + lblQty.Text + "=" + CStr(getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)) + lblsqty.Text

        ' Unchecked: the user types the batch code, so the field is cleared, enabled and focused.
        ' Checked: the last batch code is filled in and the field is locked.
        If chkneedbatch.Checked = False Then
            txtbcode.Enabled = True
            txtbcode.Focus()
            txtbcode.Text = ""
        Else
            txtbcode.Text = fetch_LastBatchcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
            ' With no earlier non-"OP" batch, the item code itself becomes the batch code; for
            ' example, item code I100 gives batch I100.
            If txtbcode.Text = "" Then
                txtbcode.Text = txtitemcode.Text
            End If
            txtbcode.Enabled = False
            txtQty.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Refreshes the item code, unit labels and equation when the selection changes. Barcode and
    ''' batch code are left to the Leave handler.
    ''' </summary>
    Private Sub cbosubcat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosubcat.SelectedIndexChanged
        txtitemcode.Text = fetchitemcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper)
        If chkuom.Checked = False Then
            lblQty.Text = "(" + getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim) + ")"
            lblQty1.Text = "/" + getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)
        Else
            lblQty.Text = "(" + getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim) + ")"
            lblQty1.Text = "/" + getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)
        End If
        lblsqty.Text = getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
        lblEquation.Text = "1" + lblQty.Text + "=" + CStr(getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)) + lblsqty.Text
    End Sub

    ''' <summary>
    ''' Enter moves to the batch code when it is editable, which is when the Leave handler left it
    ''' enabled, and otherwise to quantity. Escape returns to the item box.
    ''' </summary>
    Private Sub cbosubcat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbosubcat.KeyDown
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
