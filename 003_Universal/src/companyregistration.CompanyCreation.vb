Imports System.Data.SqlClient
''' <summary>
''' Company registration: a new company gets its own database on the server (its catalog is the
''' company's name), made by the Create functions in one transaction, with its company master
''' row, the trial, the first user and its row in the company list (dbpath in sdb).
''' </summary>
Partial Public Class companyregistration
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Sub-package chosen in SubPackagefrm (SERVICE, MANUFACT or BOTH); "" for none.
    ''' </summary>
    Public subpackage As String = ""
    ''' <summary>
    ''' Length of the trial, in days, and the record limit that a new company starts with.
    ''' Trial reads both back (DEMOLIMIT1, BARCODEPRINT1/2) and the licence renews them.
    ''' </summary>
    Const trialdays As Integer = 30
    Const triallimit As Integer = 100
    ''' <summary>
    ''' The user that every new company starts with. UserRights keeps user id -1 from being
    ''' changed or removed, and the main window gives the settings menu to this name only.
    ''' </summary>
    Public Const firstuser As String = "SuperAdmin"

    Private Sub companyregistration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If txtdbpath.Text.Trim = "" Then
            txtdbpath.Text = Application.StartupPath
        End If
        pb.Value = 0
        lblStatus.Text = "Status"
        txtcompany.Focus()
    End Sub

    ''' <summary>
    ''' The package picked: BRONZE, SILVER, GOLD, PLATINUM or DIAMOND.
    ''' </summary>
    Public Function package() As String
        If rbPackage2.Checked Then
            Return "SILVER"
        ElseIf rbPackage3.Checked Then
            Return "GOLD"
        ElseIf rbPackage4.Checked Then
            Return "PLATINUM"
        ElseIf rbPackage5.Checked Then
            Return "DIAMOND"
        End If
        Return "BRONZE"
    End Function

    ''' <summary>
    ''' Adds the 10-digit number to the list of mobile numbers.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If txtMob.Text.Trim.Length <> 10 Or Not IsNumeric(txtMob.Text.Trim) Then
            MsgBox("Please enter a 10 digit mobile number", MsgBoxStyle.Information)
            txtMob.Focus()
            Exit Sub
        End If
        If txtmobile.Text.Trim = "" Then
            txtmobile.Text = "+91" & txtMob.Text.Trim
        Else
            txtmobile.Text = txtmobile.Text.Trim & ",+91" & txtMob.Text.Trim
        End If
        txtMob.Clear()
    End Sub

    Private Sub btnbrows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbrows.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtdbpath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtpath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub bntclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntclear.Click
        clear()
    End Sub

    Private Sub clear()
        txtcompany.Clear()
        txtaddress.Clear()
        txtphone.Clear()
        txtMob.Clear()
        txtmobile.Clear()
        txtemail.Clear()
        txttin.Clear()
        txtcst.Clear()
        txtGsd_no.Clear()
        txtState.Clear()
        txtscode.Clear()
        txtCaption.Clear()
        txtdbpath.Text = Application.StartupPath
        rbPackage1.Checked = True
        pb.Value = 0
        lblStatus.Text = "Status"
        bntsubmit.Enabled = True
        btnnext.Enabled = False
        txtcompany.Focus()
    End Sub

    ''' <summary>
    ''' Makes the new company: asks for the first user's password, then builds the database in
    ''' the background while the bar shows each table.
    ''' </summary>
    Private Sub bntsubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntsubmit.Click
        If txtcompany.Text.Trim = "" Then
            MsgBox("Please enter the company name", MsgBoxStyle.Information)
            txtcompany.Focus()
            Exit Sub
        End If
        If txtaddress.Text.Trim = "" Then
            MsgBox("Please enter the address", MsgBoxStyle.Information)
            txtaddress.Focus()
            Exit Sub
        End If
        Dim sc As New selectcom_name
        For Each r As DataRow In sc.fetch_company.Rows
            If r.Item(0).ToString.ToUpper = txtcompany.Text.Trim.ToUpper Then
                MsgBox("Company already exist", MsgBoxStyle.Information)
                txtcompany.Focus()
                Exit Sub
            End If
        Next
        Dim pwd As String = InputBox("Password of the first user, " & firstuser & ":", "Company Registration")
        If pwd.Trim = "" Then
            MsgBox("Enter the password", MsgBoxStyle.Critical)
            Exit Sub
        End If
        bntsubmit.Enabled = False
        pb.Value = 0
        BackgroundWorker1.RunWorkerAsync(New String() {txtcompany.Text.Trim.ToUpper, txtaddress.Text.Trim, txtphone.Text.Trim, txtmobile.Text.Trim, txtemail.Text.Trim, txttin.Text.Trim, txtcst.Text.Trim, txtGsd_no.Text.Trim, txtState.Text.Trim.ToUpper, txtscode.Text.Trim, txtCaption.Text.Trim, txtdbpath.Text.Trim, package(), pwd.Trim})
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim a() As String = e.Argument
        e.Result = createcompany(a(0), a(1), a(2), a(3), a(4), a(5), a(6), a(7), a(8), a(9), a(10), a(11), a(12), a(13))
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        pb.Value = Math.Min(e.ProgressPercentage, pb.Maximum)
        lblStatus.Text = e.UserState
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            ' The transaction was rolled back, so nothing of the company is left to clear away.
            lblStatus.Text = "Status"
            pb.Value = 0
            bntsubmit.Enabled = True
            MsgBox("The company could not be created: " & e.Error.Message, MsgBoxStyle.Critical)
            Exit Sub
        End If
        lblStatus.Text = "Company created"
        btnnext.Enabled = True
        SelectCompany.loadcompany()
        SelectCompany.cmbcompany.Text = txtcompany.Text.Trim.ToUpper
        MsgBox("Company created. Log in as " & firstuser & " with the password given.", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Next goes back to the company picker with the new company chosen.
    ''' </summary>
    Private Sub btnnext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnext.Click
        SelectCompany.Show()
        SelectCompany.cmbcompany.Text = txtcompany.Text.Trim.ToUpper
        SelectCompany.cmbcompany.Focus()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds a company whose database is already on the server to the company list.
    ''' </summary>
    Private Sub btndetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndetails.Click
        If TextBox2.Text.Trim = "" Then
            MsgBox("Please enter the company name", MsgBoxStyle.Information)
            TextBox2.Focus()
            Exit Sub
        End If
        Dim sc As New selectcom_name
        Dim cn As SqlConnection = sc.opensdb()
        Dim i As Integer = insertdbpath(txtpath.Text.Trim, TextBox2.Text.Trim.ToUpper, cn, Nothing)
        cn.Close()
        If i > 0 Then
            SelectCompany.loadcompany()
            MsgBox("Company added", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Saves changes to the company's details in its company master row.
    ''' </summary>
    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        Dim cr As New companyregisterationclass
        Dim i As Integer = cr.updatecompanyregisteration(txtcompany.Text.Trim.ToUpper, txtaddress.Text.Trim, txtphone.Text.Trim, txtmobile.Text.Trim, txtemail.Text.Trim, txttin.Text.Trim, txtcst.Text.Trim)
        If i > 0 Then
            MsgBox("Company details updated", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub progress(ByVal n As Integer, ByVal text As String)
        If BackgroundWorker1.IsBusy Then
            BackgroundWorker1.ReportProgress(n, text)
        End If
    End Sub

    ''' <summary>
    ''' Creates the company's database and fills its first rows. Every table and row goes in
    ''' through tabletrans: any failure rolls the whole database back and is raised to the caller.
    ''' The company is listed in dbpath only once its database is committed. The web database gets
    ''' the same tables when it has none. Gives the number of tables made.
    ''' </summary>
    Public Function createcompany(ByVal company As String, ByVal address As String, ByVal phone As String, ByVal mobile As String, ByVal email As String, ByVal tin As String, ByVal cst As String, ByVal gsd_no As String, ByVal state As String, ByVal state_code As String, ByVal caption As String, ByVal dbpath As String, ByVal package As String, ByVal password As String) As Integer
        Dim tables() As Func(Of Integer) = {AddressOf Createbankdetails, AddressOf Createbankbalance, AddressOf Createbankcreation, AddressOf Createbarcodedetails, _
            AddressOf Createbarcodeprint1, AddressOf Createbarcodeprint2, AddressOf Createbarcodeprint3, AddressOf Createbarcodeprint4, _
            AddressOf Createbarcodeprint5, AddressOf Createbarcodestatus, AddressOf Createbillmaster, AddressOf Createbillmaster1, _
            AddressOf Createcash, AddressOf Createcashstatus, AddressOf Createcashtransactionhistory, AddressOf CreateTextile_table, _
            AddressOf Createclientdetails, AddressOf Createclientprint, AddressOf Createfinancialyearsettings, AddressOf CreateThermalprint, _
            AddressOf Purchaseaccountprint, AddressOf Createconso, AddressOf CreateConsoldatetbl, AddressOf Createcustomer_invoice, _
            AddressOf Createcustomerrecords, AddressOf CreateDealerInfo, AddressOf CreateDebitprint, AddressOf CreateDemotable, _
            AddressOf CreateDeposit_bank, AddressOf CreateDuplicatebillmaster, AddressOf Createform8b_bilmaster, AddressOf Creategeneralprint, _
            AddressOf Createincomeprint, AddressOf Createitemmaster, AddressOf Createlogin, AddressOf Creatematerialexpenseprint, _
            AddressOf Creatematerialprint, AddressOf Createother_expenses, AddressOf Createotherstationentry, AddressOf Createotherstationstock, _
            AddressOf Createpartydetails, AddressOf Createpayment, AddressOf Createprintclientpay, AddressOf CreatePurchaseAccounts, _
            AddressOf CreatePurchaseDetails, AddressOf Createpurchaseexpenseprint, AddressOf CreatePurchaseMaster, AddressOf Createpurchaseprint, _
            AddressOf Createrack_details, AddressOf Createreportprint, AddressOf CreateSalesAccounts, AddressOf CreateSalesdetails, _
            AddressOf CreateSalesmaster, AddressOf Createsalespricelist_printing, AddressOf CreateSERVICE_ENGINEER_DETAILS, AddressOf Createstaff_attendance, _
            AddressOf Createstaff_salary, AddressOf Create_Staff_Master, AddressOf CreateStockReport, AddressOf CreateStocktransferdetails, _
            AddressOf CreateStockTransferMaster, AddressOf Createstockvalueprint, AddressOf Createsundry_details, AddressOf Createsundryprint, _
            AddressOf Createsundryprinting, AddressOf CreateTaxPrint, AddressOf Createtaxsearch_printing, AddressOf CreateTaxSettings, _
            AddressOf CreateTranscationHistory, AddressOf CreateVendorclientprint, AddressOf CreateVendorCreation, AddressOf Createvendorprint, _
            AddressOf Createwithdraw, AddressOf CreateActivation, AddressOf CreateDemoLimit, AddressOf CreatePurchaseAccountBill, _
            AddressOf CreateSalesAccountBill, AddressOf CreateProductMaster, AddressOf CreateProductDetails, AddressOf CreateCompanymaster, _
            AddressOf CreateAcc_Ledger, AddressOf CreateActivity_Details, AddressOf CreateAll_Bill_Master, AddressOf CreateAll_Bill_Master1, _
            AddressOf CreateAmcrecord, AddressOf CreateBalance, AddressOf CreateBonus_Header, AddressOf CreateBonus_Master, _
            AddressOf CreateBonus_Masternew, AddressOf CreateComplaint_Register, AddressOf CreateCreditnote_Details, AddressOf CreateCreditnote_Header, _
            AddressOf CreateDebitnote_Details, AddressOf CreateDebitnote_Header, AddressOf CreateFx_Baddebts, AddressOf CreateFx_Capital, _
            AddressOf CreateFx_Capital_Interest, AddressOf CreateFx_Depreciation, AddressOf CreateFx_Drawings, AddressOf CreateFx_Payment, _
            AddressOf CreateFx_Profitloss, AddressOf CreateFx_Purchaseaccounts, AddressOf CreateFx_Purch_Header, AddressOf CreateFx_Salesaccounts, _
            AddressOf CreateFx_Sales_Header, AddressOf CreateFx_Stockreport, AddressOf CreateGstcyvolinrpt, AddressOf CreateMango_Purchasedetails, _
            AddressOf CreateMango_Salesdetails, AddressOf CreateManufacturing_Details, AddressOf CreateManufacturing_Product, AddressOf CreatePartyadvance, _
            AddressOf CreatePaymentexpense, AddressOf CreatePayment_Accounts, AddressOf CreatePdf_Billmaster, AddressOf CreatePdf_Default_Settings, _
            AddressOf CreatePremango_Salesdetails, AddressOf CreatePresalesmastermango, AddressOf CreatePurchasemastermango, AddressOf CreatePurch_Order_Details, _
            AddressOf CreatePurch_Order_Header, AddressOf CreateQt_Details, AddressOf CreateQt_Header, AddressOf CreateQuatprint, _
            AddressOf CreateSalesdetails1, AddressOf CreateSalesmaster1, AddressOf CreateSalesmastermango, AddressOf CreateService_Details, _
            AddressOf CreateService_Eng_Details, AddressOf CreateService_Header, AddressOf CreateService_Master, AddressOf CreateSettings_Details, _
            AddressOf CreateShop_Details, AddressOf CreateShop_Rent, AddressOf CreateStaff_Overtime, AddressOf CreateStaff_Userdetails, _
            AddressOf CreateStatemaster, AddressOf CreateSupply2, AddressOf CreateTerms, AddressOf CreateTin_Master, _
            AddressOf CreateUsers, AddressOf CreateUser_Menus, AddressOf CreateUser_Roles, AddressOf CreateVoc_Header, _
            AddressOf CreatePartymaster, AddressOf CreateTerms_And_Conditions, AddressOf Altertables}
        con1 = New SqlConnection(connection.serverstr(company))
        con1.Open()
        tabletrans = con1.BeginTransaction
        Try
            For i As Integer = 0 To tables.Length - 1
                tables(i)()
                progress(i + 1, tables(i).Method.Name)
            Next
            insertcompanymaster(company, address, phone, mobile, email, tin, cst, gsd_no, state, state_code, caption, package)
            inserttrial()
            insertfirstuser(password)
            tabletrans.Commit()
        Catch ex As Exception
            tabletrans.Rollback()
            con1.Close()
            Throw
        End Try
        con1.Close()
        ' The web database (sqlconweb), which OnlineSales copies the company's bills and accounts to
        ' and the online orders are read from, gets the same tables when it has none yet.
        con1 = New SqlConnection(connection.serverstr("web"))
        con1.Open()
        If New SqlCommand("select count(*) from INFORMATION_SCHEMA.tables", con1).ExecuteScalar = 0 Then
            tabletrans = con1.BeginTransaction
            For i As Integer = 0 To tables.Length - 1
                tables(i)()
            Next
            tabletrans.Commit()
        End If
        con1.Close()
        Dim sc As New selectcom_name
        Dim cn As SqlConnection = sc.opensdb()
        insertdbpath(dbpath, company, cn, Nothing)
        cn.Close()
        Return tables.Length
    End Function

    Private Function insertcompanymaster(ByVal company As String, ByVal address As String, ByVal phone As String, ByVal mobile As String, ByVal email As String, ByVal tin As String, ByVal cst As String, ByVal gsd_no As String, ByVal state As String, ByVal state_code As String, ByVal caption As String, ByVal package As String) As Integer
        Dim cmd As New SqlCommand("insert into companymaster(company,address,phone,mobile,email,tin,cst,gsd_no,state,state_code,caption,databasename,package,subpackage,version)values(@company,@address,@phone,@mobile,@email,@tin,@cst,@gsd_no,@state,@state_code,@caption,@databasename,@package,@subpackage,@version)", con1, tabletrans)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = company
        cmd.Parameters.Add("@address", SqlDbType.VarChar, 500).Value = address
        cmd.Parameters.Add("@phone", SqlDbType.VarChar, 500).Value = phone
        cmd.Parameters.Add("@mobile", SqlDbType.VarChar, 500).Value = mobile
        cmd.Parameters.Add("@email", SqlDbType.VarChar, 500).Value = email
        cmd.Parameters.Add("@tin", SqlDbType.VarChar, 500).Value = tin
        cmd.Parameters.Add("@cst", SqlDbType.VarChar, 500).Value = cst
        cmd.Parameters.Add("@gsd_no", SqlDbType.VarChar, 500).Value = gsd_no
        cmd.Parameters.Add("@state", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@state_code", SqlDbType.VarChar, 500).Value = state_code
        cmd.Parameters.Add("@caption", SqlDbType.VarChar, 500).Value = caption
        cmd.Parameters.Add("@databasename", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@package", SqlDbType.VarChar, 250).Value = package
        cmd.Parameters.Add("@subpackage", SqlDbType.VarChar, 250).Value = subpackage
        cmd.Parameters.Add("@version", SqlDbType.VarChar, 500).Value = lblversion.Text
        Return cmd.ExecuteNonQuery
    End Function

    ''' <summary>
    ''' The trial: its record limit and end date (DEMOLIMIT1), its first and last day
    ''' (BARCODEPRINT1.Datef, BARCODEPRINT2.Datet), and the Textile_Table row whose status
    ''' False tells Trial that the software is not activated.
    ''' </summary>
    Private Function inserttrial() As Integer
        Dim expdate As Date = Date.Today.AddDays(trialdays)
        Dim cmd As New SqlCommand("insert into demolimit1(limit,status,expdate,startdate)values(@limit,0,@expdate,@startdate)", con1, tabletrans)
        cmd.Parameters.Add("@limit", SqlDbType.Int).Value = triallimit
        cmd.Parameters.Add("@expdate", SqlDbType.DateTime).Value = expdate
        cmd.Parameters.Add("@startdate", SqlDbType.DateTime).Value = Date.Today
        cmd.ExecuteNonQuery()
        cmd = New SqlCommand("insert into BARCODEPRINT1(Datef)values(@Datef)", con1, tabletrans)
        cmd.Parameters.Add("@Datef", SqlDbType.DateTime).Value = Date.Today
        cmd.ExecuteNonQuery()
        cmd = New SqlCommand("insert into BARCODEPRINT2(Datet)values(@Datet)", con1, tabletrans)
        cmd.Parameters.Add("@Datet", SqlDbType.DateTime).Value = expdate
        cmd.ExecuteNonQuery()
        cmd = New SqlCommand("insert into Textile_table(code,status)values(@code,0)", con1, tabletrans)
        cmd.Parameters.Add("@code", SqlDbType.VarChar, 500).Value = ""
        Return cmd.ExecuteNonQuery()
    End Function

    ''' <summary>
    ''' The first user, with every right, as UserRights saves a user.
    ''' </summary>
    Private Function insertfirstuser(ByVal password As String) As Integer
        Dim cmd As New SqlCommand("INSERT INTO USERs" & _
            " (userid,username,password,RIGHT_MST_ADD,RIGHT_MST_MOD,RIGHT_MST_DEL" & _
            ",RIGHT_TRN_ADD,RIGHT_TRN_MOD,RIGHT_TRN_DEL,View_Shortcut,ADMIN)VALUES(@userid," & _
            "  @username,@password,@RIGHT_MST_ADD,@RIGHT_MST_MOD,@RIGHT_MST_DEL" & _
            ",@RIGHT_TRN_ADD,@RIGHT_TRN_MOD,@RIGHT_TRN_DEL,@View_Shortcut,@ADMIN)", con1, tabletrans)
        cmd.Parameters.Add("@userid", SqlDbType.Int).Value = -1
        cmd.Parameters.Add("@username", SqlDbType.VarChar, 550).Value = firstuser
        cmd.Parameters.Add("@password", SqlDbType.VarChar, 550).Value = password
        For Each r As String In New String() {"@RIGHT_MST_ADD", "@RIGHT_MST_MOD", "@RIGHT_MST_DEL", "@RIGHT_TRN_ADD", "@RIGHT_TRN_MOD", "@RIGHT_TRN_DEL", "@View_Shortcut", "@ADMIN"}
            cmd.Parameters.Add(r, SqlDbType.Bit).Value = True
        Next
        Return cmd.ExecuteNonQuery
    End Function

    ''' <summary>
    ''' Lists a company in dbpath, with the machine it is registered on and its licence uid (0
    ''' until the licence gives one).
    ''' </summary>
    Public Function insertdbpath(ByVal dbpath As String, ByVal company As String, ByVal cn As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim mac As New MacAddress
        Dim cmd As New SqlCommand("insert into dbpath(dbpath,company,macid,uid,status)values(@dbpath,@company,@macid,@uid,0)", cn, trans)
        cmd.Parameters.Add("@dbpath", SqlDbType.VarChar, 1000).Value = dbpath
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@macid", SqlDbType.VarChar, 550).Value = mac.getMacAddress
        cmd.Parameters.Add("@uid", SqlDbType.VarChar, 550).Value = lblUid.Text
        Return cmd.ExecuteNonQuery
    End Function

#Region "Package menus"
    ''' <summary>
    ''' Marks the menus of each package in USER_MENUS, which RefreshMenuItems has just rebuilt
    ''' from the main window's menu strip. The packages hold the same menus; the service and
    ''' manufacturing menus belong to their sub-packages only.
    ''' </summary>
    Public Function UpdateBronesMenus(ByVal c As SqlConnection, ByVal t As SqlTransaction) As Integer
        Return UpdatePackageMenus("bronze", c, t)
    End Function
    Public Function UpdateSilverMenus(ByVal c As SqlConnection, ByVal t As SqlTransaction) As Integer
        Return UpdatePackageMenus("silver", c, t)
    End Function
    Public Function UpdateGoldMenus(ByVal c As SqlConnection, ByVal t As SqlTransaction) As Integer
        Return UpdatePackageMenus("gold", c, t)
    End Function
    Public Function UpdateDiamondMenus(ByVal c As SqlConnection, ByVal t As SqlTransaction) As Integer
        Return UpdatePackageMenus("diamond", c, t)
    End Function
    Public Function UpdateServiceMenus(ByVal c As SqlConnection, ByVal t As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("update user_menus set service=1 where menu_name like '%serv%'", c, t)
        Return cmd.ExecuteNonQuery
    End Function
    Public Function UpdateManuFactMenus(ByVal c As SqlConnection, ByVal t As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("update user_menus set manufacturing=1 where menu_name like '%manufact%'", c, t)
        Return cmd.ExecuteNonQuery
    End Function
    Private Function UpdatePackageMenus(ByVal flag As String, ByVal c As SqlConnection, ByVal t As SqlTransaction) As Integer
        ' flag is one of the fixed column names above, never text from outside.
        Dim cmd As New SqlCommand("update user_menus set " & flag & "=1 where menu_name not like '%serv%' and menu_name not like '%manufact%'", c, t)
        Return cmd.ExecuteNonQuery
    End Function
#End Region
End Class
