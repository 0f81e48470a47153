' Builds a detailed trial balance for the date range chosen in dtpFromdate and dtpTodate by
' running sum queries on the shared connection con.dupcon, and shows it in a grid, then copies the
' grid for printing. Each fetch function passes the two pickers' text as DateTime parameters and
' reads a single aggregate, returning 0 when the sum is NULL. btnDetailed_Click places each
' headline figure in the debit or credit column according to its sign, and inserts one sub-row for
' each sundry creditor and debtor. Nothing here closes con.dupcon, so fetch functions that do not
' open it depend on an earlier call having done so. Double-clicking a headline row opens the
' report form that matches its text.
Imports System.Data.SqlClient
Partial Public Class Fx_TrialBalance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Supplies the company details that trialBalanceprint puts on every print row.
    ''' </summary>
    Dim oper As New operations

    ''' <summary>
    ''' Headline figures go in colDebit and colCredit, while sub-row amounts for individual parties
    ''' and the VAT breakdown go in colDamt and colCamt.
    ''' </summary>
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents colParticulers As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCredit As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Returns net purchase tax for the range: tax on purchases minus tax on debit notes. For
    ''' example, 300 minus 50 gives 250.
    ''' </summary>
    Function fetchPurchasetax() As Double
        Dim d As Double = 0.0
        Dim dr As SqlClient.SqlDataReader
        Dim cmd As New SqlClient.SqlCommand("Select sum(taxamt) from purchasemaster where  status=0 and dop between @from and @to ", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader()
        While dr.Read
            If Not IsDBNull(dr.Item(0)) Then
                d = dr.Item(0)
            End If
        End While
        dr.Close()
        Dim d1 As Double = 0.0
        Dim dr1 As SqlClient.SqlDataReader
        ' This second reader runs on the connection opened above, and only after the first reader
        ' has been closed, because the connection allows one open reader at a time.
        Dim cmd1 As New SqlClient.SqlCommand("Select sum(taxamt) from debitnote_header where  status=0 and dop between @from and @to", con.dupcon)
        cmd1.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd1.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        dr1 = cmd1.ExecuteReader
        While dr1.Read
            If Not IsDBNull(dr1.Item(0)) Then
                d1 = dr1.Item(0)
            End If
        End While
        dr1.Close()
        Return d - d1
    End Function
    ''' <summary>
    ''' Sums positive bank_details amounts for the range that match every flag filter in the query,
    ''' with acc_type=0. It does not open con.dupcon itself. In btnDetailed_Click it runs after
    ''' fetchPurchaseCheck, which leaves the connection open.
    ''' </summary>
    Function fetchsalesCheck() As Double
        Dim di As Double = 0.0
        Dim dr As SqlClient.SqlDataReader
        Dim cmd As New SqlClient.SqlCommand("select Sum(amount) from bank_details   where status=0 and chequestatus=1 and Type=0 and  amount>0 and checkstate=1 and cancelstate=0  and state='false' and pdate between @from and @to and acc_type=0", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        dr = cmd.ExecuteReader()
        While dr.Read
            If Not IsDBNull(dr.Item(0)) Then
                di = dr.Item(0)
            End If
        End While
        dr.Close()
        Return di
    End Function
    ''' <summary>
    ''' Same shape as fetchsalesCheck, but with chequestatus=0 and Type=1, no state filter, and it
    ''' opens the connection if it is closed. btnDetailed_Click adds the result to the sundry
    ''' creditor headline.
    ''' </summary>
    Function fetchPurchaseCheck() As Double
        Dim di As Double = 0.0
        Dim dr As SqlClient.SqlDataReader
        Dim cmd As New SqlClient.SqlCommand("select sum(amount) from bank_details   where status=0 and chequestatus=0 and Type=1 and  amount>0 and checkstate=1 and cancelstate=0 and pdate between @from and @to and acc_type=0", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader()
        While dr.Read
            If Not IsDBNull(dr.Item(0)) Then
                di = dr.Item(0)
            End If
        End While
        dr.Close()
        Return di
    End Function
    ''' <summary>
    ''' Matches fetchIncomeCheck except that it keeps only rows with acc_type=1 whose amounttype is
    ''' 'Debit'.
    ''' </summary>
    Function fetchExpenseCheck() As Double
        Dim di As Double = 0.0
        Dim dr As SqlClient.SqlDataReader
        Dim cmd As New SqlClient.SqlCommand("select sum(amount) from bank_details   where status=0 and chequestatus=0 and Type=1 and  amount>0 and checkstate=1 and cancelstate=0 and pdate between @from and @to and acc_type=1 and amounttype='Debit'", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader()
        While dr.Read
            If Not IsDBNull(dr.Item(0)) Then
                di = dr.Item(0)
            End If
        End While
        dr.Close()
        Return di
    End Function
    Function fetchIncomeCheck() As Double
        Dim di As Double = 0.0
        Dim dr As SqlClient.SqlDataReader
        Dim cmd As New SqlClient.SqlCommand("select sum(amount) from bank_details   where status=0 and chequestatus=0 and Type=1 and  amount>0 and checkstate=1 and cancelstate=0 and pdate between @from and @to and acc_type=1 and amounttype='Credit'", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader()
        While dr.Read
            If Not IsDBNull(dr.Item(0)) Then
                di = dr.Item(0)
            End If
        End While
        dr.Close()
        Return di
    End Function

    ''' <summary>
    ''' The label is set before Show, so the value is already in place when the preview form is
    ''' displayed.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PrintPriview.lblprint.Text = 10
        PrintPriview.Show()
    End Sub
    ''' <summary>
    ''' Builds the table for the print preview. Each grid row becomes one print row that repeats the
    ''' company name, address, phone, mobile, CST, TIN and caption, so the report can show the
    ''' header from any row.
    ''' </summary>
    Public Function trialBalanceprint() As DataTable
        Dim dtPriPrint As New DataTable
        Dim dt As New DataTable
        dt = oper.fetchcompanydetails()
        Dim cName As String = ""
        Dim cCaption As String = ""
        Dim cAddress As String = ""
        Dim cPhone As String = ""
        Dim cMobile As String = ""
        Dim cCst As String = ""
        Dim cTin As String = ""
        ' Every pass reads row 0, so only the first company row matters. If there are no rows, all
        ' company fields stay empty strings.
        For k As Integer = 0 To dt.Rows.Count - 1
            cName = dt.Rows(0).Item(0)
            If IsDBNull(dt.Rows(0).Item(1)) Then
                cCaption = ""
            Else
                cCaption = dt.Rows(0).Item(1)
            End If
            cAddress = dt.Rows(0).Item(2)
            cPhone = dt.Rows(0).Item(3)
            cMobile = dt.Rows(0).Item(4)
            cTin = dt.Rows(0).Item(5)
            cCst = dt.Rows(0).Item(6)
            cTin = dt.Rows(0).Item(7)
        Next
        dtPriPrint.Columns.Add("particulers")
        dtPriPrint.Columns.Add("Credit")
        dtPriPrint.Columns.Add("Debit")
        dtPriPrint.Columns.Add("cCompany")
        dtPriPrint.Columns.Add("cAddress")
        dtPriPrint.Columns.Add("cPhone")
        dtPriPrint.Columns.Add("cMobile")
        dtPriPrint.Columns.Add("cCst")
        dtPriPrint.Columns.Add("cTin")
        dtPriPrint.Columns.Add("cCaption")
        ' Stops one short of the last grid row, which is the blank new-row placeholder when the
        ' grid allows adding rows. Empty cells copy across as Nothing.
        For i As Integer = 0 To dgv.Rows.Count - 2
            dtPriPrint.Rows.Add()
            dtPriPrint.Rows(i)("particulers") = dgv.Rows(i).Cells("colParticulers").Value
            dtPriPrint.Rows(i)("Credit") = dgv.Rows(i).Cells("colCredit").Value
            dtPriPrint.Rows(i)("Debit") = dgv.Rows(i).Cells("colDebit").Value
            dtPriPrint.Rows(i)("cCompany") = cName
            dtPriPrint.Rows(i)("cAddress") = cAddress
            dtPriPrint.Rows(i)("cPhone") = cPhone
            dtPriPrint.Rows(i)("cMobile") = cMobile
            dtPriPrint.Rows(i)("cCst") = cCst
            dtPriPrint.Rows(i)("cTin") = cTin
            dtPriPrint.Rows(i)("cCaption") = cCaption
        Next
        Return dtPriPrint
    End Function


    ''' <summary>
    ''' Me.DrawToBitmap renders the form, clipped to a rectangle the size of the grid at the form's
    ''' top-left corner. The page therefore shows that region of the form, starting at the page
    ''' origin.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        scalepage(sender, e)
        Dim bmp As Bitmap
        bmp = New Bitmap(dgv.Width, dgv.Height)
        Me.DrawToBitmap(bmp, New Rectangle(0, 0, dgv.Width, dgv.Height))
        e.Graphics.DrawImage(bmp, 0, 0)
    End Sub
    ''' <summary>
    ''' Looks up the current row's particulars, trimmed and upper-cased, against fixed headline
    ''' texts and opens the matching report form. Rows with any other text, such as Opening Balance,
    ''' Tax Collected or a party name, open nothing.
    ''' </summary>
    Private Sub dgv_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellDoubleClick
        ' In Visual Basic an empty cell value compares equal to "", so blank rows end here before
        ' ToString could be called on Nothing.
        If dgv.CurrentRow.Cells("colParticulers").Value = "" Then
            Exit Sub
        End If
        If (dgv.CurrentRow.Cells("colParticulers").Value.ToString.Trim.ToUpper = "CASH" Or dgv.CurrentRow.Cells("colParticulers").Value.ToString.Trim.ToUpper = "CURRENT ASSET[CASH]") Then
            cashinhandreport.Show()
        End If
        If (dgv.CurrentRow.Cells("colParticulers").Value.ToString.Trim.ToUpper = "BANK" Or dgv.CurrentRow.Cells("colParticulers").Value.ToString.Trim.ToUpper = "CURRENT ASSET[BANK]") Then
            bankbalreport.Show()
        End If
        If dgv.CurrentRow.Cells("colParticulers").Value.ToString.Trim.ToUpper = "OTHER PAYMENTS" Then
            paymentreport.Show()
        End If
        If dgv.CurrentRow.Cells("colParticulers").Value.ToString.Trim.ToUpper = "OTHER INCOME" Then
            ReceiptEntryreport.Show()
        End If
        If dgv.CurrentRow.Cells("colParticulers").Value.ToString.Trim.ToUpper = "VAT COLLECTED" Then
            SalesTaxSearch.Show()
        End If
        If dgv.CurrentRow.Cells("colParticulers").Value.ToString.Trim.ToUpper = "VAT PAID" Then
            TaxSearch.Show()
        End If

        If dgv.CurrentRow.Cells("colParticulers").Value.ToString.Trim.ToUpper = "SALES" Then
            SalesReturnSearchNew.Show()
        End If

        If dgv.CurrentRow.Cells("colParticulers").Value.ToString.Trim.ToUpper = "PURCHASE" Then
            PurchaseSearchNew.Show()
        End If

        If dgv.CurrentRow.Cells("colParticulers").Value.ToString.Trim.ToUpper = "SUNDRY CREDITOR OR PAYABLE" Then
            sundrydetailsNew.Show()
        End If
    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick

    End Sub

    ''' <summary>
    ''' Returns the name and balance of every sundry_details row with status 0 and the given type.
    ''' btnDetailed_Click calls it with "Creditor" and with "Debtor".
    ''' </summary>
    Function fetchSunCreditorsDetailed(ByVal type As String) As DataTable
        Dim acc As Double = 0.0
        Dim da As New SqlClient.SqlDataAdapter("Select name,bal from sundry_details where type=@type and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = type
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function
    ''' <summary>
    ''' Clears the grid and rebuilds it. The headline rows are laid out at fixed offsets from rCnt,
    ''' and sub-rows are inserted beneath the creditor and debtor headlines. credit and debit
    ''' accumulate each headline amount as it is placed. Each fetch call runs its query again, so a
    ''' cell and its running total each read the database separately.
    ''' </summary>
    Private Sub btnDetailed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetailed.Click
        dgv.Rows.Clear()
        Dim iniBal As Double = fetchopeningbalance()
        Dim drSun, drSun2 As New DataTable
        Dim rCnt As Integer = 0
        ' After Clear this is the index of the new-row placeholder, 0 when the grid allows adding
        ' rows. The 17 rows added next hold the fixed headline rows.
        rCnt = dgv.NewRowIndex
        dgv.Rows.Add(17)
        dgv.Rows(rCnt).Cells("colParticulers").Value = "Opening Balance"
        Dim credit, debit As Double
        ' A positive opening balance is shown as a credit. Otherwise its negation is shown as a
        ' debit, so -500 gives a debit of 500.
        If iniBal > 0 Then
            dgv.Rows(rCnt).Cells("colCredit").Value = iniBal
            credit = credit + iniBal
        Else
            dgv.Rows(rCnt).Cells("colDebit").Value = -iniBal
            debit = debit - iniBal
        End If
        dgv.Rows(rCnt + 1).Cells("colParticulers").Value = "Bank"
        dgv.Rows(rCnt + 1).Cells("colDebit").Value = fetchIniBankBal()
        debit = debit + fetchIniBankBal()
        dgv.Rows(rCnt + 2).Cells("colParticulers").Value = "Cash"
        dgv.Rows(rCnt + 2).Cells("colDebit").Value = fetchIniCash()
        debit = debit + fetchIniCash()
        dgv.Rows(rCnt + 3).Cells("colParticulers").Value = "Current Asset[Bank]"
        ' The movement is the current bank balance minus the initial bank balance. With 8000 and
        ' 5000 the debit is 3000. With 4000 and 5000 the credit is 1000.
        If getbankbalance() - fetchIniBankBal() > 0 Then
            dgv.Rows(rCnt + 3).Cells("colDebit").Value = getbankbalance() - fetchIniBankBal()
            debit = debit + (getbankbalance() - fetchIniBankBal())
        Else
            dgv.Rows(rCnt + 3).Cells("colCredit").Value = -(getbankbalance() - fetchIniBankBal())
            credit = credit - (getbankbalance() - fetchIniBankBal())
        End If
        dgv.Rows(rCnt + 4).Cells("colParticulers").Value = "Current Asset[Cash]"
        If getcashinhand() - fetchIniCash() > 0 Then
            dgv.Rows(rCnt + 4).Cells("colDebit").Value = getcashinhand() - fetchIniCash()
            debit = debit + (getcashinhand() - fetchIniCash())
        Else
            dgv.Rows(rCnt + 4).Cells("colCredit").Value = -(getcashinhand() - fetchIniCash())
            credit = credit - (getcashinhand() - fetchIniCash())
        End If
        dgv.Rows(rCnt + 5).Cells("colParticulers").Value = "Sundry Creditor or Payable"
        ' Creditors plus purchase cheques: a positive total is a credit, and zero or a negative
        ' total is shown negated as a debit.
        If fetchSunCreditors() + fetchPurchaseCheck() > 0 Then
            dgv.Rows(rCnt + 5).Cells("colCredit").Value = fetchSunCreditors() + fetchPurchaseCheck()
            credit = credit + fetchSunCreditors() + fetchPurchaseCheck()
        Else
            dgv.Rows(rCnt + 5).Cells("colDebit").Value = -(fetchSunCreditors() + fetchPurchaseCheck())
            debit = debit - (fetchSunCreditors() + fetchPurchaseCheck())
        End If
        ' Moves rCnt to the creditor headline. Each creditor then takes the next row, and one
        ' extra grid row is added per creditor so the headlines below still fit.
        drSun = fetchSunCreditorsDetailed("Creditor")
        rCnt = rCnt + 5
        For i As Integer = 0 To drSun.Rows.Count - 1
            rCnt = rCnt + 1
            dgv.Rows.Add()
            If drSun.Rows.Count > 0 Then
                dgv.Rows(rCnt).Cells("colParticulers").Value = drSun.Rows(i).Item(0)
                dgv.Rows(rCnt).Cells("colParticulers").Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' For creditors, a positive balance goes in colCamt and anything else goes negated
                ' in colDamt. These sub-amounts are not added to credit or debit.
                If drSun.Rows(i).Item(1) > 0 Then
                    dgv.Rows(rCnt).Cells("colCamt").Value = drSun.Rows(i).Item(1)
                Else
                    dgv.Rows(rCnt).Cells("colDamt").Value = -drSun.Rows(i).Item(1)
                End If
            End If
        Next
        ' Subtracting 5 leaves rCnt shifted by the number of creditors, n, so the debtor headline
        ' lands directly after them. With n = 2, the creditors fill rows 6 and 7 and the debtor
        ' headline is row 8.
        rCnt = rCnt - 5
        dgv.Rows(rCnt + 6).Cells("colParticulers").Value = "Sundry Debtor Or Bill Receivable"
        ' Debtors plus sales cheques: a positive total is a debit, and zero or a negative total is
        ' shown negated as a credit.
        If fetchSunDebtors() + fetchsalesCheck() > 0 Then
            dgv.Rows(rCnt + 6).Cells("colDebit").Value = fetchSunDebtors() + fetchsalesCheck()
            debit = debit + fetchSunDebtors() + fetchsalesCheck()
        Else
            dgv.Rows(rCnt + 6).Cells("colCredit").Value = -(fetchSunDebtors() + fetchsalesCheck())
            credit = credit - (fetchSunDebtors() + fetchsalesCheck())
        End If
        drSun2 = fetchSunCreditorsDetailed("Debtor")
        rCnt = rCnt + 6

        For i As Integer = 0 To drSun2.Rows.Count - 1
            rCnt = rCnt + 1
            dgv.Rows.Add()
            If drSun2.Rows.Count > 0 Then
                dgv.Rows(rCnt).Cells("colParticulers").Value = drSun2.Rows(i).Item(0)
                dgv.Rows(rCnt).Cells("colParticulers").Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' Debtor balances use the opposite sides from creditors: positive goes in colDamt,
                ' and anything else goes negated in colCamt.
                If drSun2.Rows(i).Item(1) > 0 Then
                    dgv.Rows(rCnt).Cells("colDamt").Value = drSun2.Rows(i).Item(1)
                Else
                    dgv.Rows(rCnt).Cells("colCamt").Value = -drSun2.Rows(i).Item(1)
                End If
            End If
        Next
        ' As with creditors, this leaves rCnt shifted by the n + m inserted sub-rows. With n = 2
        ' and m = 3, Purchase lands on row 12.
        rCnt = rCnt - 6
        dgv.Rows(rCnt + 7).Cells("colParticulers").Value = "Purchase"
        dgv.Rows(rCnt + 7).Cells("colDebit").Value = fetchPurchase()
        debit = debit + fetchPurchase()
        dgv.Rows(rCnt + 8).Cells("colParticulers").Value = "Freight Received"
        dgv.Rows(rCnt + 8).Cells("colDebit").Value = fetchPurchaseFreight()
        debit = debit + fetchPurchaseFreight()
        dgv.Rows(rCnt + 9).Cells("colParticulers").Value = "Sales"
        dgv.Rows(rCnt + 9).Cells("colCredit").Value = fetchsales()
        credit = credit + fetchsales()
        dgv.Rows(rCnt + 10).Cells("colParticulers").Value = "Tax Collected"
        ' Net tax goes to credit when sales tax exceeds purchase tax, so 120 against 80 gives a
        ' credit of 40. Equal amounts give a debit of 0.
        If fetchsalestax() > fetchPurchasetax() Then
            dgv.Rows(rCnt + 10).Cells("colCredit").Value = fetchsalestax() - fetchPurchasetax()
            credit = credit + (fetchsalestax() - fetchPurchasetax())
        Else
            dgv.Rows(rCnt + 10).Cells("colDebit").Value = fetchPurchasetax() - fetchsalestax()
            debit = debit + (fetchPurchasetax() - fetchsalestax())
        End If
        ' The two VAT rows break the net tax figure down into its parts in the sub-amount columns,
        ' centred like party rows, and are not added to credit or debit.
        dgv.Rows(rCnt + 11).Cells("colParticulers").Value = "Vat Collected"
        dgv.Rows(rCnt + 11).Cells("colParticulers").Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgv.Rows(rCnt + 11).Cells("colCamt").Value = fetchsalestax()
        dgv.Rows(rCnt + 12).Cells("colParticulers").Value = "Vat Paid"
        dgv.Rows(rCnt + 12).Cells("colParticulers").Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgv.Rows(rCnt + 12).Cells("colDamt").Value = fetchPurchasetax()
    End Sub
    ''' <summary>
    ''' Sums freight on salesmaster bills with status 0 dated in the range, returning 0 when there
    ''' are none.
    ''' </summary>
    Function fetchSalesFreight() As Double
        Dim d As Double = 0.0
        Dim dr As SqlClient.SqlDataReader
        Dim cmd As New SqlClient.SqlCommand("Select sum(fright) from salesmaster where  status=0 and billdate between @from and @to", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader()
        While dr.Read
            If Not IsDBNull(dr.Item(0)) Then
                d = dr.Item(0)
            End If
        End While
        dr.Close()
        Return d
    End Function

    ''' <summary>
    ''' r is always 0, so this returns the summed purchase freight, or 0 when the sum is NULL.
    ''' </summary>
    Function fetchPurchaseFreight() As Double
        Dim d As Double = 0.0
        Dim dr As SqlClient.SqlDataReader
        Dim cmd As New SqlClient.SqlCommand("Select sum(fright) from purchasemaster where  status=0 and dop between @from and @to", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader()
        While dr.Read
            If Not IsDBNull(dr.Item(0)) Then
                d = dr.Item(0)
            End If
        End While
        dr.Close()
        Dim r As Double = 0.0
        Return d + r
    End Function
    ''' <summary>
    ''' This does not open con.dupcon itself, so the connection must already be open when it runs.
    ''' </summary>
    Function fetchPurchaseDisc() As Double
        Dim d As Double = 0.0
        Dim dr As SqlClient.SqlDataReader
        Dim cmd As New SqlClient.SqlCommand("Select sum(discount) from purchasemaster where status=0 and dop between @from and @to", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        dr = cmd.ExecuteReader()
        While dr.Read
            If Not IsDBNull(dr.Item(0)) Then
                d = dr.Item(0)
            End If
        End While
        dr.Close()
        Dim r As Double = 0.0
        Return d + r
    End Function
    ''' <summary>
    ''' Sums bonus amounts by entry date, with no status filter. Both Try blocks swallow errors, so
    ''' any failure returns 0, the default of the undeclared d.
    ''' </summary>
    Function fetchBonus() As Double
        Dim d As Double
        Try
            Dim cmd As New SqlClient.SqlCommand("Select sum(bonusamt) from bonus_header where  entrydate between @from and @to ", con.dupcon)
            cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
            cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Try
                ' When no rows match, SUM yields DBNull. Converting that to Double throws, the
                ' inner Catch takes it, and d stays 0.
                d = cmd.ExecuteScalar
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
        Return d
    End Function
    ''' <summary>
    ''' Sums discount on sales bills with status 0 in the range, or 0 if there are none.
    ''' </summary>
    Function fetchsalesDisc() As Double
        Dim d As Double = 0.0
        Dim dr As SqlClient.SqlDataReader
        Dim cmd As New SqlClient.SqlCommand("Select sum(Discount) from salesmaster where  billdate between @from and @to and status=0", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader()
        While dr.Read
            If Not IsDBNull(dr.Item(0)) Then
                d = dr.Item(0)
            End If
        End While
        dr.Close()
        Return d
    End Function
    ''' <summary>
    ''' Fill opens and closes con.dupcon by itself when the connection is closed, so no explicit
    ''' Open is needed.
    ''' </summary>
    Private Function FetchPurch() As Double
        Dim da As New SqlClient.SqlDataAdapter("SELECT SUM(h.netamount) AS Expr1 FROM fx_Purch_header AS h  where pdate between @from and @to ", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            ' SUM always returns one row. A NULL total becomes 0, and if no row came back the
            ' function ends and returns the Double default of 0.
            Return IIf(Not (IsDBNull(dt.Rows(0).Item(0))), dt.Rows(0).Item(0), 0)
        End If
    End Function
    ''' <summary>
    ''' Lists each purchase header's net amount as positive and each sales header's net amount as
    ''' negative, both under the column name Expr1. Summing Expr1 therefore gives purchases minus
    ''' sales: a purchase of 1000 and a sale of 400 total 600.
    ''' </summary>
    Private Function FetchPurchDetailed() As DataTable
        Dim da As New SqlClient.SqlDataAdapter("SELECT pno, (h.netamount) AS Expr1 FROM fx_Purch_header AS h  where pdate between @from and @to union all SELECT pno, -(h.netamount) AS Expr1 FROM fx_sales_header AS h  where pdate between @from and @to ", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function
End Class
