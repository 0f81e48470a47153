' Loads one party's purchase-account entries into the dgv1 grid and works out total, paid and
' balance figures from purchase and sales sums. On print, it copies the grid into the
' PurchaseaccountBill staging table and then either prints a balance bill or opens a separate
' print form. Most queries run on con.dupcon. FetchSalesAccount, FindLedgerType and gen_id_dup
' execute on it without opening it, so the caller must have it open; gen_id alone uses con.sqlcon
' and opens and closes it itself. The LedgerType field is the shared state: FindLedgerType sets it
' and FetchSalesAccount reads it to choose the sign of the paid total, so FindLedgerType has to
' run first for the current party.
Partial Public Class VoucherPayment
    Inherits System.Windows.Forms.Form

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        Dim tAmt As Double
        Dim TotCamt, totalPayment As Double
        Dim totCashpayment As Double

        ' The staging table is emptied before every print, so the report reads only the rows
        ' written by the loop below and nothing left from an earlier print.
        Dim cmddelpurbill As New SqlClient.SqlCommand("truncate table PurchaseaccountBill", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        cmddelpurbill.ExecuteNonQuery()

        ' Running to Rows.Count - 2 leaves out the grid's final row. Each included row adds its
        ' actual amount, cash payment and camt to running totals, and a DBNull cell adds nothing.
        For i As Integer = 0 To dgv1.Rows.Count - 2
            If IsDBNull(dgv1.Rows(i).Cells("colActualAmt").Value) = False Then
                tAmt += IIf(IsDBNull(dgv1.Rows(i).Cells("colActualAmt").Value) = False, Val(dgv1.Rows(i).Cells("colActualAmt").Value), 0)

            End If
            If IsDBNull(dgv1.Rows(i).Cells("colPayment1").Value) = False Then
                totCashpayment += dgv1.Rows(i).Cells("colPayment1").Value
            End If
            If IsDBNull(dgv1.Rows(i).Cells("colcamt").Value) = False Then
                TotCamt += dgv1.Rows(i).Cells("colcamt").Value
            End If
        Next
        ' Example: rows with actual amounts 1000 and 500, payments 300 and 200, and camt 50 and 0
        ' give tAmt 1500, totalPayment 550 and totalBal 950.
        totalPayment = totCashpayment + TotCamt
        Dim totalBal As Double = tAmt - totalPayment
        Dim exist As Integer
        For i As Integer = 0 To dgv1.Rows.Count - 2
            ' Each grid row becomes one staging row, but the five total columns carry the same
            ' grand figures on every row, so the totals loop above must finish first.
            Dim cmd As New SqlClient.SqlCommand("INSERT INTO purchaseaccountbill(pno,dealer,dop,paidAmt ,Actualamt,BalAmt,camt ,billno,cno,Bankname ,exrapayment,mod,chdate,fright,discount,branch,accno,particulers,totcashpay,totcamt,totalPayment,TotalAmt,totalbalance) VALUES(@pno ,@dealer,@dop,@paidAmt ,@Actualamt,@BalAmt,@camt ,@billno,@cno,@Bankname ,@exrapayment,@mod,@chdate,@fright,@discount,@branch,@accno,@particulers,@totcashpay,@totcamt,@totalPayment,@TotalAmt,@totalbalance)", con.dupcon)
            cmd.Parameters.Add("@pno", SqlDbType.VarChar, 250).Value = dgv1.Rows(i).Cells("colPno").Value
            cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 250).Value = cbodistributer.Text.Trim
            cmd.Parameters.Add("@dop", SqlDbType.DateTime, 250).Value = Convert.ToDateTime(dgv1.Rows(i).Cells("colPaydate1").Value)
            cmd.Parameters.Add("@paidamt", SqlDbType.Money, 250).Value = dgv1.Rows(i).Cells("colPayment1").Value
            cmd.Parameters.Add("@Actualamt", SqlDbType.Money, 250).Value = dgv1.Rows(i).Cells("colActualAmt").Value
            cmd.Parameters.Add("@BalAmt", SqlDbType.Money, 250).Value = dgv1.Rows(i).Cells("colBalAmt1").Value
            cmd.Parameters.Add("@camt", SqlDbType.Money, 250).Value = dgv1.Rows(i).Cells("colcamt").Value
            ' Bill number, extra payment, freight and discount are written as fixed values rather
            ' than read from the grid.
            cmd.Parameters.Add("@Billno", SqlDbType.VarChar, 250).Value = "nil"
            cmd.Parameters.Add("@exrapayment", SqlDbType.Money, 250).Value = 0
            cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 250).Value = dgv1.Rows(i).Cells("colbank").Value
            cmd.Parameters.Add("@branch", SqlDbType.VarChar, 250).Value = dgv1.Rows(i).Cells("colbranch").Value
            cmd.Parameters.Add("@accno", SqlDbType.VarChar, 250).Value = dgv1.Rows(i).Cells("colaccno").Value
            cmd.Parameters.Add("@mod", SqlDbType.VarChar, 250).Value = dgv1.Rows(i).Cells("colmode").Value
            cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 250).Value = dgv1.Rows(i).Cells("colchdate").Value
            cmd.Parameters.Add("@fright", SqlDbType.Money, 250).Value = 0
            cmd.Parameters.Add("@discount", SqlDbType.Money, 250).Value = 0
            cmd.Parameters.Add("@totcashpay", SqlDbType.Money, 250).Value = totCashpayment
            cmd.Parameters.Add("@totcamt", SqlDbType.Money, 250).Value = TotCamt
            cmd.Parameters.Add("@totalPayment", SqlDbType.Money, 250).Value = totalPayment
            cmd.Parameters.Add("@TotalAmt", SqlDbType.Money, 250).Value = (tAmt)
            cmd.Parameters.Add("@totalbalance", SqlDbType.Money, 250).Value = totalBal
            cmd.Parameters.Add("@particulers", SqlDbType.VarChar, 250).Value = dgv1.Rows(i).Cells("colparticular").Value
            cmd.Parameters.Add("@cno", SqlDbType.VarChar, 250).Value = dgv1.Rows(i).Cells("colchno").Value
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            exist = cmd.ExecuteNonQuery
            ' The connection is closed after each insert and reopened by the check above on the
            ' next pass.
            con.dupcon.Close()
        Next

        Dim a As New DataTable
        a = op.selecttype(com.fetch_company)
        ' The first cell of the company type lookup picks the output: "Direct" prints at once, and
        ' any other value opens printpurchaseAccount instead. The lookup must return at least one
        ' row.
        If a.Rows(0).Item(0) = "Direct" Then
            Crediters_print_dup()
        Else
            printpurchaseAccount.Show()
        End If

    End Sub
    ''' <summary>
    ''' Reads the whole staging table ordered by payment date and binds it, with the company
    ''' details, to the two tables of a dealerBalanceBill report. It prints one copy of page 1 only
    ''' when fetchnoofitems_creditors returns 5 or less; otherwise it prints nothing. It declares
    ''' its own connection object, so con here is that new instance, not the form's.
    ''' </summary>
    Public Sub Crediters_print_dup()
        Dim con As New connection
        Dim cmd As SqlClient.SqlDataAdapter

        Dim dt As New DataTable
        Dim dtcompany As New DataTable
        Dim noofItems As Integer
        Dim query As String
        Dim report As New dealerBalanceBill

        dtcompany = op.fetchcompanydetails


        cmd = New SqlClient.SqlDataAdapter
        query = "select * from purchaseaccountbill order by dop"
        cmd = New SqlClient.SqlDataAdapter(query, con.dupcon)
        dt = New DataTable
        cmd.Fill(dt)
        report = New dealerBalanceBill
        report.Database.Tables("purchaseaccountbill").SetDataSource(dt)
        report.Database.Tables("companydetails").SetDataSource(dtcompany)
        noofItems = fetchnoofitems_creditors()

        If noofItems <= 5 Then
            Dim pk As Integer
            Dim p As New System.Drawing.Printing.PrintDocument
            For k As Integer = 0 To p.PrinterSettings.PaperSizes.Count - 1
                If p.PrinterSettings.PaperSizes(k).PaperName = "5.83x3.94in" Then
                    pk = p.PrinterSettings.PaperSizes(k).GetType.GetField("kind", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).GetValue(p.PrinterSettings.PaperSizes(k))
                    Exit For
                End If
            Next
            report.PrintToPrinter(1, False, 1, 1)
            report.Refresh()
        End If

    End Sub
    ''' <summary>
    ''' The body adds 1 and For adds another, so the counter climbs by 2 per pass. With Rows.Count 4
    ''' the bound is 2, the counter runs 0, 1, 2, 3, 4 and the function returns 3. With Rows.Count 1
    ''' the body never runs and it returns -1.
    ''' </summary>
    Public Function fetchnoofitems_creditors() As Integer
        Dim noofpayslip As Integer = 0
        Dim show As Integer = 0

        For noofpayslip = show To dgv1.Rows.Count - 2
            noofpayslip = noofpayslip + 1
        Next
        Return noofpayslip - 1

    End Function
    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub cbodistributer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbodistributer.TextChanged
    End Sub
    ''' <summary>
    ''' Refills the grid with the party's rows from fx_PURCHASEACCOUNTS, locks the party box, then
    ''' sets the total, paid and balance boxes from the purchase and sales sums.
    ''' </summary>
    Private Sub FetchSalesAccount()

        Dim ccmdd As New SqlClient.SqlCommand("SELECT dop,paidamt,camt,BalAmt,pid,pstate,mode,cno,Bankname,branch,accno,chdate,pno,ActualAmt,particulers FROM fx_PURCHASEACCOUNTS  WHERE Dealer =@Dealer  ", con.dupcon)
        ccmdd.Parameters.Add("@Dealer", SqlDbType.VarChar, 500).Value = cbodistributer.Text.Trim.ToUpper
        Dim rd1 As SqlClient.SqlDataReader
        ' The reader runs on con.dupcon without opening it, so the connection must already be open
        ' and free of other readers.
        rd1 = ccmdd.ExecuteReader


        dgv1.Rows.Clear()

        If rd1.HasRows = True Then
            While rd1.Read
                ' NewRowIndex is read before Rows.Add because the added row is inserted ahead of
                ' the new-row placeholder and takes that index.
                Dim int As Integer = dgv1.NewRowIndex
                dgv1.Rows.Add()
                dgv1.Rows(int).Cells("colPaydate1").Value = rd1.Item(0)
                dgv1.Rows(int).Cells("colPayment1").Value = rd1.Item(1)
                dgv1.Rows(int).Cells("colcamt").Value = rd1.Item(2)
                dgv1.Rows(int).Cells("colBalAmt1").Value = rd1.Item(3)
                dgv1.Rows(int).Cells("colpid").Value = rd1.Item(4)
                dgv1.Rows(int).Cells("colpstate").Value = rd1.Item(5)
                dgv1.Rows(int).Cells("colmode").Value = rd1.Item(6)
                dgv1.Rows(int).Cells("colchno").Value = rd1.Item(7)
                dgv1.Rows(int).Cells("colbank").Value = rd1.Item(8)
                dgv1.Rows(int).Cells("colbranch").Value = rd1.Item(9)
                dgv1.Rows(int).Cells("colaccno").Value = rd1.Item(10)
                dgv1.Rows(int).Cells("colchdate").Value = rd1.Item(11)
                dgv1.Rows(int).Cells("colPno").Value = rd1.Item(12)
                dgv1.Rows(int).Cells("colActualAmt").Value = rd1.Item(13)
                dgv1.Rows(int).Cells("colparticular").Value = rd1.Item(14)
            End While
        End If
        rd1.Close()

        ' Both the loaded rows and the balance lookups read the party box's text, so disabling it
        ' keeps them tied to one party.
        cbodistributer.Enabled = False

        Dim dtBalancePurc As New DataTable
        Dim dtBalanceSales As New DataTable
        Dim PurcaseActualBal As Double
        Dim PurchasePaandCamt As Double
        Dim SalesActualBal As Double
        Dim SalesPaandCamt As Double
        dtBalancePurc = LoadPurchAccBal()
        dtBalanceSales = LoadSalesAccBal()

        ' Each sum query always yields exactly one row, so Rows(0) exists. A NULL sum, meaning no
        ' matching rows, counts as 0.
        PurcaseActualBal = IIf(IsDBNull(dtBalancePurc.Rows(0).Item(0)) = True, 0, dtBalancePurc.Rows(0).Item(0))
        PurchasePaandCamt = IIf(IsDBNull(dtBalancePurc.Rows(0).Item(1)) = True, 0, dtBalancePurc.Rows(0).Item(1))
        SalesActualBal = IIf(IsDBNull(dtBalanceSales.Rows(0).Item(0)) = True, 0, dtBalanceSales.Rows(0).Item(0))
        SalesPaandCamt = IIf(IsDBNull(dtBalanceSales.Rows(0).Item(1)) = True, 0, dtBalanceSales.Rows(0).Item(1))

        txttotalamount.Text = PurcaseActualBal + SalesActualBal
        ' Example: purchase actual 1000 and paid 400, sales actual 200 and paid 100, give a total
        ' of 1200. For "Income" the paid figure is 100 - 400 = -300 and the balance is 1500; for
        ' any other type paid is 300 and the balance is 900.
        If LedgerType = "Income" Then
            txttotalpaid.Text = SalesPaandCamt - PurchasePaandCamt
        Else
            txttotalpaid.Text = PurchasePaandCamt - SalesPaandCamt
        End If
        txttotalbal.Text = Val(txttotalamount.Text) - Val(txttotalpaid.Text)
        txtBalance.Text = txttotalbal.Text
    End Sub
    ''' <summary>
    ''' SUM without GROUP BY returns a single row. Because NULL plus a number is NULL in SQL, the
    ''' second column is NULL whenever either sum is NULL.
    ''' </summary>
    Public Function LoadSalesAccBal() As DataTable
        Dim dtBal As New DataTable
        Dim CmdSales As New SqlClient.SqlDataAdapter("select sum(actualamt),((sum(paidamt)+sum(camt))) from fx_salesaccounts where customer=@dealer and status=0 ", con.dupcon)
        CmdSales.SelectCommand.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = cbodistributer.Text.Trim
        CmdSales.Fill(dtBal)
        Return dtBal
    End Function
    ''' <summary>
    ''' Same shape as LoadSalesAccBal, but it sums fx_PURCHASEACCOUNTS rows matched on dealer
    ''' instead of customer.
    ''' </summary>
    Public Function LoadPurchAccBal() As DataTable
        Dim dtBal As New DataTable
        Dim CmdSales As New SqlClient.SqlDataAdapter("select sum(actualamt),((sum(paidamt)+sum(camt))) from fx_PURCHASEACCOUNTS where dealer=@dealer and status=0 ", con.dupcon)
        CmdSales.SelectCommand.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = cbodistributer.Text.Trim
        CmdSales.Fill(dtBal)
        Return dtBal
    End Function
    ''' <summary>
    ''' Looks up the party's type first through matching sales accounts and, only if none match,
    ''' through purchase accounts. It stores the result in LedgerType and returns it, or "" when
    ''' neither query finds a row.
    ''' </summary>
    Private Function FindLedgerType() As String
        Try
            Dim cmd As New SqlClient.SqlCommand("select [type] from fx_salesaccounts s inner join sundry_details su on s.customer=su.name where s.customer=@name and su.status=0 and s.status=0 and s.acc_type=1 and s.sstatus=1 ", con.dupcon)
            cmd.Parameters.Add("@Name", SqlDbType.VarChar, 500).Value = cbodistributer.Text.Trim().ToUpper()

            Dim Rd As SqlClient.SqlDataReader
            Rd = cmd.ExecuteReader
            If Rd.HasRows = True Then
                While Rd.Read
                    ' When several rows match, the last one read wins.
                    LedgerType = Rd.Item(0)
                End While
            Else
                ' The first reader is closed before cmd2 runs because the same connection cannot
                ' carry two open readers. The later Close call on the already-closed reader has no
                ' further effect.
                Rd.Close()
                Dim cmd2 As New SqlClient.SqlCommand("select [type] from fx_PURCHASEACCOUNTS p inner join sundry_details su on p.dealer=su.name where dealer=@name and p.status=0 and p.acc_type=1 and p.sstatus=1 and su.status=0 ", con.dupcon)
                cmd2.Parameters.Add("@Name", SqlDbType.VarChar, 500).Value = cbodistributer.Text.Trim().ToUpper()
                Dim rd2 As SqlClient.SqlDataReader
                rd2 = cmd2.ExecuteReader

                If rd2.HasRows = True Then
                    While rd2.Read
                        LedgerType = rd2.Item(0)
                    End While
                Else
                    LedgerType = ""
                End If
                rd2.Close()

            End If
            Rd.Close()

            Return LedgerType
        Catch ex As Exception
            ' On any exception the function returns "", but the LedgerType field keeps whatever
            ' value it held before.
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Rewrites the payment fields of the dealer's entry with the given pid inside the caller's
    ''' connection and transaction, so it commits or rolls back with the caller's other steps. It
    ''' returns the number of rows updated, and 0 means no row matched.
    ''' </summary>
    Public Function update_purchseaccount_orig1(ByVal dealer As String, ByVal balamt As Double, ByVal paidamt As Double, ByVal camt As Double, ByVal dop As Date, ByVal pid As String, ByVal chno As String, ByVal bank As String, ByVal mode As String, ByVal branch As String, ByVal accno As String, ByVal chdate As Date, ByVal fyear As String, ByVal con1 As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction) As Integer

        Dim cmd As New SqlClient.SqlCommand("Update  fx_PURCHASEACCOUNTS set  dop=@dop, Paidamt=@Paidamt,BalAmt=@BalAmt,camt=@camt,Cno=@cno,Bankname=@Bankname,mode=@mode,branch=@branch,accno=@accno,chdate=@chdate,fina_year=@fina_year where Dealer=@Dealer and pid=@pid and pstate=@pstate", con1, trans)
        cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 100).Value = dealer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balamt
        cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = paidamt
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@dop", SqlDbType.DateTime, 100).Value = dop
        ' Only rows whose pstate is 1 are matched.
        cmd.Parameters.Add("@pstate", SqlDbType.Bit, 10).Value = 1
        cmd.Parameters.Add("@pid", SqlDbType.VarChar, 100).Value = pid

        cmd.Parameters.Add("@cno", SqlDbType.VarChar, 100).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 100).Value = bank
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = mode
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 100).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 100).Value = accno
        cmd.Parameters.Add("@chdate", SqlDbType.VarChar, 100).Value = chdate
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        Dim a As Integer


        a = cmd.ExecuteNonQuery


        Return a

    End Function
    ''' <summary>
    ''' Returns the next serial number as max(Slno) + 1 on con.sqlcon, or 1 when the table is empty;
    ''' a maximum of 41 gives 42. It opens the connection if needed and closes it afterwards.
    ''' </summary>
    Public Function gen_id() As Integer
        Dim sno As Integer

        Dim cmd As New SqlClient.SqlCommand("Select max(Slno) from fx_PurchaseAccounts", con.sqlcon)
        Dim rs As SqlClient.SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        rs = cmd.ExecuteReader
        While rs.Read

            If rs.Item(0) Is DBNull.Value Then
                sno = 1
            Else
                sno = rs.Item(0) + 1

            End If
        End While
        rs.Close()
        con.sqlcon.Close()
        Return sno
    End Function

    ''' <summary>
    ''' Same calculation on con.dupcon, but it neither opens nor closes that connection, so the
    ''' caller must have it open, and it is left open.
    ''' </summary>
    Public Function gen_id_dup() As Integer
        Dim sno As Integer

        Dim cmd As New SqlClient.SqlCommand("Select max(Slno) from fx_PurchaseAccounts", con.dupcon)
        Dim rs As SqlClient.SqlDataReader
        rs = cmd.ExecuteReader
        While rs.Read

            If rs.Item(0) Is DBNull.Value Then
                sno = 1
            Else
                sno = rs.Item(0) + 1

            End If
        End While
        rs.Close()
        Return sno
    End Function
End Class
