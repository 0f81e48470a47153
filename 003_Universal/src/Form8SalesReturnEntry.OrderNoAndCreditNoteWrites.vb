' Backs the manual-order lookup and the database writes for a sales return that is recorded as a
' credit note. Manual purchase order numbers (typ 'MAN') feed the order box's autocomplete.
' Pressing Enter checks the typed number, then fills and locks the distributor field. Any later
' edit to the order number clears that field again. The write helpers insert credit note header
' and detail rows and add returned quantities back to stock, all on a connection and transaction
' the caller passes in, so one caller can commit or roll back a whole return together. Two
' existence checks look for active sales lines on the invoice typed into txtInvoiceNo.
Imports System.Data.SqlClient
Partial Public Class Form8SalesReturnEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads every manual purchase order number, ordered by id, into the custom autocomplete source
    ''' of txtManOrdNo. On any exception the connection is closed and the error is swallowed, and
    ''' the textbox keeps whatever autocomplete settings it had before.
    ''' </summary>
    Private Sub AutocompleteManOrdNo()
        Try
            Dim Ac1 As New AutoCompleteStringCollection
            ' con1 is opened only if it is closed, but it is always closed at the end, so a caller
            ' that had con1 open will find it closed after this call.
            If con1.State = ConnectionState.Closed Then con1.Open()
            Dim retcode As New SqlCommand("select pno from purch_order_header where typ='MAN' order by id ", con1)
            Dim dr12 As SqlDataReader = retcode.ExecuteReader
            Do While dr12.Read
                ' Only the first column (pno) is read; each row adds one suggestion, so repeated
                ' order numbers appear as repeated entries.
                Ac1.Add(dr12(0))
            Loop
            dr12.Close()
            con1.Close()
            ' The collection is attached only after it is fully built, so the textbox never sees a
            ' partly filled list.
            txtManOrdNo.AutoCompleteSource = AutoCompleteSource.CustomSource
            txtManOrdNo.AutoCompleteCustomSource = Ac1
            txtManOrdNo.AutoCompleteMode = AutoCompleteMode.SuggestAppend

        Catch ex As Exception
            con1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' On Enter, checks that the typed order number exists as a manual purchase order and takes its
    ''' distributor into txtTo; other keys pass through untouched.
    ''' </summary>
    Private Sub txtManOrdNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtManOrdNo.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            ' Focus moves on to the search box before the lookup runs; the failure branch below
            ' pulls it back to the order box.
            txtSearch.Focus()

            Dim da As New SqlClient.SqlDataAdapter("select pno,distributor from purch_order_header where typ='MAN' and pno=@pno order by id ", con.dupcon)
            ' The value is trimmed and upper-cased before matching, so typing " po12 " matches a
            ' stored "PO12", provided pno is stored in upper case.
            da.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = txtManOrdNo.Text.Trim.ToUpper
            Dim dt As New DataTable
            ' Fill opens con.dupcon itself when it is closed and returns it to that state
            ' afterward, so no explicit open or close is needed here.
            da.Fill(dt)
            ' No row means the order is unknown: the user is told, both fields are emptied, and
            ' txtTo stays editable.
            If dt.Rows.Count = 0 Then
                MsgBox("This Order Number Does Not Exist", MsgBoxStyle.Information)
                txtManOrdNo.Focus()
                txtTo.Enabled = True
                txtTo.Clear()
                ' Clearing txtManOrdNo also raises its TextChanged handler, which clears
                ' txtOrderNo and re-enables txtTo as well.
                txtManOrdNo.Clear()
                txtManOrdNo.Focus()

            Else
                ' Only the first matching row is used, and column 1 is distributor. Locking txtTo
                ' keeps the distributor tied to the verified order until the order number changes.
                txtTo.Text = dt.Rows(0).Item(1)
                txtTo.Enabled = False

            End If
        End If
    End Sub

    Private Sub txtManOrdNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtManOrdNo.LostFocus
    End Sub

    ''' <summary>
    ''' Any change to the order number invalidates the distributor and order number that were taken
    ''' from the previous value, so both are cleared and txtTo is made editable again.
    ''' </summary>
    Private Sub txtManOrdNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtManOrdNo.TextChanged
        txtOrderNo.Clear()
        txtTo.Clear()
        txtTo.Enabled = True

    End Sub
    Private Sub LabelX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub Label21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label21.Click

    End Sub

    Private Sub txtQty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQty.TextChanged

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Leaving the invoice box unlocks the paid-amount field whether or not the invoice was found.
    ''' </summary>
    Private Sub txtInvoiceNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInvoiceNo.Leave
        txtPAmt.Enabled = True
    End Sub

    Private Sub txtInvoiceNo_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInvoiceNo.TextChanged

    End Sub

    ''' <summary>
    ''' Enter in the search box is forwarded to the invoice box's KeyDown handler with the same
    ''' sender and arguments. Paid amount and quantity are then unlocked no matter what that handler
    ''' did.
    ''' </summary>
    Private Sub TextBoxX1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtInvoiceNo_KeyDown(sender, e)
            txtPAmt.ReadOnly = False
            txtQty.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Inserts one creditnote_header row inside the caller's transaction and returns the affected
    ''' row count, which is 1 on success. A database error throws instead, so rollback is left to
    ''' the caller.
    ''' </summary>
    Public Function insertsalesmasterduplicate(ByVal invoiceno As String, ByVal invoicetype As String, ByVal billdate As Date, ByVal custname As String, ByVal address As String, ByVal tin As String, ByVal cst As String, ByVal subtotal As Double, ByVal cessamt As Double, ByVal taxamt As Double, ByVal discount As Double, ByVal granttotal As Double, ByVal paidamt As Double, ByVal balamt As Double, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal chdate As DateTime, ByVal oldbalance As Double, ByVal bank As String, ByVal branch As String, ByVal accno As String, ByVal inno As Integer, ByVal chstate As Integer, ByVal fright As Double, ByVal fyear As String, ByVal cashreceived As Double, ByVal change As Double, ByVal companyname As String, ByVal uid As String, ByVal macid As String, ByVal sid As String, ByVal roundoff As Double, ByVal OrdNo As String, ByVal ex_dutytax As Double, ByVal morderno As String, ByVal gst As String, ByVal state As String, ByVal stcode As String, ByVal con1 As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction) As Integer
        ' crnno and CRNDATE come straight from the form controls txtCrnNo and dtCrn, not from
        ' arguments, so the form must hold the credit note number and date before this is called.
        Dim cmd As New System.Data.SqlClient.SqlCommand("insert into creditnote_header(invoiceno,invoicetype,billdate,custname,address,tin,cst,subtotal,cessamt,taxamt,discount,granttotal,paidamt,balamt,mode,cno,camt,chdate,oldbalance,bankname,branch,accno,inno,checkstate,fright,fina_year,cashreceived,change,companyname,uid,macid,sid,RoundOff,orderno,ex_dutytax,morderno,crnno,CRNDATE,cu_gst, cu_state, cu_st_code)values(@invoiceno,@invoicetype,@billdate,@custname,@address,@tin,@cst,@subtotal,@cessamt,@taxamt,@discount,@granttotal,@paidamt,@balamt,@mode,@cno,@camt,@chdate,@oldbalance,@bankname,@branch,@accno,@inno,@checkstate,@fright,@fina_year,@cashreceived,@change,@companyname,@uid,@macid,@sid,@RoundOff,@orderno,@ex_dutytax,@morderno,@crnno,@CRNDATE,@cu_gst, @cu_state, @cu_st_code)", con1, trans)
        With cmd.Parameters
            .Add("@invoiceno", SqlDbType.VarChar, 50).Value = invoiceno
            .Add("@invoicetype", SqlDbType.VarChar, 50).Value = invoicetype
            .Add("@tin", SqlDbType.VarChar, 50).Value = tin
            .Add("@cst", SqlDbType.VarChar, 50).Value = cst
            .Add("@custname", SqlDbType.VarChar, 300).Value = custname
            .Add("@address", SqlDbType.VarChar, 3000).Value = address
            .Add("@mode", SqlDbType.VarChar, 100).Value = mode
            .Add("@cno", SqlDbType.VarChar, 100).Value = cno
            ' Size arguments on fixed-length types such as Money, DateTime, BigInt and Bit have no
            ' effect. Only the VarChar sizes matter, and longer input strings are cut to those
            ' lengths.
            .Add("@camt", SqlDbType.Money, 100).Value = camt
            .Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
            .Add("@oldbalance", SqlDbType.Money, 100).Value = oldbalance
            .Add("@inno", SqlDbType.BigInt, 100).Value = inno
            .Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
            .Add("@billdate", SqlDbType.DateTime, 300).Value = billdate
            .Add("@subtotal", SqlDbType.Money, 300).Value = subtotal
            .Add("@cessamt", SqlDbType.Money, 300).Value = cessamt
            .Add("@taxamt", SqlDbType.Money, 300).Value = taxamt
            .Add("@discount", SqlDbType.Money, 300).Value = discount
            .Add("@granttotal", SqlDbType.Money, 300).Value = granttotal
            .Add("@paidamt", SqlDbType.Money, 300).Value = paidamt
            .Add("@balamt", SqlDbType.Money, 300).Value = balamt
            .Add("@branch", SqlDbType.VarChar, 500).Value = branch
            .Add("@accno", SqlDbType.VarChar, 500).Value = accno
            ' The integer chstate is sent as a bit for the checkstate column.
            .Add("@checkstate", SqlDbType.Bit, 500).Value = chstate
            .Add("@fright", SqlDbType.Money, 100).Value = fright
            .Add("@cashreceived", SqlDbType.Money, 100).Value = cashreceived
            .Add("@change", SqlDbType.Money, 100).Value = change
            .Add("@companyname", SqlDbType.VarChar, 500).Value = companyname
            .Add("@uid", SqlDbType.VarChar, 500).Value = uid
            .Add("@macid", SqlDbType.VarChar, 500).Value = macid
            .Add("@sid", SqlDbType.VarChar, 500).Value = sid
            ' RoundOff goes as Float while the other amounts go as Money, which keeps four decimal
            ' places.
            .Add("@RoundOff", SqlDbType.Float).Value = roundoff
            .Add("@orderno", SqlDbType.VarChar).Value = OrdNo
            .Add("@morderno", SqlDbType.VarChar).Value = morderno
            .Add("@crnno", SqlDbType.VarChar).Value = txtCrnNo.Text.Trim
            ' ToShortDateString drops the time part. The resulting string is converted back to a
            ' DateTime when the command runs, so the stored date has midnight as its time.
            .Add("@crndate", SqlDbType.DateTime, 100).Value = dtCrn.Value.ToShortDateString
            .Add("@bankname", SqlDbType.VarChar, 500).Value = bank
            .Add("@ex_dutytax", SqlDbType.Money).Value = ex_dutytax
            .Add("@cu_gst", SqlDbType.VarChar, 50).Value = gst
            .Add("@cu_state", SqlDbType.VarChar, 50).Value = state
            .Add("@cu_st_code", SqlDbType.VarChar, 50).Value = stcode
        End With
        ' ExecuteNonQuery runs on con1 under trans, so the row becomes permanent only when the
        ' caller commits.
        insertsalesmasterduplicate = cmd.ExecuteNonQuery
    End Function
    ''' <summary>
    ''' Adds a returned quantity back onto existing stock rows inside the caller's transaction and
    ''' returns how many rows changed.
    ''' </summary>
    Public Function stockAddduplicate(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal bcode As String, ByVal subcategory As String, ByVal itemcode As String, ByVal con1 As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction) As Integer
        ' Only rows with status 0 that match rack, batch code and item code are changed. For
        ' example, qty 5 on a matching row holding 12 leaves 17. No row is created when nothing
        ' matches, in which case the result is 0, and several matching rows are all increased.
        Dim cmd As New System.Data.SqlClient.SqlCommand("update stockreport set qty=(qty+@qty) where rack=@rack and batchcode=@batchcode and status=0 and itemcode=@itemcode", con1, trans)
        With cmd.Parameters
            .Add("@qty", SqlDbType.Float, 300).Value = qty
            .Add("@item", SqlDbType.VarChar, 500).Value = item
            .Add("@rack", SqlDbType.VarChar, 500).Value = rack
            .Add("@company", SqlDbType.VarChar, 500).Value = company
            .Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode
            .Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
            .Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        End With
        ' A result of 0 is the caller's only sign that the stock row was not found; no exception
        ' is raised for it.
        stockAddduplicate = cmd.ExecuteNonQuery
    End Function

    ''' <summary>
    ''' Inserts one creditnote_details line without a barcode, inside the caller's transaction, and
    ''' returns the affected row count.
    ''' </summary>
    Public Function insertsalesdetailsduplicate(ByVal invoiceno As String, ByVal itemslno As Integer, ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal up As Double, ByVal taxpercent As Double, ByVal netvalue As Double, ByVal taxamt As Double, ByVal total As Double, ByVal sop As DateTime, ByVal bcode As String, ByVal ventor As String, ByVal fyear As String, ByVal tax_type As String, ByVal mrp As Double, ByVal discount As Double, ByVal subcategory As String, ByVal pcs As Double, ByVal nos As Double, ByVal companyname As String, ByVal uid As String, ByVal macid As String, ByVal freeqty As String, ByVal Taxable As Double, ByVal ExTaxper As Double, ByVal ExTax As Double, ByVal BatterySlNo As String, ByVal CGSTper As Double, ByVal CGSTamt As Double, ByVal SGSTper As Double, ByVal SGSTamt As Double, ByVal itemcode As String, ByVal con1 As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction) As Integer
        Dim cmd As New System.Data.SqlClient.SqlCommand("insert into creditnote_details(invoiceno,itemslno,company,item,qty,rack,up,taxpercent,netvalue,taxamt,total,SOP,bcode,ventor,fina_year,tax_type,mrp1,Discount,subcategory,nos,pcs,companyname,uid,macid,FreeQty,taxableval,ExTaxper,ExTax,Battery_SlNo,CGSTper,CGSTamt,SGSTper,SGSTamt,itemcode)values(@invoiceno,@itemslno,@company,@item,@qty,@rack,@up,@taxpercent,@netvalue,@taxamt,@total,@SOP,@bcode,@ventor,@fina_year,@tax_type,@mrp1,@Discount,@subcategory,@nos,@pcs,@companyname,@uid,@macid,@FreeQty,@taxableval,@ExTaxper,@ExTax,@BatterySlNo,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@itemcode)", con1, trans)
        With cmd.Parameters
            .Add("@invoiceno", SqlDbType.VarChar, 50).Value = invoiceno
            .Add("@itemslno", SqlDbType.BigInt, 300).Value = itemslno
            .Add("@company", SqlDbType.VarChar, 300).Value = company
            .Add("@rack", SqlDbType.VarChar, 300).Value = rack
            .Add("@item", SqlDbType.VarChar, 1000).Value = item
            .Add("@qty", SqlDbType.Float, 300).Value = qty
            .Add("@up", SqlDbType.Money, 300).Value = up
            .Add("@total", SqlDbType.Money, 300).Value = total
            .Add("@netvalue", SqlDbType.Money, 100).Value = netvalue
            .Add("@taxamt", SqlDbType.Money, 300).Value = taxamt
            .Add("@taxpercent", SqlDbType.Money, 300).Value = taxpercent
            .Add("@SOP", SqlDbType.DateTime, 100).Value = sop
            ' The signature takes pcs before nos, which is the reverse of the barcode variant
            ' below, so arguments must be matched by position to each method's own signature.
            .Add("@nos", SqlDbType.Float, 100).Value = nos
            .Add("@pcs", SqlDbType.Float, 100).Value = pcs
            .Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
            .Add("@ventor", SqlDbType.VarChar, 500).Value = ventor
            .Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
            .Add("@companyname", SqlDbType.VarChar, 500).Value = companyname
            .Add("@uid", SqlDbType.VarChar, 500).Value = uid
            .Add("@macid", SqlDbType.VarChar, 500).Value = macid
            .Add("@mrp1", SqlDbType.Money, 500).Value = mrp
            .Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
            .Add("@tax_type", SqlDbType.VarChar, 200).Value = tax_type
            .Add("@Discount", SqlDbType.Money, 200).Value = discount

            ' Free quantity is passed and stored as text, not as a number.
            .Add("@FreeQty", SqlDbType.VarChar, 200).Value = freeqty
            .Add("@taxableval", SqlDbType.Money).Value = Taxable
            .Add("@ExTaxper", SqlDbType.Money).Value = ExTaxper
            .Add("@ExTax", SqlDbType.Money).Value = ExTax
            .Add("@BatterySlNo", SqlDbType.VarChar, 300).Value = BatterySlNo
            ' CGST and SGST percentages go as Float here, while the barcode variant sends them as
            ' Money.
            .Add("@CGSTper", SqlDbType.Float).Value = CGSTper
            .Add("@CGSTamt", SqlDbType.Money).Value = CGSTamt
            .Add("@SGSTper", SqlDbType.Float).Value = SGSTper
            .Add("@SGSTamt", SqlDbType.Money).Value = SGSTamt
            .Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        End With
        ' As with the header insert, an error throws, and the line is kept only if the caller
        ' commits trans.
        insertsalesdetailsduplicate = cmd.ExecuteNonQuery
    End Function
    ''' <summary>
    ''' Same insert as insertsalesdetailsduplicate, plus a barcode column, with nos before pcs and
    ''' discount placed after them in the signature.
    ''' </summary>
    Public Function insertsalesdetailsduplicatebarcode(ByVal invoiceno As String, ByVal itemslno As Integer, ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal up As Double, ByVal taxpercent As Double, ByVal netvalue As Double, ByVal taxamt As Double, ByVal total As Double, ByVal sop As DateTime, ByVal bcode As String, ByVal ventor As String, ByVal fyear As String, ByVal barcode As String, ByVal tax_type As String, ByVal mrp As Double, ByVal subcategory As String, ByVal nos As Double, ByVal pcs As Double, ByVal discount As Double, ByVal companyname As String, ByVal uid As String, ByVal macid As String, ByVal freeqty As String, ByVal taxableval As Double, ByVal Extaxper As Double, ByVal ExTax As Double, ByVal BatterySlNo As String, ByVal CGSTper As Double, ByVal CGSTamt As Double, ByVal SGSTper As Double, ByVal SGSTamt As Double, ByVal itemcode As String, ByVal con1 As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction) As Integer
        Dim cmd As New System.Data.SqlClient.SqlCommand("insert into creditnote_details(invoiceno,itemslno,company,item,qty,rack,up,taxpercent,netvalue,taxamt,total,SOP,bcode,ventor,fina_year,barcode,tax_type,mrp1,subcategory,nos,pcs,discount,companyname,uid,macid,FreeQty,taxableval,ExTaxper,ExTax,Battery_SlNo,CGSTper,CGSTamt,SGSTper,SGSTamt,itemcode)values(@invoiceno,@itemslno,@company,@item,@qty,@rack,@up,@taxpercent,@netvalue,@taxamt,@total,@SOP,@bcode,@ventor,@fina_year,@barcode,@tax_type,@mrp1,@subcategory,@nos,@pcs,@discount,@companyname,@uid,@macid,@FreeQty,@taxableval,@ExTaxper,@ExTax,@BatterySlNo,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@itemcode)", con1, trans)
        With cmd.Parameters
            .Add("@invoiceno", SqlDbType.VarChar, 50).Value = invoiceno
            .Add("@itemslno", SqlDbType.BigInt, 300).Value = itemslno
            .Add("@company", SqlDbType.VarChar, 300).Value = company
            .Add("@rack", SqlDbType.VarChar, 300).Value = rack
            .Add("@item", SqlDbType.VarChar, 1000).Value = item
            .Add("@qty", SqlDbType.Float, 300).Value = qty
            .Add("@up", SqlDbType.Money, 300).Value = up
            .Add("@total", SqlDbType.Money, 300).Value = total
            .Add("@netvalue", SqlDbType.Money, 100).Value = netvalue
            .Add("@taxamt", SqlDbType.Money, 300).Value = taxamt
            .Add("@taxpercent", SqlDbType.Money, 300).Value = taxpercent
            .Add("@SOP", SqlDbType.DateTime, 100).Value = sop
            .Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
            .Add("@nos", SqlDbType.Float, 50).Value = nos
            .Add("@pcs", SqlDbType.Float, 50).Value = pcs
            .Add("@ventor", SqlDbType.VarChar, 500).Value = ventor
            ' The barcode is the only column this variant writes that the plain variant does not.
            .Add("@barcode", SqlDbType.VarChar, 500).Value = barcode
            .Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
            .Add("@companyname", SqlDbType.VarChar, 500).Value = companyname
            .Add("@uid", SqlDbType.VarChar, 500).Value = uid
            .Add("@macid", SqlDbType.VarChar, 500).Value = macid
            .Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
            .Add("@tax_type", SqlDbType.VarChar, 500).Value = tax_type
            .Add("@mrp1", SqlDbType.Money, 300).Value = mrp
            .Add("@discount", SqlDbType.Money, 300).Value = discount
            .Add("@FreeQty", SqlDbType.VarChar, 200).Value = freeqty
            .Add("@taxableval", SqlDbType.Money).Value = taxableval
            .Add("@ExTaxper", SqlDbType.Money).Value = Extaxper
            .Add("@ExTax", SqlDbType.Money).Value = ExTax
            ' Percentages sent as Money keep four decimal places, so a value like 2.5 goes through
            ' unchanged.
            .Add("@CGSTper", SqlDbType.Money).Value = CGSTper
            .Add("@CGSTamt", SqlDbType.Money).Value = CGSTamt
            .Add("@SGSTper", SqlDbType.Money).Value = SGSTper
            .Add("@SGSTamt", SqlDbType.Money).Value = SGSTamt
            .Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
            .Add("@BatterySlNo", SqlDbType.VarChar, 300).Value = BatterySlNo
        End With
        insertsalesdetailsduplicatebarcode = cmd.ExecuteNonQuery
    End Function

    ''' <summary>
    ''' Returns True when the invoice currently in txtInvoiceNo has at least one active sales line
    ''' (status 0) with the given item code and batch code.
    ''' </summary>
    Private Function ItemExistInSales(ByVal Category As String, ByVal Company As String, ByVal Item As String, ByVal SubCat As String, ByVal Bcode As String, ByVal itemcode As String) As Boolean
        Dim Dr As SqlDataReader
        ItemExistInSales = False
        ' ExecuteReader needs con.dupcon to be open already and to have no other reader open on
        ' it; unlike the adapter above, it does not open the connection itself.
        Dim cmd As New SqlCommand("SELECT company, item, subcategory, bcode FROM salesDETAILS WHERE  (status = 0) AND (invoiceNo = @pno) AND itemcode=@itemcode AND (bcode = @bcode)", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = Company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = Item
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = SubCat
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = Bcode
        cmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text.Trim
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        ' Only HasRows is checked, so the selected columns are never read, and any number of
        ' matches above zero gives True.
        Dr = cmd.ExecuteReader
        If Dr.HasRows Then
            ItemExistInSales = True
        End If
        ' The reader is closed before returning so that con.dupcon is free for the next command.
        Dr.Close()
        Return ItemExistInSales
    End Function
    ''' <summary>
    ''' Same check as ItemExistInSales, but the Bcode argument is matched against the battery serial
    ''' number column instead of bcode.
    ''' </summary>
    Private Function ItemExistInSalesNew(ByVal Category As String, ByVal Company As String, ByVal Item As String, ByVal SubCat As String, ByVal Bcode As String, ByVal itemcode As String) As Boolean
        Dim Dr As SqlDataReader
        ItemExistInSalesNew = False
        Dim cmd As New SqlCommand("SELECT company, item, subcategory, bcode FROM salesDETAILS WHERE  (status = 0) AND (invoiceNo = @pno) AND itemcode=@itemcode AND (battery_slno = @battery_slno)", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = Company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = Item
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = SubCat
        ' The value passed as Bcode is bound to @battery_slno, so callers must pass the serial
        ' number in that argument.
        cmd.Parameters.Add("@battery_slno", SqlDbType.VarChar, 500).Value = Bcode
        cmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text.Trim
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        Dr = cmd.ExecuteReader
        If Dr.HasRows Then
            ItemExistInSalesNew = True
        End If
        Dr.Close()
        Return ItemExistInSalesNew
    End Function
End Class
