' Builds a set of SQL Server tables by running one CREATE TABLE statement per method through
' ADO.NET and returning what ExecuteNonQuery reports. Every method creates a SqlCommand on the
' shared connection con1 and enlists it in the shared transaction tabletrans. The caller therefore
' has to open con1 and begin tabletrans on it before calling any of them, and afterwards decides
' whether to commit or roll back the whole batch. The methods do not call each other and declare
' no foreign keys between the tables, so they can run in any order. Each can succeed only once per
' database, because CREATE TABLE raises a SqlException when the table already exists, and no
' method catches it.
Imports System.Data
Imports System.Data.SqlClient
Imports OnBarcode.Barcode
Imports DevComponents.Editors
Imports DevComponents.Editors.DateTimeAdv
Partial Public Class companyregistration
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Transaction that every CREATE TABLE command is enlisted in. It must belong to con1, because
    ''' SqlCommand rejects a transaction opened on a different connection. While con1 has an open
    ''' local transaction, any command run on it must carry that transaction.
    ''' </summary>
    Dim tabletrans As SqlTransaction
    ''' <summary>
    ''' Connection shared by all the table-creation methods. It must be open when they run, since
    ''' ExecuteNonQuery throws InvalidOperationException on a closed connection.
    ''' </summary>
    Dim con1 As SqlConnection

#Region "Create Table"
    ''' <summary>
    ''' Creates BANK_DETAILS, which holds a date, an id, amount and cheque fields, and a block of
    ''' bit flags. status, pstate, chequestatus, cashstate, Type, checkstate and cancelstate have
    ''' named defaults of 0, and ACC_TYPE has an unnamed one. otherstatus has no default, so an
    ''' INSERT that omits it leaves NULL there while the other flags read 0.
    ''' </summary>
    Public Function Createbankdetails() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        ' IDENTITY(1,1) numbers rows from 1 in steps of 1, so the first three inserts get slno 1,
        ' 2 and 3. NOT FOR REPLICATION keeps rows written by a replication agent from moving that
        ' counter. Names such as DF_bank_details_status are database-wide object names, so a
        ' default copied into another table needs its own name or that CREATE TABLE fails.
        Com = New SqlCommand("CREATE TABLE [dbo].[BANK_DETAILS]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[pdate] [datetime] NULL, " & _
                          "[id] [varchar](50) NULL, " & _
                          "[purpose] [varchar](1000) NULL, " & _
                          "[amount] [money] NULL, " & _
                          "[amounttype] [varchar](50) NULL, " & _
                          "[otherstatus] [bit] NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_bank_details_status]  DEFAULT (0), " & _
                          "[pstate] [bit] NULL CONSTRAINT [DF_bank_details_pstate]  DEFAULT (0), " & _
                          "[pid] [varchar] (500) NULL, " & _
                          "[Chno] [varchar](200) NULL, " & _
                          "[Chdate] [datetime] NULL, " & _
                          "[Bankname] [varchar](300) NULL, " & _
                          "[chequestatus] [bit] NULL CONSTRAINT [DF_bank_details_chequestatus]  DEFAULT (0), " & _
                          "[cashstate] [bit] NULL CONSTRAINT [DF_bank_details_cashstate]  DEFAULT (0), " & _
                          "[Type] [bit] NULL CONSTRAINT [DF_bank_details_Type]  DEFAULT (0), " & _
                          "[state] [varchar](300) NULL, " & _
                          "[checkstate] [bit] NULL CONSTRAINT [DF_bank_details_checkstate]  DEFAULT (0), " & _
                          "[sid] [varchar] (500) NULL, " & _
                          "[branch] [varchar](500) NULL, " & _
                          "[accno] [varchar](500) NULL, " & _
                          "[checktype] [varchar](500) NULL, " & _
                          "[cancelstate] [bit] NULL CONSTRAINT [DF_bank_details_cancelstate]  DEFAULT (0), " & _
                          "	[fina_year] [varchar](500) NULL,[ACC_TYPE] bit default(0) " & _
                          ") ON [PRIMARY] ", con1, tabletrans)
        ' For a CREATE TABLE statement ExecuteNonQuery reports -1 rather than a row count, so each
        ' method here returns -1 on success. A failure surfaces as a SqlException instead of a
        ' different return value.
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates BANKBALANCE, where camt and paidamt both default to 0. A row inserted with only camt
    ''' = 500 therefore gives camt - paidamt = 500 instead of NULL. status also defaults to 0.
    ''' </summary>
    Public Function Createbankbalance() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[BANKBALANCE]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[pid] [varchar](500) NULL, " & _
                          "[stationname] [varchar](500) NULL, " & _
                          "[mode] [varchar](500) NULL, " & _
                          "[bankname] [varchar](500) NULL, " & _
                          "[chno] [varchar](500) NULL, " & _
                          "[chdate] [datetime] NULL, " & _
                          "[camt] [money] NULL CONSTRAINT [DF_bankbalance_camt]  DEFAULT (0), " & _
                          "[paidamt] [money] NULL CONSTRAINT [DF_bankbalance_paidamt]  DEFAULT (0), " & _
                          "[bname] [varchar](500) NULL, " & _
                          "[place] [varchar](500) NULL, " & _
                          "[accno] [varchar](500) NULL, " & _
                          "[status] [bit] NULL  CONSTRAINT [DF_bankbalance_status]  DEFAULT (0), " & _
                          "	[fina_year] [varchar](500) NULL " & _
                          ") ON [PRIMARY] ", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates BANKCREATION, where iamt, amt, status and bankstate all default to 0 through named
    ''' constraints. bid and accno are plain varchar(500) with no UNIQUE constraint, so the table
    ''' accepts two rows for the same account unless the inserting code checks first.
    ''' </summary>
    Public Function Createbankcreation() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[BANKCREATION]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[bid] [varchar](500) NULL, " & _
                          "[bname] [varchar](500) NULL, " & _
                          "[accno] [varchar](500) NULL, " & _
                          "[accdate] [datetime] NULL, " & _
                          "[pdate] [datetime] NULL, " & _
                          "[iamt] [money] NULL CONSTRAINT [DF_bankcreation_iamt]  DEFAULT (0), " & _
                          "[type] [varchar](500) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_bankcreation_status]  DEFAULT (0), " & _
                          "[amt] [money] NULL CONSTRAINT [DF_bankcreation_amt]  DEFAULT (0), " & _
                          "[place] [varchar](500) NULL, " & _
                          "[acHolder] [varchar](500) NULL, " & _
                          "[bankstate] [bit] NULL  CONSTRAINT [DF_bankcreation_bankstate]  DEFAULT (0), " & _
                          "	[fina_year] [varchar](500) NULL " & _
                          ") ON [PRIMARY] ", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates BARCODEDETAILS, which stores each barcode as raw bytes in an image column beside the
    ''' company, item and itemcode text. status defaults to 0.
    ''' </summary>
    Public Function Createbarcodedetails() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        ' TEXTIMAGE_ON [PRIMARY] puts the image data on the PRIMARY filegroup. SQL Server accepts
        ' that clause only when the table has a large-value column, so removing the barcode column
        ' also means removing the clause.
        Com = New SqlCommand("CREATE TABLE [dbo].[BARCODEDETAILS]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[company] [varchar](500) NULL, " & _
                          "[item] [varchar](500) NULL, " & _
                          "[barcode] [image] NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_barcodedetails_status]  DEFAULT (0), " & _
                          "[itemcode] [varchar](500) NULL, " & _
                          "	[fina_year] [varchar](500) NULL " & _
                          ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY] ", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates BARCODEPRINT1, the first of five tables that share the columns slno, barcode, item,
    ''' itemcode, company and fina_year. Here slno is a plain nullable bigint, not an IDENTITY, so
    ''' whoever fills the table supplies its numbering. The trailing Datef datetime column is what
    ''' sets this table apart.
    ''' </summary>
    Public Function Createbarcodeprint1() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[BARCODEPRINT1]( " & _
                          "[slno] [bigint] NULL, " & _
                          "[barcode] [image] NULL, " & _
                          "[item] [varchar](500) NULL, " & _
                          "[itemcode] [varchar](500) NULL, " & _
                          "[company] [varchar](500) NULL, " & _
                          "	[fina_year] [varchar](500) NULL  , [Datef] [datetime] null " & _
                          ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY] ", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates BARCODEPRINT2, which matches BARCODEPRINT1 except that its trailing datetime column
    ''' is named Datet instead of Datef. A query that names the date column therefore cannot run
    ''' unchanged against both tables.
    ''' </summary>
    Public Function Createbarcodeprint2() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[BARCODEPRINT2]( " & _
                          "[slno] [bigint] NULL, " & _
                          "[barcode] [image] NULL, " & _
                          "[item] [varchar](500) NULL, " & _
                          "[itemcode] [varchar](500) NULL, " & _
                          "[company] [varchar](500) NULL, " & _
                          "	[fina_year] [varchar](500) NULL  , [Datet] [datetime] null " & _
                          ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY] ", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates BARCODEPRINT3, which has a nullable int dllimit in place of a date column. Because
    ''' dllimit has no default, rows inserted without it hold NULL there.
    ''' </summary>
    Public Function Createbarcodeprint3() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[BARCODEPRINT3]( " & _
                          "[slno] [bigint] NULL, " & _
                          "[barcode] [image] NULL, " & _
                          "[item] [varchar](500) NULL, " & _
                          "[itemcode] [varchar](500) NULL, " & _
                          "[company] [varchar](500) NULL, " & _
                          "	[fina_year] [varchar](500) NULL,[dllimit] int null " & _
                          ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY] ", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates BARCODEPRINT4 with only the shared barcode-print columns and no extra trailing
    ''' column.
    ''' </summary>
    Public Function Createbarcodeprint4() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[BARCODEPRINT4]( " & _
                          "[slno] [bigint] NULL, " & _
                          "[barcode] [image] NULL, " & _
                          "[item] [varchar](500) NULL, " & _
                          "[itemcode] [varchar](500) NULL, " & _
                          "[company] [varchar](500) NULL, " & _
                          "	[fina_year] [varchar](500) NULL " & _
                          ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY] ", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates BARCODEPRINT5 with the same columns in the same order as BARCODEPRINT4, so an INSERT
    ''' ... SELECT * between the two lines up column for column.
    ''' </summary>
    Public Function Createbarcodeprint5() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[BARCODEPRINT5]( " & _
                          "[slno] [bigint] NULL, " & _
                          "[barcode] [image] NULL, " & _
                          "[item] [varchar](500) NULL, " & _
                          "[itemcode] [varchar](500) NULL, " & _
                          "[company] [varchar](500) NULL, " & _
                          "	[fina_year] [varchar](500) NULL " & _
                          ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY] ", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates BARCODESTATUS, with no row identifier: just a barcodestatus flag defaulting to 0 and
    ''' the fina_year tag. Rows can only be told apart by their fina_year value.
    ''' </summary>
    Public Function Createbarcodestatus() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[BARCODESTATUS]( " & _
                          "[barcodestatus] [bit] NULL CONSTRAINT [DF_barcodestatus_barcodestatus]  DEFAULT (0), " & _
                          "	[fina_year] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates BILLMASTER, whose rows hold invoice and customer fields, line values such as qty,
    ''' up, tax and taxamt, and total columns from subtotal to granttotal1. status is char(10), not
    ''' bit, so its default 0 is stored as the text '0' padded to ten characters. That value still
    ''' equals '0' in an = comparison, because trailing spaces are ignored there.
    ''' </summary>
    Public Function Createbillmaster() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        ' fina_year here has neither NULL nor NOT NULL, so whether it accepts NULL depends on the
        ' session's ANSI null default setting when the statement runs. roundoff (float) and decno
        ' (int) follow it as nullable columns.
        Com = New SqlCommand("CREATE TABLE [dbo].[BILLMASTER]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[invoiceno] [varchar](50) NULL, " & _
                          "[billdate] [datetime] NULL, " & _
                          "[custname] [varchar](1000) NULL, " & _
                          "[tin] [varchar](5000) NULL, " & _
                          "[cst] [varchar](50) NULL, " & _
                          "[saledate] [char](10) NULL, " & _
                          "[itemname] [varchar](50) NULL, " & _
                          "[tax] [float] NULL, " & _
                          "[qty] [int] NULL, " & _
                          "[up] [money] NULL, " & _
                          "[taxamt] [money] NULL, " & _
                          "[total1] [money] NULL, " & _
                          "[subtotal] [money] NULL, " & _
                          "[vat] [float] NULL, " & _
                          "[cess] [float] NULL, " & _
                          "[granttotal] [money] NULL, " & _
                          "[discount] [money] NULL, " & _
                          "[granttotal1] [money] NULL,  " & _
                          "[status] [char](10) NULL CONSTRAINT [DF_billmaster_status]  DEFAULT (0), " & _
                          "	[fina_year] [varchar](500),[roundoff] [float] NULL,[decno] int null " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates BILLMASTER1, whose BillNo is an IDENTITY, so bill numbers come from the database:
    ''' the first bill gets 1 and the next 2. An insert that is rolled back still uses up its number
    ''' and leaves a gap. cess is money here, whereas BILLMASTER stores cess as float.
    ''' </summary>
    Public Function Createbillmaster1() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[BILLMASTER1]( " & _
                          "[BillNo] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[custname] [varchar](900) NULL, " & _
                          "[Billdate] [datetime] NULL, " & _
                          "[subTotal] [money] NULL, " & _
                          "[cess] [money] NULL, " & _
                          "[Total1] [money] NULL, " & _
                          "[Discount] [money] NULL, " & _
                          "[GrantTotal] [money] NULL, " & _
                          "[NewBill] [bit] NULL, " & _
                          "[Status] [bit] NULL CONSTRAINT [DF_BillMaster1_Status]  DEFAULT (0), " & _
                          "	[fina_year] [varchar](500) NULL,[roundoff] [float] NULL,[decno] int null " & _
                            ") ON [PRIMARY] ", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates CASH, where amount, status and cashstate all default to 0. A new row is therefore
    ''' unflagged and zero-valued unless the INSERT sets those columns.
    ''' </summary>
    Public Function Createcash() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[CASH]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[company] [varchar](500) NULL, " & _
                          "[address] [varchar](1000) NULL, " & _
                          "[amount] [money] NULL CONSTRAINT [DF_cash_amount]  DEFAULT (0), " & _
                          "[type] [varchar](300) NULL, " & _
                          "[chdate] [datetime] NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_cash_status]  DEFAULT (0), " & _
                          "[cashstate] [bit] NULL CONSTRAINT [DF_cash_cashstate]  DEFAULT (0), " & _
                          "	[fina_year] [varchar](500) NULL " & _
                         ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates CASHSTATUS. Apart from slno, cashinhand is the only NOT NULL column, and it defaults
    ''' to 0: an INSERT that leaves it out stores 0, while one that passes NULL explicitly is
    ''' rejected. The flags cashstatus, status and dlstatus all default to 0.
    ''' </summary>
    Public Function Createcashstatus() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[CASHSTATUS]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[stationname] [varchar](500) NULL, " & _
                          "[cashstatus] [bit] NULL CONSTRAINT [DF_cashstatus_cashstatus]  DEFAULT (0), " & _
                          "[incharge] [varchar](500) NULL, " & _
                          "[pid] [varchar](300) NULL, " & _
                          "[mode] [varchar](300) NULL, " & _
                          "[cashinhand] [money] NOT NULL CONSTRAINT [DF_cashstatus_cashinhand]  DEFAULT (0), " & _
                          "[status] [bit] NULL CONSTRAINT [DF_cashstatus_status]  DEFAULT (0), " & _
                          "[company] [varchar](500) NULL, " & _
                          "[type] [varchar](500) NULL, " & _
                          "	[fina_year] [varchar](500) NULL, " & _
                          "[dlstatus] [bit] NULL CONSTRAINT [DF_cashstatus_dlstatus]  DEFAULT (0)" & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates CASHTRANSACTIONHISTORY, which keeps income and expense in separate money columns,
    ''' cashinc and cashexp, both defaulting to 0. On a row inserted with only cashinc = 300,
    ''' cashinc - cashexp gives 300 rather than NULL.
    ''' </summary>
    Public Function Createcashtransactionhistory() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[CASHTRANSACTIONHISTORY]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[cashid] [varchar](500) NULL, " & _
                          "[cashdate] [datetime] NULL, " & _
                          "[particular] [varchar](500) NULL, " & _
                          "[cashinc] [money] NULL CONSTRAINT [DF_cashtransactionhistory_cashinc]  DEFAULT (0), " & _
                          "[cashexp] [money] NULL CONSTRAINT [DF_cashtransactionhistory_cashexp]  DEFAULT (0), " & _
                          "[payid] [varchar](500) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_cashtransactionhistory_status]  DEFAULT (0), " & _
                          "	[fina_year] [varchar](500) NULL " & _
                        ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates TEXTILE_TABLE with just a code string and a status flag defaulting to 0. It has no
    ''' fina_year column, so its rows are not tied to a financial year.
    ''' </summary>
    Public Function CreateTextile_table() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[TEXTILE_TABLE]( " & _
                          "[code] [varchar](500) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_TEXTILE_TABLE_status]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates CLIENTDETAILS, where misc is float while paidamt is money. Because float has the
    ''' higher type precedence, arithmetic mixing the two yields float. landno, mobno and emailid
    ''' allow 50 characters, and under the default ANSI_WARNINGS setting a longer value makes the
    ''' INSERT fail instead of being cut short.
    ''' </summary>
    Public Function Createclientdetails() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[CLIENTDETAILS]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[clientid] [varchar](500) NULL, " & _
                          "[clientname] [varchar](500) NULL, " & _
                          "[address] [varchar](500) NULL, " & _
                          "[landno] [varchar](50) NULL, " & _
                          "[mobno] [varchar](50) NULL, " & _
                          "[emailid] [varchar](50) NULL, " & _
                          "[site] [varchar](500) NULL, " & _
                          "[sdate] [datetime] NULL, " & _
                          "[misc] [float] NULL, " & _
                          "[pdate] [datetime] NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_clientdetails_status]  DEFAULT (0), " & _
                          "[paidamt] [money] NULL, " & _
                          "[type] [varchar](100) NULL, " & _
                          "	[fina_year] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates CLIENTPRINT, a flat report table with no row identifier. Each row holds the
    ''' fdate/tdate range, the client fields, the summary amounts pe, me, ge, mie, te, ar and bal,
    ''' and then groups of columns sharing the prefixes pe, ge, me and r, each with its own slno,
    ''' date, text and total. Only obamt and obamt1 have defaults (0); other amounts are NULL when
    ''' omitted.
    ''' </summary>
    Public Function Createclientprint() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[CLIENTPRINT]( " & _
                          "[fdate] [datetime] NULL, " & _
                          "[tdate] [datetime] NULL, " & _
                          "[clid] [varchar](50) NULL, " & _
                          "[clname] [varchar](150) NULL, " & _
                          "[clsite] [varchar](150) NULL, " & _
                          "[pe] [money] NULL, " & _
                          "[me] [money] NULL, " & _
                          "[ge] [money] NULL, " & _
                          "[mie] [money] NULL, " & _
                          "[te] [money] NULL, " & _
                          "[ar] [money] NULL, " & _
                          "[bal] [money] NULL, " & _
                          "[peslno] [int] NULL, " & _
                          "[pedate] [datetime] NULL, " & _
                          "[pebillno] [varchar](50) NULL, " & _
                          "[pedistributer] [varchar](350) NULL, " & _
                          "[petotal] [money] NULL, " & _
                          "[geslno] [int] NULL, " & _
                          "[gedate] [datetime] NULL, " & _
                          "[gepurpose] [varchar](550) NULL, " & _
                          "[getotal] [money] NULL, " & _
                          "[meslno] [int] NULL, " & _
                          "[medate] [datetime] NULL, " & _
                          "[medistributer] [varchar](550) NULL, " & _
                          "[mepurpose] [varchar](550) NULL, " & _
                          "[metotal] [money] NULL, " & _
                          "[rslno] [int] NULL, " & _
                          "[rdate] [datetime] NULL, " & _
                          "[rpurpose] [varchar](550) NULL, " & _
                          "[rtotal] [money] NULL, " & _
                          "[mper] [float] NULL, " & _
                          "[pmgtot] [money] null,[cdstatus] [varchar](50) NULL, " & _
                          "[obamt] [money] NULL CONSTRAINT [DF_clientprint_obamt]  DEFAULT (0), " & _
                          "[label] [varchar](200) NULL, " & _
                          "[obamt1] [money] NULL CONSTRAINT [DF_clientprint_obamt1]  DEFAULT (0), " & _
                          "	[fina_year] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates FINANCIALYEARSETTINGS, where each row holds a date range fyear to tyear and two
    ''' flags, status and state, defaulting to 0. It has no fina_year column. No constraint checks
    ''' that fyear is not after tyear or that ranges do not overlap, so the inserting code has to
    ''' keep those rules.
    ''' </summary>
    Public Function Createfinancialyearsettings() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[FINANCIALYEARSETTINGS](" & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL," & _
                          "[fyear] [datetime] NULL," & _
                          "[tyear] [datetime] NULL," & _
                          "[status] [bit] NULL CONSTRAINT [DF_FINANCIALYEARSETTINGS_status]  DEFAULT (0)," & _
                          "[state] [bit] NULL CONSTRAINT [DF_FINANCIALYEARSETTINGS_state]  DEFAULT (0)" & _
                         ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates THERMALPRINT, whose rows combine bill header, item, tax and payment fields and which
    ''' has no fina_year column. cgstamt and sgstamt are varchar(200) while cgsttot and sgsttot are
    ''' money, so adding up the varchar figures needs a conversion first. qty is float, while pcs
    ''' and no_of_items are int.
    ''' </summary>
    Public Function CreateThermalprint() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[THERMALPRINT](" & _
                            "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL,[billdate] [datetime] NULL," & _
                            "[billno] [varchar](300) NULL,[name] [varchar](350) NULL,[item] [varchar](350) NULL,[Company] [varchar](350) NULL,[subcategory] [varchar](500) NULL," & _
                            "[rate] [money] NULL,[total] [money] NULL,[billtotal] [money] NULL,[taxamt] [money] NULL,[discount] [money] NULL,[qty] [float] NULL,[Mrp] [money] NULL,[tax] [float] NULL,[formtype] [varchar](350) NULL," & _
                            "[cashreceived] [money] NULL,[change] [money] NULL,[cgstamt] [varchar](200) NULL,[sgstamt] [varchar](200) NULL,[cgsttot] [money] NULL,[sgsttot] [money] NULL,[GSTno] [varchar](350) NULL," & _
                            "[pcs] [int] NULL,[TotDiscount] money null,[no_of_items] [int] NULL) ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates PURCHASEACCOUNTPRINT. Unlike the other methods, its name has no Create prefix, and
    ''' the table has neither a fina_year column nor any default. Every omitted column except the
    ''' IDENTITY slno, money amounts included, is therefore stored as NULL.
    ''' </summary>
    Public Function Purchaseaccountprint() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[PURCHASEACCOUNTPRINT](" & _
                            "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL," & _
                            "[paydate] [datetime] NULL," & _
                            "[chdate] [datetime] NULL," & _
                            "[fdate] [datetime] NULL," & _
                            "[todate] [datetime] NULL," & _
                            "[pid] [varchar](300) NULL," & _
                            "[chno] [varchar](350) NULL," & _
                            "[bankname] [varchar](350) NULL," & _
                            "[mode] [varchar](350) NULL," & _
                            "[accno] [varchar](350) NULL," & _
                            "[branch] [varchar](350) NULL," & _
                            "[name] [varchar](350) NULL," & _
                            "[payment] [money] NULL," & _
                            "[throughbank] [money] NULL," & _
                            "[balance] [money] NULL," & _
                            "[txttotal] [money] NULL," & _
                            "[txtpaid] [money] NULL," & _
                            "[txtbal] [money] NULL" & _
                            ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates CONSO, where billno is bigint while billname, clid and crstatus are varchar(50).
    ''' status, state and bamt default to 0, so for a row inserted with only tot = 1000, tot - bamt
    ''' gives 1000 rather than NULL.
    ''' </summary>
    Public Function Createconso() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[CONSO]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[billname] [varchar](50) NULL, " & _
                          "[billno] [bigint] NULL, " & _
                          "[clid] [varchar](50) NULL, " & _
                          "[site] [varchar](250) NULL, " & _
                          "[clname] [varchar](250) NULL, " & _
                          "[pe] [money] NULL, " & _
                          "[me] [money] NULL, " & _
                          "[ge] [money] NULL, " & _
                          "[income] [money] NULL, " & _
                          "[mper] [float] NULL, " & _
                          "[mamt] [money] NULL, " & _
                          "[tot] [money] NULL, " & _
                          "[obc] [money] NULL, " & _
                          "[obd] [money] NULL, " & _
                          "[crstatus] [varchar](50) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_conso_status]  DEFAULT (0), " & _
                          "[ieDate] [datetime] NULL, " & _
                          "[state] [bit] NULL CONSTRAINT [DF_conso_state]  DEFAULT (0), " & _
                          "[bamt] [money] NULL CONSTRAINT [DF_conso_bamt]  DEFAULT (0), " & _
                          "	[fina_year] [varchar](500) NULL " & _
                        ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates the table CONSOLDATEBL. Its slno is IDENTITY(1,1) NOT NULL without NOT FOR
    ''' REPLICATION, so rows written by a replication agent also advance the counter, unlike every
    ''' other IDENTITY column in these tables. It declares no defaults, so omitted amounts such as
    ''' obd and obc are NULL.
    ''' </summary>
    Public Function CreateConsoldatetbl() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[CONSOLDATEBL]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT NULL, " & _
                          "[clientid] [varchar](50) NULL, " & _
                          "[clientname] [varchar](250) NULL, " & _
                          "[site] [varchar](250) NULL, " & _
                          "[Pe] [money] NULL, " & _
                          "[me] [money] NULL, " & _
                          "[miscexp] [money] NULL, " & _
                          "[miscper] [float] NULL, " & _
                          "[ge] [money] NULL, " & _
                          "[te] [money] NULL, " & _
                          "[obd] [money] NULL, " & _
                          "[obc] [money] NULL, " & _
                          "[income] [money] NULL, " & _
                          "[bal] [money] NULL, " & _
                          "[cdstatus] [varchar](250) NULL, " & _
                          "	[fina_year] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates CUSTOMER_INVOICE, a narrow table pairing custname with invoiceno, plus a status flag
    ''' defaulting to 0. No constraint ties these rows to BILLMASTER or CUSTOMERRECORDS, which use
    ''' the same column names, so keeping them consistent is up to the inserting code.
    ''' </summary>
    Public Function Createcustomer_invoice() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[CUSTOMER_INVOICE]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[custname] [varchar](1000) NULL, " & _
                          "[invoiceno] [varchar](50) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_customer_invoice_status]  DEFAULT (0), " & _
                          "	[fina_year] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates CUSTOMERRECORDS, which holds both a string CustomerID and a numeric custcode. The
    ''' ((0)) defaults on status and AMCStatus act the same as (0). FromDate, ToDate and AMCAmt have
    ''' no default, so a customer saved without AMC data keeps NULL there. PHONE has an unnamed
    ''' default and no NULL keyword, so its nullability follows the session's ANSI null default
    ''' setting.
    ''' </summary>
    Public Function Createcustomerrecords() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[CUSTOMERRECORDS]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[CustomerID] [varchar](50)   NULL, " & _
                          "[custcode] [bigint] NULL, " & _
                          "[custname] [varchar](500)   NULL, " & _
                          "[address] [varchar](1000)   NULL, " & _
                          "[tin] [varchar](5000)   NULL, " & _
                          "[cst] [varchar](50)   NULL, " & _
                          "[INVOICENO] [varchar](50)   NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_customerrecords_status]  DEFAULT ((0)), " & _
                          "[fina_year] [varchar](500)   NULL, " & _
                          "[AMCStatus] [bit] NULL CONSTRAINT [DF_CUSTOMERRECORDS_AMCStatus]  DEFAULT ((0)), " & _
                          "[FromDate] [datetime] NULL, " & _
                          "[ToDate] [datetime] NULL, " & _
                          "[AMCAmt] [money] NULL, " & _
                          "[Customerstatus] [varchar](250)   NULL, " & _
                          "[WithSpare] [varchar](150)   NULL, " & _
                          "[AMCid] [varchar](50)   NULL, " & _
                          "[PHONE] varchar(500) default(''), " & _
                          "	[cu_gst] [varchar](50) NULL, " & _
                          "	[cu_state] [varchar](50) NULL, " & _
                          "	[cu_st_code] [varchar](50) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates DEALERINFO, with a string DealerCode beside the IDENTITY Slno. Nothing makes
    ''' DealerCode unique, so two dealers can share a code unless the inserting code prevents it.
    ''' status defaults to 0.
    ''' </summary>
    Public Function CreateDealerInfo() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[DEALERINFO]( " & _
                          "[Slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[DealerCode] [varchar](50) NULL, " & _
                          "[Dealer] [varchar](200) NULL, " & _
                          "[Address] [varchar](500) NULL, " & _
                          "[Phone] [varchar](50) NULL, " & _
                          "[Mob] [varchar](50) NULL, " & _
                          "[Place] [varchar](200) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_DealerInfo_status]  DEFAULT (0), " & _
                          "	[fina_year] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates DEBITPRINT, whose slno is a nullable plain bigint that the caller fills. damt and
    ''' total sit beside camt and ctotal on the same row, and none of them has a default.
    ''' </summary>
    Public Function CreateDebitprint() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[DEBITPRINT]( " & _
                          "[slno] [bigint] NULL, " & _
                          "[ddate] [datetime] NULL, " & _
                          "[purpose] [varchar](500) NULL, " & _
                          "[type] [varchar](500) NULL, " & _
                          "[damt] [money] NULL, " & _
                          "[total] [money] NULL, " & _
                          "[camt] [money] NULL, " & _
                          "[ctotal] [money] NULL, " & _
                          "	[fina_year] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates DEMOTABLE with only a code string and fina_year, with no row identifier and no
    ''' defaults.
    ''' </summary>
    Public Function CreateDemotable() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[DEMOTABLE]( " & _
                          "[code] [varchar](500) NULL, " & _
                          "	[fina_year] [varchar](500) NULL " & _
                          ") ON [PRIMARY] ", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount

    End Function
    ''' <summary>
    ''' Creates DEPOSIT_BANK, where amt and status default to 0 through named DF_Deposit_Bank_
    ''' constraints. bank, branch and accno are free text, not references to BANKCREATION rows.
    ''' </summary>
    Public Function CreateDeposit_bank() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[DEPOSIT_BANK]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[id] [varchar](500) NULL, " & _
                          "[incharge] [varchar](500) NULL, " & _
                          "[ddate] [datetime] NULL, " & _
                          "[amt] [money] NULL CONSTRAINT [DF_Deposit_Bank_amt]  DEFAULT (0), " & _
                          "[bank] [varchar](500) NULL, " & _
                          "[branch] [varchar](500) NULL, " & _
                          "[accno] [varchar](500) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_Deposit_Bank_status]  DEFAULT (0), " & _
                          "	[fina_year] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates DUPLICATEBILLMASTER, a flat table with no IDENTITY column that holds header, line
    ''' and balance fields on each row. dis, mrp and actualamt use DEFAULT (0) without a constraint
    ''' name, so SQL Server names those defaults itself. Dropping or altering one of them means
    ''' looking up the generated name first. billno is varchar, SlNo is a plain nullable int, and
    ''' qty, nos and pcs are float.
    ''' </summary>
    Public Function CreateDuplicatebillmaster() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[DUPLICATEBILLMASTER]( " & _
                          "[billno] [varchar](50) NULL, " & _
                          "[invoiceno] [varchar](150) NULL, " & _
                          "[Caption] [varchar](900) NULL, " & _
                          "[name] [varchar](1500) NULL, " & _
                          "[company] [varchar](500) NULL, " & _
                          "[subcategory] [varchar](500) NULL, " & _
                          "[phone] [varchar](500) NULL, " & _
                          "[textile] [float] NULL, " & _
                          "[item] [varchar](500) NULL, " & _
                          "[qty] [float] NULL, " & _
                          "[nos] [float] NULL, " & _
                          "[pcs] [float] NULL, " & _
                          "[rate] [money] NULL, " & _
                          "[total] [money] NULL, " & _
                          "[oldbalance] [money] NULL, " & _
                          "[totalbalance] [money] NULL, " & _
                          "[netbalance] [money] NULL, " & _
                          "[paidamt] [money] NULL, " & _
                          "[subtotal] [money] NULL, " & _
                          "[taxamt] [money] NULL, " & _
                          "[granttotal] [money] NULL, " & _
                          "[dis] [money] NULL DEFAULT (0), " & _
                          "[mrp] [money] NULL DEFAULT (0), " & _
                          "[actualamt] [money] NULL DEFAULT (0), " & _
                          "	[fina_year] [varchar](500) NULL,[cashreceived] [money] NULL,[change] [money] NULL, " & _
                          "[roundoff] [float] NULL,[decno] int null,[billdate] DateTime null,[SlNo] Int null,[num2words] [varchar](500) null " & _
                        ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates FORM8B_BILLMASTER, which has an IDENTITY Bill_sl_no and a separate int slno that the
    ''' caller fills. cusname, cuscst and cusaddress are varchar(50), so under the default
    ''' ANSI_WARNINGS setting an address longer than 50 characters makes the INSERT fail rather than
    ''' being shortened.
    ''' </summary>
    Public Function Createform8b_bilmaster() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[FORM8B_BILLMASTER]( " & _
                          "[Bill_sl_no] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[invoiceno] [varchar](50) NULL, " & _
                          "[cusname] [varchar](50) NULL, " & _
                          "[cuscst] [varchar](50) NULL, " & _
                          "[cusaddress] [varchar](50) NULL, " & _
                          "[sdate] [datetime] NULL, " & _
                          "[slno] [int] NULL, " & _
                          "[manufacturer] [varchar](50) NULL, " & _
                          "[model] [varchar](50) NULL, " & _
                          "[meslno] [varchar](50) NULL, " & _
                          "[capacity] [int] NULL, " & _
                          "[guaranty] [int] NULL, " & _
                          "[price] [money] NULL, " & _
                          "[taxper] [float] NULL, " & _
                          "[tax] [float] NULL, " & _
                          "[netvalue] [money] NULL, " & _
                          "[stampdate] [datetime] NULL, " & _
                          "[taxamountt] [money] NULL, " & _
                          "[cess] [float] NULL, " & _
                          "[total] [money] NULL, " & _
                          "[discount] [money] NULL, " & _
                          "[granttotal] [money] NULL, " & _
                          "[paidamount] [money] NULL, " & _
                          "[netamount] [money] NULL, " & _
                          "[balamount] [money] NULL, " & _
                          "	[fina_year] [varchar](500) NULL " & _
                           ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates GENERALPRINT, where slno2 is bigint NOT NULL with no IDENTITY and no default, so
    ''' every INSERT must supply it or the statement fails. Each row holds the client fields and the
    ''' fdate/tdate range next to one line's gdate, distributor, purpose2 and amt2.
    ''' </summary>
    Public Function Creategeneralprint() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[GENERALPRINT]( " & _
                          "[slno2] [bigint] NOT NULL, " & _
                          "[gdate] [datetime] NULL, " & _
                          "[distributor] [varchar](500) NULL, " & _
                          "[purpose2] [varchar](500) NULL, " & _
                          "[amt2] [money] NULL, " & _
                          "[total2] [money] NULL, " & _
                          "[clientid] [varchar](500) NULL, " & _
                          "[clientname] [varchar](500) NULL, " & _
                          "[site] [varchar](500) NULL, " & _
                          "[fdate] [datetime] NULL, " & _
                          "[tdate] [datetime] NULL, " & _
                          "	[fina_year] [varchar](500) NULL " & _
                            ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Creates INCOMEPRINT, laid out like GENERALPRINT: slno3 is a required bigint with no IDENTITY
    ''' or default, and each row repeats the client and fdate/tdate fields beside its line values.
    ''' misc is float while the amounts are money, so an expression multiplying a money column by
    ''' misc yields float; for example, 1000.00 * 2.5 gives 2500 as a float.
    ''' </summary>
    Public Function Createincomeprint() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[INCOMEPRINT]( " & _
                          "[slno3] [bigint] NOT NULL, " & _
                          "[idate] [datetime] NULL, " & _
                          "[purpose3] [varchar](500) NULL, " & _
                          "[amount3] [money] NULL, " & _
                          "[inctotal] [money] NULL, " & _
                          "[misc] [float] NULL, " & _
                          "[grandtotal] [money] NULL, " & _
                          "[totalexp] [money] NULL, " & _
                          "[miscamt] [money] NULL, " & _
                          "[Balance] [money] NULL, " & _
                          "[clientid] [varchar](500) NULL, " & _
                          "[clientname] [varchar](500) NULL, " & _
                          "[site] [varchar](500) NULL, " & _
                          "[fdate] [datetime] NULL, " & _
                          "[tdate] [datetime] NULL, " & _
                          "	[fina_year] [varchar](500) NULL " & _
                            ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function

#End Region

End Class
