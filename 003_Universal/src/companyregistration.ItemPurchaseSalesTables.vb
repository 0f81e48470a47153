' Creates the empty SQL Server tables for the application's items, logins, purchases, sales,
' payments, expenses, station stock and print staging, with one CREATE TABLE statement per
' function on the companyregistration form. Each function follows the same path: it builds a
' SqlCommand over the shared con1 connection and tabletrans transaction, runs it with
' ExecuteNonQuery and returns the integer result. The connection must be open, and the transaction
' must have been begun on it, before any of these is called. The caller decides whether to commit
' or roll back the whole set. No table declares a primary or foreign key, so the functions can run
' in any order, but each can succeed only once per database.
Imports System.Data.SqlClient

Partial Public Class companyregistration
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' ITEMMASTER has two image columns, barcode and photo, which is why its statement ends with
    ''' TEXTIMAGE_ON [PRIMARY]: SQL Server puts that large-object data on the named filegroup. Slno
    ''' is IDENTITY(1,1), so the first inserted row gets 1 and the next gets 2. Inserts leave Slno
    ''' out of their column list, and supplying it fails unless IDENTITY_INSERT is switched on.
    ''' </summary>
    Public Function Createitemmaster() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        ' barstatus is the only NOT NULL column in this table. Because of its DEFAULT 0, an INSERT
        ' that omits it still succeeds, but one that passes NULL explicitly fails. Named DEFAULT
        ' constraints such as DF_ItemMaster_status must be unique within the schema, so if any
        ' existing object already uses one of these names, the whole statement fails.
        cmd = New SqlCommand("CREATE TABLE [dbo].[ITEMMASTER]([Slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL,[ItemCode] [varchar](50) NULL,[company] [varchar](50) NULL,[item] [varchar](200) NULL,[up] [money] NULL,[Sp] [money] NULL,[Tax] [float] NULL,[status] [bit] NULL CONSTRAINT [DF_ItemMaster_status]  DEFAULT (0),[category] [varchar](500) NULL,[subcategory] [varchar](500) NULL,[fdate] [datetime] NULL,[tdate] [datetime] NULL,[barcode] [image] NULL,[barstatus] [bit] NOT NULL CONSTRAINT [DF__itemmaste__barst__628FA481]  DEFAULT (0),[commission] [float] NULL,[bcode] [varchar](300) NULL,[stockstatus] [bit] NULL CONSTRAINT [DF_ItemMaster_stockstatus]  DEFAULT (0),[nameStatus] [bit] NULL CONSTRAINT [DF_ItemMaster_nameStatus]  DEFAULT (0),[barcode1] [varchar](500) NULL,[wcommission] [float] NULL,[equatingunit] [float] NULL,[punit] [varchar](500) NULL,[sunit] [varchar](500) NULL,[fina_year] [varchar](500) NULL,[photo] [image] NULL,[photo_name] [varchar](550),[imgpath] [varchar](550) NULL,[hsncode] [varchar](50) NULL,[wsper] [float] NULL,[rsper] [float] NULL,[sp_mode] [varchar](50) NULL) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]", con1, tabletrans)
        ' ExecuteNonQuery counts affected rows only for INSERT, UPDATE and DELETE. For this CREATE
        ' TABLE it returns -1 on success. Any SQL error, such as the table already existing, is
        ' raised as a SqlException rather than returned.
        iResult = cmd.ExecuteNonQuery()
        ' On success the caller gets -1. The 0 that iResult starts with never reaches the caller,
        ' because ExecuteNonQuery either assigns a value or throws.
        Return iResult
    End Function
    ''' <summary>
    ''' LOGIN caps UserName, Password and Role at 50 characters each. Status is NOT NULL with a
    ''' default of 0, so a login row inserted without a status reads back as 0.
    ''' </summary>
    Public Function Createlogin() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        ' As in every function here, the command is bound to tabletrans. If a command ran on con1
        ' without that transaction while it is pending, the provider would throw
        ' InvalidOperationException. Because SQL Server DDL is transactional, rolling back
        ' tabletrans drops this table again.
        cmd = New SqlCommand("CREATE TABLE [dbo].[LOGIN]([Sl_No] [int] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL,[UserName] [varchar](50) NULL,[Password] [varchar](50) NULL,[Role] [varchar](50) NULL,[Status] [bit] NOT NULL CONSTRAINT [DF_Login_Status]  DEFAULT (0),	[fina_year] [varchar](500) NULL) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' MATERIALEXPENSEPRINT has no IDENTITY column: slno is a nullable bigint that the inserting
    ''' code must supply itself, and the table does not stop two rows from sharing a number. The
    ''' balance columns oldbalc, billamt, totalamt, paidamt and newbalc are money, which holds four
    ''' decimal places exactly, unlike float.
    ''' </summary>
    Public Function Creatematerialexpenseprint() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        cmd = New SqlCommand("CREATE TABLE [dbo].[MATERIALEXPENSEPRINT]([slno] [bigint] NULL,[pno] [varchar](50) NULL,[invoiceno] [varchar](500) NULL,[distributor] [varchar](500) NULL,[purpose] [varchar](800) NULL,[pdate] [datetime] NULL,[oldbalc] [money] NULL,[billamt] [money] NULL,[totalamt] [money] NULL,[paidamt] [money] NULL,[newbalc] [money] NULL,	[fina_year] [varchar](500) NULL) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' MATERIALPRINT stores an amt per row next to a totalamt and an fdate/tdate range. It declares
    ''' no identity and no defaults, so every column an insert omits is stored as NULL.
    ''' </summary>
    Public Function Creatematerialprint() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        cmd = New SqlCommand("CREATE TABLE [dbo].[MATERIALPRINT]([slno] [bigint] NULL,[mdate] [datetime] NULL,[distributor] [varchar](500) NULL,[purpose] [varchar](500) NULL,[amt] [money] NULL,[totalamt] [money] NULL,[clientid] [varchar](500) NULL,[clientname] [varchar](500) NULL,[site] [varchar](500) NULL,[fdate] [datetime] NULL,[tdate] [datetime] NULL,	[fina_year] [varchar](500) NULL) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' OTHER_EXPENSES mixes bit flags with and without defaults. status, pstate and selfmodi become
    ''' 0 when omitted, but otherstatus has no default and stays NULL. A query testing otherstatus =
    ''' 0 therefore skips rows where it was never set.
    ''' </summary>
    Public Function Createother_expenses() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        cmd = New SqlCommand("CREATE TABLE [dbo].[OTHER_EXPENSES]([slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL,[pdate] [datetime] NULL,[purpose] [varchar](500) NULL,[amount] [money] NULL,[id] [varchar](500) NULL,[amounttype] [varchar](500) NULL,[otherstatus] [bit] NULL,[status] [bit] NULL CONSTRAINT [DF_other_expenses_status]  DEFAULT (0),[expense] [varchar](500) NULL,[clientid] [varchar](500) NULL,[clientname] [varchar](500) NULL,[site] [varchar](500) NULL,[te] [money] NULL,[ta] [money] NULL,[ob] [money] NULL,[cdstatus] [varchar](150) NULL,[pstate] [bit] NULL CONSTRAINT [DF_other_expenses_pstate]  DEFAULT (0),[pid] [varchar](50) NULL,[sid] [varchar](50) NULL,[dealer] [varchar](500) NULL,[type] [varchar](500) NULL,[oeid] [varchar](500) NULL,[selfmodi] [bit] NULL CONSTRAINT [DF_other_expenses_selfmodi]  DEFAULT (0),	[fina_year] [varchar](500) NULL) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' OTHERSTATIONENTRY keeps qty and qtyremain as float. Values such as 0.1 are stored
    ''' approximately, so an equality test against a computed remaining quantity may not match
    ''' exactly.
    ''' </summary>
    Public Function Createotherstationentry() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        cmd = New SqlCommand("CREATE TABLE [dbo].[OTHERSTATIONENTRY]([slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL,[stationname] [varchar](500) NULL,[company] [varchar](500) NULL,[qty] [float] NULL,[qtyremain] [float] NULL,[edate] [datetime] NULL,[status] [bit] NULL CONSTRAINT [DF_otherstationentry_status]  DEFAULT (0),	[fina_year] [varchar](500) NULL) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' OTHERSTATIONSTOCK holds one item quantity per station and date. itemcode is a free
    ''' varchar(500) with no constraint tying it to ITEMMASTER, so a code that does not exist there
    ''' is still accepted.
    ''' </summary>
    Public Function Createotherstationstock() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        cmd = New SqlCommand("CREATE TABLE [dbo].[OTHERSTATIONSTOCK]([slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL,[stationname] [varchar](500) NULL,[sdate] [datetime] NULL,[item] [varchar](500) NULL,[qty] [float] NULL,[company] [varchar](500) NULL,[status] [bit] NULL CONSTRAINT [DF_otherstationstock_status]  DEFAULT (0),[itemcode] [varchar](500) NULL,	[fina_year] [varchar](500) NULL) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' PARTYDETAILS defaults billamt and paidamt to 0, so an omitted amount reads as 0.00 rather
    ''' than NULL. For example, with billamt 500 and paidamt omitted, billamt - paidamt gives 500.
    ''' If paidamt were NULL, the whole expression would be NULL.
    ''' </summary>
    Public Function Createpartydetails() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        cmd = New SqlCommand("CREATE TABLE [dbo].[PARTYDETAILS]([slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL,[vendor] [varchar](500) NULL,[clientname] [varchar](500) NULL,[pdate] [datetime] NULL,[clientid] [varchar](300) NULL,[site] [varchar](500) NULL,[billno] [varchar](300) NULL,[billamt] [money] NULL CONSTRAINT [DF_Partydetails_billamt]  DEFAULT (0),[paidamt] [money] NULL CONSTRAINT [DF_Partydetails_paidamt]  DEFAULT (0),[status] [bit] NULL CONSTRAINT [DF_Partydetails_status]  DEFAULT (0),[state] [bit] NULL CONSTRAINT [DF_Partydetails_state]  DEFAULT (0),[purpose] [varchar](500) NULL,[mstate] [bit] NULL CONSTRAINT [DF_Partydetails_mstate]  DEFAULT (0),[vendorcode] [varchar](50) NULL,	[fina_year] [varchar](500) NULL) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' PAYMENT defaults paidamt and camt to 0, and the six bit flags checkstate, chequestatus,
    ''' status, cashstate, bankstate and cancelstate to 0 as well. A new payment row therefore
    ''' starts with every flag cleared, unless the insert sets them. chdate, pdate and the varchar
    ''' state column stay NULL unless supplied.
    ''' </summary>
    Public Function Createpayment() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        cmd = New SqlCommand("CREATE TABLE [dbo].[PAYMENT]([slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL,[id] [varchar](500) NULL,[stationname] [varchar](500) NULL,[incharge] [varchar](500) NULL,[mode] [varchar](500) NULL,[bankname] [varchar](500) NULL,[chno] [varchar](200) NULL,[chdate] [datetime] NULL,[pdate] [datetime] NULL,[paidamt] [money] NULL CONSTRAINT [DF_Payment_paidamt]  DEFAULT (0),[camt] [money] NULL CONSTRAINT [DF_Payment_camt]  DEFAULT (0),[checkstate] [bit] NULL CONSTRAINT [DF_Payment_checkstate]  DEFAULT (0),[chequestatus] [bit] NULL CONSTRAINT [DF_Payment_chequestatus]  DEFAULT (0),[status] [bit] NULL CONSTRAINT [DF_Payment_status]  DEFAULT (0),[cashstate] [bit] NULL CONSTRAINT [DF_Payment_cashstate]  DEFAULT (0),[tobank] [varchar](500) NULL,[accno] [varchar](500) NULL,[place] [varchar](500) NULL,[state] [varchar](500) NULL,[bankstate] [bit] NULL CONSTRAINT [DF_Payment_bankstate]  DEFAULT (0),[cancelstate] [bit] NULL CONSTRAINT [DF_Payment_cancelstate]  DEFAULT (0),	[fina_year] [varchar](500) NULL) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' In PRINTCLIENTPAY only balamt has a default, 0. billamt and paidamt have none, so a row
    ''' written with just billamt 100 stores NULL in paidamt.
    ''' </summary>
    Public Function Createprintclientpay() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        cmd = New SqlCommand("CREATE TABLE [dbo].[PRINTCLIENTPAY]([slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL,[vendor] [varchar](500) NULL,[pdate] [datetime] NULL,[cname] [varchar](500) NULL,[cid] [varchar](300) NULL,[site] [varchar](500) NULL,[billno] [varchar](300) NULL,[billamt] [money] NULL,[paidamt] [money] NULL,[balamt] [money] NULL CONSTRAINT [DF_printclientpay_balamt]  DEFAULT (0),[label] [varchar](500) NULL,[oldbal] [money] NULL,[oldstatus] [varchar](300) NULL,[fromdate] [datetime] NULL,[ToDate] [datetime] NULL,	[fina_year] [varchar](500) NULL) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' In PURCHASEACCOUNTS, acc_type's default is declared without a constraint name, so SQL Server
    ''' generates one; the other defaults use fixed DF_PurchaseAccounts names. pid here is a bigint
    ''' defaulting to 0, while pid in PURCHASEMASTER is a nullable bigint with no default.
    ''' </summary>
    Public Function CreatePurchaseAccounts() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        cmd = New SqlCommand("CREATE TABLE [dbo].[PURCHASEACCOUNTS]([Slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL,[pno] [varchar](50) NULL,[DOP] [datetime] NULL,[Dealer] [varchar](200) NULL,[DealerCode] [varchar](50) NULL,[PaidAmt] [money] NULL CONSTRAINT [DF_PurchaseAccounts_PaidAmt]  DEFAULT (0),[ActualAmt] [money] NULL CONSTRAINT [DF_PurchaseAccounts_ActualAmt]  DEFAULT (0),[BalAmt] [money] NULL CONSTRAINT [DF_PurchaseAccounts_BalAmt]  DEFAULT (0),[Place] [varchar](100) NULL,[sstatus] [bit] NULL CONSTRAINT [DF_PurchaseAccounts_sstatus]  DEFAULT (0),[status] [bit] NULL CONSTRAINT [DF_PurchaseAccounts_status]  DEFAULT (0),[camt] [money] NULL CONSTRAINT [DF_PurchaseAccounts_camt]  DEFAULT (0),[billno] [varchar](500) NULL,[billamt] [money] NULL CONSTRAINT [DF_PurchaseAccounts_billamt]  DEFAULT (0),[clientid] [varchar](50) NULL,[clientname] [varchar](500) NULL,[site] [varchar](500) NULL,[pstate] [bit] NULL CONSTRAINT [DF_PurchaseAccounts_pstate]  DEFAULT (0),[pid] [bigint] NULL CONSTRAINT [DF_PurchaseAccounts_pid]  DEFAULT (0),[cno] [varchar](300) NULL,[Bankname] [varchar](300) NULL,[extrapayamt] [money] NULL CONSTRAINT [DF_PurchaseAccounts_extrapayamt]  DEFAULT (0),[mode] [varchar](300) NULL,[chdate] [datetime] NULL,[fright] [money] NULL CONSTRAINT [DF_PurchaseAccounts_fright]  DEFAULT (0),[discount] [money] NULL CONSTRAINT [DF_PurchaseAccounts_discount]  DEFAULT (0),[branch] [varchar](500) NULL,[accno] [varchar](500) NULL,[particulers] [varchar](500) NULL,	[fina_year] [varchar](500) NULL,[acc_type] [bit] default(0)) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' PURCHASEDETAILS requires PurchaseNo: the column is NOT NULL with no default, so every line
    ''' insert must carry the purchase number. CGSTper, SGSTper, CGSTamt and SGSTamt are NOT NULL
    ''' but default to 0. Quantity is float, whereas free_qty is bigint and holds whole numbers
    ''' only. dutytaxper, dutytaxamt, netdutytax and Prate default to 0 through unnamed constraints.
    ''' </summary>
    Public Function CreatePurchaseDetails() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        ' The column list links this table to PURCHASEMASTER only through the PurchaseNo value.
        ' The database does not check that a matching header row exists.
        cmd = New SqlCommand("CREATE TABLE [dbo].[PURCHASEDETAILS]([PurchaseNo] [varchar](50) NOT NULL,[ItemSlno] [int] NULL,[company] [varchar](50) NULL,[item] [varchar](1000) NULL,[up] [money] NULL,[Quantity] [float] NULL,[tax] [float] NULL,[taxamt] [money] NULL,[cess] [float] NULL,[total] [money] NULL,[rack] [varchar](50) NULL,[mode] [varchar](50) NULL,[cno] [varchar](50) NULL,[wsp] [money] NULL CONSTRAINT [DF_PurchaseDetails_wsp]  DEFAULT (0),[camt] [money] NULL,[chdate] [datetime] NULL,[status] [bit] NULL CONSTRAINT [DF_PurchaseDetails_status]  DEFAULT (0),[category] [varchar](500) NULL,[subcategory] [varchar](500) NULL,[clientid] [varchar](50) NULL,[clientname] [varchar](500) NULL,[site] [varchar](500) NULL,[DOP] [datetime] NULL,[bcode] [varchar](300) NULL,[ventor] [varchar](500) NULL,[free_qty] [bigint] NULL,[sp] [money] NULL CONSTRAINT [DF_PurchaseDetails_sp]  DEFAULT (0),[barcode] [varchar](500) NULL,[DISCOUNTPER] [float] NULL,[DISCOUNTAMT] [money] NULL ,[comm] [float] NULL,[wcomm] [float] NULL,[mrp1] [money] NULL CONSTRAINT [DF_Purchasedetails_mrp1]  DEFAULT (0)   ,	[fina_year] [varchar](500) NULL,[expirydate] [datetime] NULL,[dutytaxper][float] default(0),[dutytaxamt][float] default(0),[netdutytax][float] default(0),[Prate][float] default(0),[CGSTper] [float] NOT NULL CONSTRAINT [DF_Purchasedetails_CGSTper] DEFAULT (0),[SGSTper] [float] NOT NULL CONSTRAINT [DF_Purchasedetails_SGSTper] DEFAULT (0),[CGSTamt] [money] NOT NULL CONSTRAINT [DF_Purchasedetails_CGSTamt]  DEFAULT (0),[SGSTamt] [money] NOT NULL CONSTRAINT [DF_Purchasedetails_SGSTamt]  DEFAULT (0),[computer_slno] [varchar](150) NULL,[landing_cost] [money] NULL CONSTRAINT [DF_PurchaseDetails_landing_cost]  DEFAULT (0)) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' PURCHASEEXPENSEPRINT has the same columns as MATERIALEXPENSEPRINT except that it has no
    ''' purpose column, and its invoiceno is limited to 50 characters instead of 500.
    ''' </summary>
    Public Function Createpurchaseexpenseprint() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        cmd = New SqlCommand("CREATE TABLE [dbo].[PURCHASEEXPENSEPRINT]([slno] [bigint] NULL,[pno] [varchar](50) NULL,[invoiceno] [varchar](50) NULL,[distributor] [varchar](500) NULL,[pdate] [datetime] NULL,[oldbalc] [money] NULL,[billamt] [money] NULL,[totalamt] [money] NULL,[paidamt] [money] NULL,[newbalc] [money] NULL,	[fina_year] [varchar](500) NULL) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' PURCHASEMASTER defaults decno to 2 and roundoff to 0, so a header inserted without them
    ''' stores 2 and 0. return_status, discount, fright and the state bits default to 0. CGST and
    ''' SGST are NOT NULL with a 0 default, so reading them never yields NULL.
    ''' </summary>
    Public Function CreatePurchaseMaster() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        cmd = New SqlCommand("CREATE TABLE [dbo].[PURCHASEMASTER]([Slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL,[PurchaseNo] [varchar](50) NULL,[InvoiceNo] [varchar](100) NULL,[DOP] [datetime] NULL,[Dealer] [varchar](100) NULL,[clientid] [varchar](50) NULL,[clientname] [varchar](500) NULL,[site] [varchar](500) NULL,[purpose] [varchar](500) NULL,[DealerCode] [varchar](50) NULL,[Address] [varchar](3000) NULL,[Place] [varchar](3000) NULL,[Phone] [varchar](500) NULL,[Mob] [varchar](50) NULL,[mode] [varchar](50) NULL,[cno] [varchar](50) NULL,[camt] [money] NULL,[chdate] [datetime] NULL,[netvalue] [money] NULL,[taxamt] [money] NULL,[cess] [money] NULL,[ActualAmt] [money] NULL,[PaidAmt] [money] NULL,[BalAmt] [money] NULL,[oldbalance] [money] NULL,[status] [bit] NULL CONSTRAINT [DF_PurchaseMaster_status]  DEFAULT (0),[remarks] [varchar](500) NULL,[totalamt] [money] NULL,[expense] [varchar](500) NULL,[pstate] [bit] NULL CONSTRAINT [DF_PurchaseMaster_pstate]  DEFAULT (0),[pid] [bigint] NULL,[Bankname] [varchar](300) NULL,[checkstate] [bit] NULL CONSTRAINT [DF_PurchaseMaster_checkstate]  DEFAULT (0),[discount] [money] NULL CONSTRAINT [DF_PurchaseMaster_discount]  DEFAULT (0),[fright] [money] NULL CONSTRAINT [DF_PurchaseMaster_fright]  DEFAULT (0),[accno] [varchar](200) NULL,[branch] [varchar](300) NULL,[bankstate] [bit] NULL CONSTRAINT [DF_PurchaseMaster_bankstate]  DEFAULT (0),[tin] [varchar](500) NULL,	[fina_year] [varchar](500) NULL,[roundoff][float] default(0),[decno][int] default(2),[orderno] [varchar](500) default(''),[ed_cess][float] default(0),[ed_cessper][float] default(0),[hed_cess][float] default(0),[hed_cessper][float] default(0),[return_status] [bit] default(0),[extra][money] null default(0),[refno][varchar] (50) null,[CGST] [money] NOT NULL CONSTRAINT [DF_PurchaseMaster_CGST]  DEFAULT (0),[SGST] [money] NOT NULL CONSTRAINT [DF_PurchaseMaster_SGST]  DEFAULT (0),	[cu_gst] [varchar](50) NULL,	[cu_state] [varchar](50) NULL,	[cu_st_code] [varchar](50) NULL,[adv] [varchar](50) NULL) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' In PURCHASEPRINT, slno is NOT NULL with no identity and no default. An insert that leaves
    ''' slno out fails, so the writing code must number the rows itself.
    ''' </summary>
    Public Function Createpurchaseprint() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        cmd = New SqlCommand("CREATE TABLE [dbo].[PURCHASEPRINT]([slno] [bigint] NOT NULL,[pdate] [datetime] NULL,[billno] [varchar](500) NULL,[distributor] [varchar](500) NULL,[total] [money] NULL,[sumtotal] [money] NULL,[clientid] [varchar](500) NULL,[clientname] [varchar](500) NULL,[site] [varchar](500) NULL,[fromdate] [datetime] NULL,[todate] [datetime] NULL,	[fina_year] [varchar](500) NULL) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' RACK_DETAILS likewise requires an explicit slno on every insert. Its status bit has no
    ''' default and stays NULL when omitted.
    ''' </summary>
    Public Function Createrack_details() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        cmd = New SqlCommand("CREATE TABLE [dbo].[RACK_DETAILS]([slno] [bigint] NOT NULL,[rack] [varchar](50) NULL,[item] [varchar](50) NULL,[company] [varchar](50) NULL,[qty] [float] NULL,[status] [bit] NULL,	[fina_year] [varchar](500) NULL) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' REPORTPRINT has three NOT NULL bigint columns, slno, slno2 and slno3, none with a default.
    ''' Every insert must supply all three, even if a row fills only one of the three column groups.
    ''' qty here is bigint, so fractional quantities cannot be stored.
    ''' </summary>
    Public Function Createreportprint() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        cmd = New SqlCommand("CREATE TABLE [dbo].[REPORTPRINT]([slno] [bigint] NOT NULL,[pdate] [datetime] NULL,[item] [varchar](500) NULL,[qty] [bigint] NULL,[rate] [money] NULL,[total] [money] NULL,[sumtotal] [money] NULL,[slno2] [bigint] NOT NULL,[gdate] [datetime] NULL,[purpose2] [varchar](500) NULL,[amt2] [money] NULL,[total2] [money] NULL,[misc] [bigint] NULL,[miscamt] [money] NULL,[grandtotal] [money] NULL,[totalexp] [money] NULL,[slno3] [bigint] NOT NULL,[idate] [datetime] NULL,[purpose3] [varchar](500) NULL,[amount3] [money] NULL,[inctotal] [money] NULL,	[fina_year] [varchar](500) NULL) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' SALESACCOUNTS defaults narration and Ref_No to a single space. acc_type defaults to 0
    ''' through an unnamed constraint. rtn_date and sale_mode are nullable with no default.
    ''' </summary>
    Public Function CreateSalesAccounts() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        cmd = New SqlCommand("CREATE TABLE [dbo].[SALESACCOUNTS]([slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL,[invoiceno] [varchar](50) NULL,[DOP] [datetime] NULL,[Customer] [varchar](1000) NULL,[Custcode] [varchar](1000) NULL,[ActualAmt] [money] NULL CONSTRAINT [DF_SalesAccounts_ActualAmt]  DEFAULT (0),[PaidAmt] [money] NULL CONSTRAINT [DF_SalesAccounts_PaidAmt]  DEFAULT (0),[balAmt] [money] NULL CONSTRAINT [DF_SalesAccounts_balAmt]  DEFAULT (0),[place] [varchar](1000) NULL,[sstatus] [bit] NULL CONSTRAINT [DF_SalesAccounts_sstatus]  DEFAULT (0),[status] [bit] NULL CONSTRAINT [DF_SalesAccounts_status]  DEFAULT (0),[camt] [money] NULL CONSTRAINT [DF_SalesAccounts_camt]  DEFAULT (0),[billno] [varchar](500) NULL,[billamt] [money] NULL CONSTRAINT [DF_SalesAccounts_billamt]  DEFAULT (0),[Chno] [varchar](300) NULL,[bankname] [varchar](300) NULL,[sid] [bigint] NULL,[mode] [varchar](500) NULL,[sstate] [bit] NULL CONSTRAINT [DF_SalesAccounts_sstate]  DEFAULT (0),[chdate] [datetime] NULL,[fright] [money] NULL CONSTRAINT [DF_SalesAccounts_fright]  DEFAULT (0),[branch] [varchar](500) NULL,[accno] [varchar](500) NULL,	[fina_year] [varchar](500) NULL,[particulers] [varchar](500) NULL,[acc_type] [bit] default(0),[narration] [varchar](1000) default(' '),[Ref_No] [varchar](100) default(' '),[rtn_date] [datetime] NULL,[sale_mode] [varchar](100) NULL) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' SALESDETAILS has three NOT NULL columns with no default: invoiceNo, s_qty and s_unit. An
    ''' insert missing any of them fails. The GST percent and amount columns are NOT NULL but
    ''' default to 0. FreeQty is a varchar here, unlike the bigint free_qty in PURCHASEDETAILS, so
    ''' code that copies between the two tables has to convert.
    ''' </summary>
    Public Function CreateSalesdetails() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        ' OnlineOrderStatus is declared with DEFAULT ((0)). The extra parentheses change nothing:
        ' the default is still 0.
        cmd = New SqlCommand("CREATE TABLE [dbo].[SALESDETAILS]([slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL,[invoiceNo] [varchar](50) NOT NULL,[invoicetype] [varchar](50) NULL,[ItemSlno] [int] NULL,[ItemCode] [varchar](50) NULL,[company] [varchar](50) NULL,[Item] [varchar](1000) NULL,[Qty] [float] NULL,[pcs] [float] NULL,[UP] [money] NULL CONSTRAINT [DF_Salesdetails_UP]  DEFAULT (0),[Discount] [money] NULL CONSTRAINT [DF_Salesdetails_Discount]  DEFAULT (0),[TaxableVal] [money] NULL CONSTRAINT [DF_Salesdetails_TaxableVal]  DEFAULT (0),[total] [money] NULL CONSTRAINT [DF_Salesdetails_total]  DEFAULT (0),[taxPercent] [float] NULL,[taxvalue] [float] NULL,[taxamt] [money] NULL CONSTRAINT [DF_Salesdetails_taxamt]  DEFAULT (0),[wsp] [money] NULL CONSTRAINT [DF_Salesdetails_wsp]  DEFAULT (0),[pamt] [money] NULL CONSTRAINT [DF_Salesdetails_pamt]  DEFAULT (0),[netvalue] [money] NULL CONSTRAINT [DF_Salesdetails_netvalue]  DEFAULT (0),[tindetails] [varchar](50) NULL,[nos] [float] NULL,[rate] [money] NULL CONSTRAINT [DF_Salesdetails_rate]  DEFAULT (0),[rack] [varchar](50) NULL,[mrp] [money] NULL CONSTRAINT [DF_Salesdetails_mrp]  DEFAULT (0),[status] [bit] NULL CONSTRAINT [DF_Salesdetails_status]  DEFAULT (0),[camt] [money] NULL CONSTRAINT [DF_Salesdetails_camt]  DEFAULT (0),[SOP] [datetime] NULL,[bcode] [varchar](300) NULL,[ventor] [varchar](500) NULL,[subcategory] [varchar](500) NULL,[barcode] [varchar](500) NULL,[discountper] [float] NULL,[discountamt] [float] NULL,[tax_type] [varchar](200) NULL,[comm] [float] NULL,[wcomm] [float] NULL,[mrp1] [money] NULL CONSTRAINT [DF_Salesdetails_mrp1]  DEFAULT (0),[fina_year] [varchar](500) NULL,[Companyname] [varchar](750)  NULL,[Uid] [varchar](550)  NULL,[macid] [varchar](550)  NULL,[OnlineOrderStatus] [bit] NULL CONSTRAINT [DF_SALESDETAILS_OnlineOrderStatus]  DEFAULT ((0)),[FreeQty] [varchar](200),[roundoff] [Float] CONSTRAINT [DF_Salesdetails_roundoff]  DEFAULT (0),[extaxper][float] default(0),[extax][float] default(0),[battery_slno] [varchar] (100) null,[CGSTper] [float] NOT NULL CONSTRAINT [DF_Salesdetails_CGSTper] DEFAULT (0),[SGSTper] [float] NOT NULL CONSTRAINT [DF_Salesdetails_SGSTper] DEFAULT (0),[CGSTamt] [money] NOT NULL CONSTRAINT [DF_Salesdetails_CGSTamt]  DEFAULT (0),[SGSTamt] [money] NOT NULL CONSTRAINT [DF_Salesdetails_SGSTamt]  DEFAULT (0),[s_qty] [float] NOT NULL,[s_unit] [varchar] (500) NOT NULL ) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' In SALESMASTER, RoundOff is a nullable float with no default, whereas PURCHASEMASTER's
    ''' roundoff defaults to 0. A sale inserted without RoundOff therefore stores NULL. CGST and
    ''' SGST are NOT NULL with 0 defaults. tcs, cu_gst, cu_state and cu_st_code are optional.
    ''' </summary>
    Public Function CreateSalesmaster() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        ' Both this table and SALESDETAILS store invoiceNo, but the column is varchar(100) here
        ' and varchar(50) in SALESDETAILS. An invoice number longer than 50 characters fits in the
        ' header but not in its detail lines.
        cmd = New SqlCommand("CREATE TABLE [dbo].[SALESMASTER]([Slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL,[invoiceNo] [varchar](100) NULL,[invoicetype] [varchar](50) NULL,[BillDate] [datetime] NULL,[SubTotal] [money] NULL,[total] [money] NULL,[CessAmt] [money] NULL,[TaxAmt] [money] NULL,[discount] [money] NULL,[GrantTotal] [money] NULL,[CustCode] [varchar](50) NULL,[custname] [varchar](500) NULL,[address] [varchar](3000) NULL,[cst] [varchar](100) NULL,[paidamt] [money] NULL,[balamt] [money] NULL,[tin] [varchar](5000) NULL,[mode] [varchar](50) NULL,[cno] [varchar](50) NULL,[camt] [money] NULL,[chdate] [datetime] NULL,[oldbalance] [money] NULL,[status] [bit] NULL CONSTRAINT [DF_SalesMaster_status]  DEFAULT (0),[bankname] [varchar](300) NULL,[sid] [varchar](300) NULL,[checkstate] [bit] NULL CONSTRAINT [DF_SalesMaster_checkstate]  DEFAULT (0),[fright] [money] NULL CONSTRAINT [DF_SalesMaster_fright]  DEFAULT (0),[branch] [varchar](500) NULL,[accno] [varchar](500) NULL,[inno] [bigint] NULL,	[fina_year] [varchar](500) NULL,[cashreceived] [money] NULL,[change] [money] NULL,[Companyname] [varchar](750)  NULL,[Uid] [varchar](550)  NULL,[macid] [varchar](550)  NULL,[OnlineOrderStatus] [bit] NULL CONSTRAINT [DF_SALESMASTER_OnlineOrderStatus]  DEFAULT ((0)),[orderno] [varchar](500) default(''),[RoundOff][Float],[ex_dutytax] [float] default(0),[morderno][varchar](50),[return_status] [bit] default(0),[estno][varchar](50) ,[disc_per] [float] default(0),[emp_id][varchar](50),[refno][varchar] (50) null,[CGST] [money] NOT NULL CONSTRAINT [DF_SalesMaster_CGST]  DEFAULT (0),[SGST] [money] NOT NULL CONSTRAINT [DF_SalesMaster_SGST]  DEFAULT (0),	[cu_gst] [varchar](50) NULL,	[cu_state] [varchar](50) NULL,	[cu_st_code] [varchar](50) NULL,	[adv] [varchar](50) NULL,	[tcs] [float] NULL) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' SALESPRICELIST_PRINTING limits item to 50 characters, while ITEMMASTER allows 200. Item
    ''' names longer than 50 characters cannot be copied here unchanged. status defaults to 0.
    ''' </summary>
    Public Function Createsalespricelist_printing() As Integer
        Dim cmd As SqlCommand
        Dim iResult As Integer = 0
        cmd = New SqlCommand("CREATE TABLE [dbo].[SALESPRICELIST_PRINTING]([slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL,[company] [varchar](50) NULL,[item] [varchar](50) NULL,[sp] [money] NULL,[status] [bit] NULL CONSTRAINT [DF_salespricelist_printing_status]  DEFAULT (0),	[fina_year] [varchar](500) NULL) ON [PRIMARY]", con1, tabletrans)
        iResult = cmd.ExecuteNonQuery()
        Return iResult
    End Function
    ''' <summary>
    ''' SERVICE_ENGINEER_DETAILS is the only table here without a fina_year column. Its identity
    ''' column slno is declared last instead of first, which does not affect how values are
    ''' generated.
    ''' </summary>
    Public Function CreateSERVICE_ENGINEER_DETAILS() As Integer
        Dim iResult As Integer = 0
        Dim cmd As SqlCommand
        ' The columns demooperation reads and writes; its parameters are Char, so are the columns.
        cmd = New SqlCommand("CREATE TABLE [dbo].[SERVICE_ENGINEER_DETAILS]( " & _
                          "[empcode] [char](100) NULL, " & _
                          "[dateofjoining] [datetime] NULL, " & _
                          "[empname] [char](400) NULL, " & _
                          "[address] [char](400) NULL, " & _
                          "[phone] [char](400) NULL, " & _
                          "[mob] [char](150) NULL, " & _
                          "[designation] [char](200) NULL, " & _
                          "[salary] [money] NULL CONSTRAINT [DF_SERVICE_ENGINEER_DETAILS_salary]  DEFAULT (0), " & _
                          "[status] [bit] NULL CONSTRAINT [DF_SERVICE_ENGINEER_DETAILS_status]  DEFAULT (0), " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        ' The statement is built by joining the string pieces with &. The trailing space in each
        ' piece keeps column definitions separated. char columns are fixed width, so a value such
        ' as 'ABC' in empname reads back followed by 397 spaces. SQL Server's = comparison ignores
        ' those trailing spaces, but comparisons in .NET code do not.
        iResult = cmd.ExecuteNonQuery()
        ' As with the other functions, this returns -1 once the table exists. A failure, such as
        ' the table already being there, is raised as an exception instead of returned.
        Return iResult
    End Function
End Class
