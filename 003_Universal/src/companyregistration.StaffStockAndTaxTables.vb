' Builds the schema of a new company database one table at a time. Each function joins string
' fragments into a single CREATE TABLE statement, runs it through a SqlCommand bound to the shared
' con1 connection and the tabletrans transaction, and returns what ExecuteNonQuery reports. No
' statement declares a primary or foreign key, so the functions can run in any order. Each can
' succeed only once per database, because creating an existing table or named constraint makes SQL
' Server raise an error that SqlClient throws as a SqlException. Every command is enlisted in
' tabletrans, so the tables become permanent only when that transaction commits, and a rollback
' removes all of them together.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Partial Public Class companyregistration
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Creates the staff attendance table and returns the ExecuteNonQuery result, which is -1 for a
    ''' CREATE TABLE rather than a row count. A caller therefore cannot tell success from the
    ''' number, and a failure arrives as a SqlException instead.
    ''' </summary>
    Function Createstaff_attendance() As Integer
        Dim comm As SqlCommand
        ' i starts at 0 but is overwritten by the execute call before the return, so 0 never comes
        ' back; the function either returns the server's value or throws.
        Dim i As Integer = 0
        ' UCase upper-cases the whole statement, identifiers included, so the objects are created
        ' as STAFF_ATTENDANCE, ID, DATE, EMP_ID, STATUS, REMARKS and DF_STAFF_ATTENDANCE_STATUS.
        ' On a case-sensitive collation, later queries must use those upper-case names. date,
        ' emp_id and Remarks are NOT NULL with no default, so every insert must supply them; only
        ' status falls back to 0. No key is declared, so the same emp_id can be recorded twice for
        ' one date.
        comm = New SqlCommand(UCase("CREATE TABLE [dbo].[Staff_Attendance](" & _
                                    "[id] [int] IDENTITY(1,1) NOT NULL," & _
                                    "[date] [datetime] NOT NULL," & _
                                    "[emp_id] [varchar](50)  NOT NULL," & _
                                    "[status] [bit] NOT NULL CONSTRAINT [DF_Staff_Attendance_status]  DEFAULT ((0))," & _
                                    "[Remarks] [varchar](500) NOT NULL" & _
                                    ") ON [PRIMARY]"), con1, tabletrans)
        ' tabletrans is passed because SqlClient refuses to run a command on a connection with a
        ' pending local transaction unless the command carries that transaction; without it this
        ' line would throw InvalidOperationException.
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates the staff salary table. Every column except ID and sal_advance accepts NULL, so a
    ''' row can be inserted with only EMP_ID and PAIDAMT given, leaving the bank fields empty.
    ''' </summary>
    Function Createstaff_salary() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' Like the attendance table, this text goes through UCase, so sal_advance, sal_fromdate
        ' and sal_todate become SAL_ADVANCE, SAL_FROMDATE and SAL_TODATE. The DEFAULT ('') on
        ' REMARKS is unaffected because it holds no letters, but a future default such as ('No')
        ' would be stored as 'NO'. The defaults here are unnamed and get system-generated
        ' constraint names, so they cannot clash with another table's named constraints.
        comm = New SqlCommand(UCase("CREATE TABLE [dbo].[STAFF_SALARY](" & _
                                    "[ID] [int] IDENTITY(1,1) NOT NULL," & _
                                    "[ENTRY_NO] [varchar](50)  NULL," & _
                                    "[ENTRY_DATE] [datetime] NULL," & _
                                    "[EMP_ID] [varchar](50)   NULL," & _
                                    "[NOOFDAYS] [varchar](50)   NULL," & _
                                    "[EXTRA] [numeric](18, 2) NULL," & _
                                    "[ADVANCE] [numeric](18, 2) NULL," & _
                                    "[PAIDAMT] [numeric](18, 2) NULL," & _
                                    "[MODE] [varchar](50)   NULL," & _
                                    "[BANK] [varchar](100)   NULL," & _
                                    "[BRANCH] [varchar](100)   NULL," & _
                                    "[ACC] [varchar](100)   NULL," & _
                                    "[CHEQUE] [varchar](100)   NULL," & _
                                    "[CASH] [numeric](18, 2) NULL," & _
                                    "[BANK_AMT] [numeric](18, 2) NULL," & _
                                    "[PASS_CHEQUE] [bit] NULL DEFAULT ((0))," & _
                                    "[CANCEL_CHEQUE] [bit] NULL DEFAULT ((0))," & _
                                    "[REMARKS] [varchar](500) NULL DEFAULT ('')," & _
                                    "[CH_DATE] [datetime] NULL," & _
                                    "[sal_advance] [bit] NOT NULL DEFAULT ((0))," & _
                                    "[sal_fromdate] [datetime] NULL," & _
                                    "[sal_todate] [datetime] NULL" & _
                                    ") ON [PRIMARY]"), con1, tabletrans)
        ' EXTRA, ADVANCE, PAIDAMT, CASH and BANK_AMT are numeric(18, 2), so a value of 1250.456 is
        ' stored as 1250.46. NOOFDAYS is varchar, so it compares as text: '10' sorts before '9'
        ' unless converted.
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates the staff register table. Every column is NOT NULL and only sal_wage has a default
    ''' (0), so an insert must give emp_id, name, doj, qualification, address, phone, designation
    ''' and amount.
    ''' </summary>
    Function Create_Staff_Master() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' UCase turns this into STAFF_MASTER with an EMP_ID column. That column matches EMP_ID in
        ' STAFF_SALARY and STAFF_ATTENDANCE only by name: no foreign key links them, and emp_id is
        ' not declared unique. amount is float, an approximate type, unlike the numeric(18, 2)
        ' amounts of STAFF_SALARY, so 0.1 + 0.2 need not compare equal to 0.3.
        comm = New SqlCommand(UCase("CREATE TABLE [dbo].[Staff_master](" & _
                                    "[id] [int] IDENTITY(1,1) NOT NULL," & _
                                    "[emp_id] [varchar](50)  NOT NULL," & _
                                    "[name] [varchar](500) NOT NULL," & _
                                    "[doj] [datetime] NOT NULL," & _
                                    "[qualification] [varchar](50) NOT NULL," & _
                                    "[address] [varchar](500) NOT NULL," & _
                                    "[phone] [varchar](50) NOT NULL," & _
                                    "[designation] [varchar](50) NOT NULL," & _
                                    "[sal_wage] [bit] NOT NULL CONSTRAINT [DF_Staff_master_sal_wage]  DEFAULT ((0))," & _
                                    "[amount] [float] NOT NULL" & _
                                    ") ON [PRIMARY]"), con1, tabletrans)
        ' The DEFAULT constraint name DF_STAFF_MASTER_SAL_WAGE must be unique in the database,
        ' just like a table name, so reusing it for another table would make that table's creation
        ' fail.
        i = comm.ExecuteNonQuery()
        Return i
    End Function

    ''' <summary>
    ''' Creates STOCKREPORT, the widest stock table here. This statement is not passed through
    ''' UCase, so mixed-case names such as ItemCode, dupqty and landing_cost keep exactly the case
    ''' written.
    ''' </summary>
    Function CreateStockReport() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' slno is a bigint IDENTITY(1,1) marked NOT FOR REPLICATION, so ordinary inserts get 1, 2,
        ' 3 and so on, while rows inserted by a replication agent keep the slno they bring. CGST
        ' and SGST are NOT NULL with default 0: leaving them out stores 0, but inserting an
        ' explicit NULL fails. companyname, Ex_duty and OrderNo state neither NULL nor NOT NULL,
        ' so their nullability follows the session and database defaults. The tab before
        ' [fina_year] is ordinary whitespace to SQL Server.
        comm = New SqlCommand("CREATE TABLE [dbo].[STOCKREPORT](" & _
                              "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL," & _
                              "[ItemCode] [varchar](500) NULL," & _
                              "[company] [varchar](500) NULL," & _
                              "[Item] [varchar](200) NULL," & _
                              "[qty] [float] NULL," & _
                              "[rack] [varchar](500) NULL," & _
                              "[status] [bit] NULL CONSTRAINT [DF_StockReport_status]  DEFAULT (0)," & _
                              "[dupqty] [float] NULL CONSTRAINT [DF__stockrepo__dupqt__5CD6CB2B]  DEFAULT (0)," & _
                              "[tax] [float] NULL," & _
                              "[s_price] [money] NULL CONSTRAINT [DF_StockReport_s_price]  DEFAULT (0)," & _
                              "[w_s_price] [money] NULL CONSTRAINT [DF_StockReport_w_s_price]  DEFAULT (0)," & _
                              "[p_price] [money] NULL CONSTRAINT [DF_StockReport_p_price]  DEFAULT (0)," & _
                              "[ventor] [varchar](500) NULL," & _
                              "[batchcode] [varchar](500) NULL," & _
                              "[category] [varchar](500) NULL," & _
                              "[subcategory] [varchar](500) NULL," & _
                              "[comm] [float] NULL," & _
                              "[wcomm] [float] NULL," & _
                              "[discountper] [float] NULL ," & _
                              "[mrp] [money] NULL CONSTRAINT [DF_StockReport_mrp]  DEFAULT (0)," & _
                              "[stockstatus] [bit] NULL CONSTRAINT [DF_StockReport_stockstatus]  DEFAULT (0)," & _
                              "[barcode] [varchar](500) NULL," & _
                              "	[fina_year] [varchar](500) NULL," & _
                              "[Uid] [varchar](550)  NULL," & _
                              "[macid] [varchar](550)  NULL," & _
                              "[companyname] [varchar](700)," & _
                              "[id] [varchar](200) NULL," & _
                              "[OnlineOrder] [float] NULL CONSTRAINT [DF_STOCKREPORT_OnlineOrder]  DEFAULT ((0))," & _
                              "[expirydate] [datetime] NULL," & _
                              "[PRate] [float] NULL CONSTRAINT [DF_STOCKREPORT_PRATE]  DEFAULT ((0))," & _
                              "[Ex_duty][float] default(0)," & _
                              "[OrderNo][varchar](50) default('')," & _
                              "[state] [varchar](500) NULL," & _
                              "[CGST] [float] NOT NULL CONSTRAINT [DF_StockReport_CGST] DEFAULT (0)," & _
                              "[SGST] [float] NOT NULL CONSTRAINT [DF_StockReport_SGST] DEFAULT (0)," & _
                              "[computer_slno] [varchar](150) NULL," & _
                              "[landing_cost] [money] NULL CONSTRAINT [DF_StockReport_landing_cost]  DEFAULT (0)" & _
                              ") ON [PRIMARY]", con1, tabletrans)

        ' s_price, w_s_price, p_price, mrp and landing_cost are money, which keeps four decimal
        ' places, while qty, tax, CGST, SGST and PRate are float. Mixing the two in arithmetic
        ' yields float results.
        i = comm.ExecuteNonQuery()
        Return i
    End Function

    ''' <summary>
    ''' Creates the detail table for stock transfers. It and STOCKTRANSFERMASTER both have a text id
    ''' column, but neither table declares it unique or as a key, so nothing stops many detail rows
    ''' from sharing one id or pointing at an id that has no master row.
    ''' </summary>
    Function CreateStocktransferdetails() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' Each fragment ends with the comma that separates it from the next column, and the last
        ' fragment has none. Adding a column after itemcode therefore also means adding a comma to
        ' that fragment, or SQL Server rejects the whole statement.
        comm = New SqlCommand("CREATE TABLE [dbo].[STOCKTRANSFERDETAILS](" & _
                              "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL," & _
                              "[id] [varchar](500) NULL," & _
                              "[company] [varchar](500) NULL," & _
                              "[item] [varchar](500) NULL," & _
                              "[subcategory] [varchar](500) NULL," & _
                              "[bcode] [varchar](500) NULL," & _
                              "[qty] [float] NULL," & _
                              "[rack] [varchar](500) NULL," & _
                              "[status] [bit] NULL CONSTRAINT [DF_Stocktransferdetails_status]  DEFAULT (0)," & _
                              "[tdate] [datetime] NULL," & _
                              "	[fina_year] [varchar](500) NULL," & _
                              "[taxper] [float] NULL," & _
                              "	[itemcode] [varchar](500) NULL" & _
                              ") ON [PRIMARY]", con1, tabletrans)
        ' taxper is a nullable float with no default, so a row that omits it stores NULL, not 0,
        ' and any sum over it skips that row.
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates the stock transfer header table. status defaults to 0, while trans_date has no
    ''' default, so a header inserted without a date stores NULL there.
    ''' </summary>
    Function CreateStockTransferMaster() As Integer

        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' state is varchar(500) here, whereas VENDORCREATION declares a column of the same name as
        ' bit, so values cannot be copied between the two without conversion.
        comm = New SqlCommand("CREATE TABLE [dbo].[STOCKTRANSFERMASTER](" & _
                              "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL," & _
                              "[id] [varchar](500) NULL," & _
                              "[purpose] [varchar](500) NULL," & _
                              "[trans_date] [datetime] NULL," & _
                              "[status] [bit] NULL CONSTRAINT [DF_StockTransferMaster_status]  DEFAULT (0)," & _
                              "[state] [varchar](500) NULL," & _
                              "[fina_year] [varchar](500) NULL" & _
                              ") ON [PRIMARY]", con1, tabletrans)
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates STOCKVALUEPRINT. Unlike most tables in this file, its slno identity is not marked
    ''' NOT FOR REPLICATION.
    ''' </summary>
    Function Createstockvalueprint() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' stockvalue and totalstockvalue are plain money columns, not computed columns, so the
        ' database derives nothing from qty and up; whatever is inserted is stored as given.
        ' caption is varchar(5000), within the 8000 limit for a sized varchar; anything wider
        ' would need varchar(max).
        comm = New SqlCommand("CREATE TABLE [dbo].[STOCKVALUEPRINT](" & _
                              "[slno] [bigint] IDENTITY(1,1) NOT NULL," & _
                              "[company] [varchar](500) NULL," & _
                              "[subcategory] [varchar](500) NULL," & _
                              "[category] [varchar](500) NULL," & _
                              "[item] [varchar](500) NULL," & _
                              "[qty] [float] NULL," & _
                              "[up] [money] NULL," & _
                              "[stockvalue] [money] NULL," & _
                              "[totalstockvalue] [money] NULL," & _
                              "[batchcode] [varchar](500) NULL," & _
                              "[ccompany] [varchar](500) NULL," & _
                              "[caption] [varchar](5000) NULL," & _
                              "[caddress] [varchar](1000) NULL," & _
                              "[cphone] [varchar](500) NULL," & _
                              "[cmobile] [varchar](500) NULL," & _
                              "	[fina_year] [varchar](500) NULL" & _
                              ") ON [PRIMARY]" _
                              , con1, tabletrans)
        ' The closing line continuation places the connection and transaction arguments on their
        ' own line; they are still the second and third arguments of the same SqlCommand
        ' constructor.
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates SUNDRY_DETAILS. creditlimit, sstatus and status default to 0, but bal has no
    ''' default, so a new row that omits bal stores NULL, and bal + 100 on that row also yields NULL
    ''' rather than 100.
    ''' </summary>
    Function Createsundry_details() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' Two bit flags, sstatus and status, each carry their own named default
        ' (DF_sundry_details_sstatus and DF_sundry_details_status). Renaming either constraint
        ' must keep the name unique across the database.
        comm = New SqlCommand("CREATE TABLE [dbo].[SUNDRY_DETAILS](" & _
                              "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL," & _
                              "[name] [varchar](1000) NULL," & _
                              "[bal] [money] NULL," & _
                              "[creditlimit] [money] NULL CONSTRAINT [DF_SUNDRY_DETAILS_creditlimit]  DEFAULT ((0))," & _
                              "[type] [varchar](50) NULL," & _
                              "[id] [varchar](50) NULL," & _
                              "[sstatus] [bit] NULL CONSTRAINT [DF_sundry_details_sstatus]  DEFAULT (0)," & _
                              "[status] [bit] NULL CONSTRAINT [DF_sundry_details_status]  DEFAULT (0)," & _
                              "[clientid] [varchar](50) NULL," & _
                              "[clientname] [varchar](500) NULL," & _
                              "[site] [varchar](500) NULL," & _
                              "	[fina_year] [varchar](500) NULL" & _
                              ") ON [PRIMARY]" _
                              , con1, tabletrans)
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates SUNDRYPRINT, a three-column name/balance table with a fina_year tag. None of its
    ''' columns has a default, so anything left out of an insert is NULL.
    ''' </summary>
    Function Createsundryprint() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        comm = New SqlCommand("CREATE TABLE [dbo].[SUNDRYPRINT](" & _
                              "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL," & _
                              "[name] [varchar](500) NULL," & _
                              "[balance] [money] NULL," & _
                              "	[fina_year] [varchar](500) NULL" & _
                              ") ON [PRIMARY]", con1, tabletrans)
        ' If SUNDRYPRINT already exists, this throws a SqlException and the rest of the work in
        ' tabletrans is left for the caller to commit or roll back.
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates SUNDRYPRINTING. name here is varchar(300), narrower than the 500 in SUNDRYPRINT, so
    ''' copying a 400-character name into this table fails with a truncation error instead of being
    ''' cut short.
    ''' </summary>
    Function Createsundryprinting() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        comm = New SqlCommand("CREATE TABLE [dbo].[SUNDRYPRINTING](" & _
                              "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL," & _
                              "[name] [varchar](300) NULL," & _
                              "[amt] [money] NULL," & _
                              "	[fina_year] [varchar](500) NULL" & _
                              ") ON [PRIMARY]", con1, tabletrans)
        ' The returned value is -1 for this DDL, the same as from every other function here, so it
        ' carries no table-specific information.
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates TAXPRINT, which stores purchase amounts in fixed pairs of columns named pur_at_ and
    ''' input_at_ with suffixes 13, 5 and 1, plus pur_at_0 with no input_at_0 partner. Supporting
    ''' another suffix therefore means adding columns to this statement.
    ''' </summary>
    Function CreateTaxPrint() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' tin is varchar(5000) while cst is varchar(500); both are nullable with no default.
        ' discount and fright are money with no default, so rows that omit them hold NULL.
        comm = New SqlCommand("CREATE TABLE [dbo].[TAXPRINT](" & _
                              "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL," & _
                              "[invoiceno] [varchar](500) NULL," & _
                              "[dealer] [varchar](500) NULL," & _
                              "[gtotal] [money] NULL," & _
                              "[pur_at_13] [money] NULL," & _
                              "[input_at_13] [money] NULL," & _
                              "[discount] [money] NULL," & _
                              "[fright] [money] NULL," & _
                              "[pur_at_5] [money] NULL," & _
                              "[input_at_5] [money] NULL," & _
                              "[pur_at_0] [money] NULL," & _
                              "[pur_at_1] [money] NULL," & _
                              "[input_at_1] [money] NULL," & _
                              "[pdate] [datetime] NULL," & _
                              "[tin] [varchar](5000) NULL," & _
                              "[cst] [varchar](500) NULL," & _
                              "	[fina_year] [varchar](500) NULL" & _
                              ") ON [PRIMARY]" _
                             , con1, tabletrans)
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates TAXSEARCH_PRINTING. pno, invoiceno, dealer, company and item are only varchar(50),
    ''' narrower than the 500-character company and item columns of STOCKREPORT, so copying a
    ''' 60-character item name in raises a truncation error.
    ''' </summary>
    Function Createtaxsearch_printing() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' status is the only column with a default (0). taxamt and total are independent money
        ' columns; the table does not check that taxamt is at most total.
        comm = New SqlCommand("CREATE TABLE [dbo].[TAXSEARCH_PRINTING](" & _
                              "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL," & _
                              "[pno] [varchar](50) NULL," & _
                              "[pdate] [datetime] NULL," & _
                              "[invoiceno] [varchar](50) NULL," & _
                              "[dealer] [varchar](50) NULL," & _
                              "[company] [varchar](50) NULL," & _
                              "[item] [varchar](50) NULL," & _
                              "[taxamt] [money] NULL," & _
                              "[total] [money] NULL," & _
                              "[status] [bit] NULL CONSTRAINT [DF_taxsearch_printing_status]  DEFAULT (0)," & _
                              "	[fina_year] [varchar](500) NULL" & _
                              ") ON [PRIMARY]", con1, tabletrans)
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates TAXSETTINGS with both an fyear and a fina_year column, each varchar(500) and
    ''' nullable; the DDL imposes no rule relating them. tax and cess are float with no default.
    ''' </summary>
    Function CreateTaxSettings() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        comm = New SqlCommand("CREATE TABLE [dbo].[TAXSETTINGS](" & _
                              "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL," & _
                              "[fyear] [varchar](500) NULL," & _
                              "[tax] [float] NULL," & _
                              "[cess] [float] NULL," & _
                              "[status] [bit] NULL CONSTRAINT [DF_TaxSettings_status]  DEFAULT (0)," & _
                              "	[fina_year] [varchar](500) NULL" & _
                              ") ON [PRIMARY]", con1, tabletrans)
        ' Creating this table inside tabletrans means its absence after a rolled-back transaction
        ' is expected, not an error in this function.
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates TRANSCATIONHISTORY; queries must use the table name exactly as spelled here.
    ''' withdraw, invest and balance each default to 0, so inserting only invest = 500 stores
    ''' withdraw 0 and balance 0, because balance is a stored column and not computed from the other
    ''' two.
    ''' </summary>
    Function CreateTranscationHistory() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' transid, bid and payid are varchar(300) with no uniqueness, so two rows with the same
        ' transid are both accepted.
        comm = New SqlCommand("CREATE TABLE [dbo].[TRANSCATIONHISTORY](" & _
                              "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL," & _
                              "[transid] [varchar](300) NULL," & _
                              "[bid] [varchar](300) NULL," & _
                              "[bank] [varchar](300) NULL," & _
                              "[branch] [varchar](300) NULL," & _
                              "[transdate] [datetime] NULL," & _
                              "[acno] [varchar](300) NULL," & _
                              "[withdraw] [money] NULL CONSTRAINT [DF_TranscationHistory_withdraw]  DEFAULT (0)," & _
                              "[invest] [money] NULL CONSTRAINT [DF_TranscationHistory_invest]  DEFAULT (0)," & _
                              "[balance] [money] NULL CONSTRAINT [DF_TranscationHistory_balance]  DEFAULT (0)," & _
                              "[payid] [varchar](300) NULL," & _
                              "[status] [bit] NULL CONSTRAINT [DF_TranscationHistory_status]  DEFAULT (0)," & _
                              "[particular] [varchar](500) NULL," & _
                              "	[fina_year] [varchar](500) NULL" & _
                              ") ON [PRIMARY]", con1, tabletrans)
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates VENDORCLIENTPRINT. Billno is bigint here, while purchaseaccountBill holds billno as
    ''' varchar(250), so a bill number containing letters cannot be stored in this table. billamt
    ''' and paidamt default to 0.
    ''' </summary>
    Function CreateVendorclientprint() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' The named defaults DF_Vendorclientprint_billamt and DF_Vendorclientprint_paidamt are
        ' created together with the table, so the table and both constraints either all exist
        ' after this runs or, if the statement fails, none do.
        comm = New SqlCommand("CREATE TABLE [dbo].[VENDORCLIENTPRINT](" & _
                              "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL," & _
                              "[clientid] [varchar](200) NULL," & _
                              "[clientname] [varchar](200) NULL," & _
                              "[Billno] [bigint] NULL," & _
                              "[billamt] [money] NULL CONSTRAINT [DF_Vendorclientprint_billamt]  DEFAULT (0)," & _
                              "[paidamt] [money] NULL CONSTRAINT [DF_Vendorclientprint_paidamt]  DEFAULT (0)," & _
                              "[vendor] [varchar](300) NULL," & _
                              "[site] [varchar](300) NULL," & _
                              "[billdate] [datetime] NULL," & _
                              "	[fina_year] [varchar](500) NULL" & _
                              ") ON [PRIMARY]", con1, tabletrans)
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates VENDORCREATION. amt, status and state default to 0, and state is a bit here rather
    ''' than the varchar(500) used for state in STOCKREPORT and STOCKTRANSFERMASTER.
    ''' </summary>
    Function CreateVendorCreation() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' vendorid and vendor are separate nullable varchar(500) columns with no uniqueness, so
        ' the table accepts two rows with the same vendorid.
        comm = New SqlCommand("CREATE TABLE [dbo].[VENDORCREATION](" & _
                              "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL," & _
                              "[vendorid] [varchar](500) NULL," & _
                              "[vendor] [varchar](500) NULL," & _
                              "[phone] [varchar](300) NULL," & _
                              "[address] [varchar](500) NULL," & _
                              "[jdate] [datetime] NULL," & _
                              "[amt] [money] NULL CONSTRAINT [DF_VendorCreation_amt]  DEFAULT (0)," & _
                              "[status] [bit] NULL CONSTRAINT [DF_VendorCreation_status]  DEFAULT (0)," & _
                              "[state] [bit] NULL CONSTRAINT [DF_VendorCreation_state]  DEFAULT (0)," & _
                              "[type] [varchar](300) NULL," & _
                              "	[fina_year] [varchar](500) NULL" & _
                              ") ON [PRIMARY]", con1, tabletrans)
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates VENDORPRINT. Its columns are written Vendor and Amt with capitals; under a
    ''' case-insensitive collation vendor and amt refer to them as well, but under a case-sensitive
    ''' one they do not.
    ''' </summary>
    Function Createvendorprint() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' Only status has a default (0). Amt and tot are nullable money columns with no default,
        ' so tot is not derived from Amt.
        comm = New SqlCommand("CREATE TABLE [dbo].[VENDORPRINT](" & _
                              "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL," & _
                              "[Vendor] [varchar](500) NULL," & _
                              "[Amt] [money] NULL," & _
                              "[status] [bit] NULL CONSTRAINT [DF_vendorprint_status]  DEFAULT (0)," & _
                              "[tot] [money] NULL," & _
                              "[type] [varchar](300) NULL," & _
                              "	[fina_year] [varchar](500) NULL" & _
                              ") ON [PRIMARY]", con1, tabletrans)
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates WITHDRAW. Five bit flags (checkstate, chequestatus, status, bankstate, cancelstate)
    ''' and two money columns (amount, chamt) default to 0, so inserting just id, amount 1000 and
    ''' mode leaves all five flags at 0 and chamt at 0.
    ''' </summary>
    Function Createwithdraw() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' wdate and chdate are nullable datetimes with no default, so a row without a cheque keeps
        ' chdate NULL. Every named default follows the DF_withdraw_ pattern, and each name must
        ' stay unique in the database.
        comm = New SqlCommand("CREATE TABLE [dbo].[WITHDRAW](" & _
                              "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL," & _
                              "[id] [varchar](500) NULL," & _
                              "[purpose] [varchar](500) NULL," & _
                              "[incharge] [varchar](500) NULL," & _
                              "[bname] [varchar](500) NULL," & _
                              "[accno] [varchar](500) NULL," & _
                              "[checkstate] [bit] NULL CONSTRAINT [DF_withdraw_checkstate]  DEFAULT (0)," & _
                              "[chequestatus] [bit] NULL CONSTRAINT [DF_withdraw_chequestatus]  DEFAULT (0)," & _
                              "[state] [varchar](500) NULL," & _
                              "[mode] [varchar](500) NULL," & _
                              "[wdate] [datetime] NULL," & _
                              "[chno] [varchar](500) NULL," & _
                              "[chdate] [datetime] NULL," & _
                              "[amount] [money] NULL CONSTRAINT [DF_withdraw_amount]  DEFAULT (0)," & _
                              "[status] [bit] NULL CONSTRAINT [DF_withdraw_status]  DEFAULT (0)," & _
                              "[chamt] [money] NULL CONSTRAINT [DF_withdraw_chamt]  DEFAULT (0)," & _
                              "[place] [varchar](500) NULL," & _
                              "[paymode] [varchar](500) NULL," & _
                              "[bankstate] [bit] NULL CONSTRAINT [DF_withdraw_bankstate]  DEFAULT (0)," & _
                              "[cancelstate] [bit] NULL CONSTRAINT [DF_withdraw_cancelstate]  DEFAULT (0)," & _
                              "	[fina_year] [varchar](500) NULL" & _
                              ") ON [PRIMARY]", con1, tabletrans)
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates the Activation table, where each feature flag is text in varchar(50) rather than a
    ''' bit. Inserting a row that gives only Role yields 'No' for BankCreation through
    ''' ReceiptEntryReport and for usercreation and userPrivilageSet, 'Yes' for Itemmaster through
    ''' Report and for stockreport, 0 for status, and NULL for accounts through balancesheet, which
    ''' have no default.
    ''' </summary>
    Function CreateActivation() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' Because the flags are text, a comparison with 'Yes' is false for NULL, and on a
        ' case-sensitive collation it is also false for 'yes'. Each named default follows
        ' DF_Activation_ plus the column name, so a new flag column needs its own constraint name;
        ' reusing one fails the whole statement.
        comm = New SqlCommand("CREATE TABLE [dbo].[Activation](" & _
                              "[Slno] [bigint] IDENTITY(1,1) NOT NULL," & _
                              "[BankCreation] [varchar](50)  NULL CONSTRAINT [DF_Activation_BankCreation]  DEFAULT ('No')," & _
                              "[PurchaseAccount] [varchar](50)  NULL CONSTRAINT [DF_Activation_PurchaseAccount]  DEFAULT ('No')," & _
                              "[SundryCreditor] [varchar](50)  NULL CONSTRAINT [DF_Activation_SundryCreditor]  DEFAULT ('No')," & _
                              "[PurchaseAccountsbyBillNo] [varchar](50)  NULL CONSTRAINT [DF_Activation_PurchaseAccountsbyBillNo]  DEFAULT ('No')," & _
                              "[TaxSearch] [varchar](50)  NULL CONSTRAINT [DF_Activation_TaxSearch]  DEFAULT ('No')," & _
                              "[sundrydetailstransfer] [varchar](50)  NULL CONSTRAINT [DF_Activation_sundrydetailstransfer]  DEFAULT ('No')," & _
                              "[ChequeDetailspuchase] [varchar](50)  NULL CONSTRAINT [DF_Activation_ChequeDetailspuchase]  DEFAULT ('No')," & _
                              "[OtherStationStock] [varchar](50)  NULL CONSTRAINT [DF_Activation_OtherStationStock]  DEFAULT ('No')," & _
                              "[ItemStockReport] [varchar](50)  NULL CONSTRAINT [DF_Activation_ItemStockReport]  DEFAULT ('No')," & _
                              "[SalesAccounts] [varchar](50)  NULL CONSTRAINT [DF_Activation_SalesAccounts]  DEFAULT ('No')," & _
                              "[SundryDebtors] [varchar](50)  NULL CONSTRAINT [DF_Activation_SundryDebtors]  DEFAULT ('No')," & _
                              "[SalesAccountsByBillno] [varchar](50)  NULL CONSTRAINT [DF_Activation_SalesAccountsByBillno]  DEFAULT ('No')," & _
                              "[SearchByQuantity] [varchar](50)  NULL CONSTRAINT [DF_Activation_SearchByQuantity]  DEFAULT ('No')," & _
                              "[ChequeDetails] [varchar](50)  NULL CONSTRAINT [DF_Activation_ChequeDetails]  DEFAULT ('No')," & _
                              "[OtherStationEntry] [varchar](50)  NULL CONSTRAINT [DF_Activation_OtherStationEntry]  DEFAULT ('No')," & _
                              "[SalesTaxSearch] [varchar](50)  NULL CONSTRAINT [DF_Activation_SalesTaxSearch]  DEFAULT ('No')," & _
                              "[CashInHandEntry] [varchar](50)  NULL CONSTRAINT [DF_Activation_CashInHandEntry]  DEFAULT ('No')," & _
                              "[ReceiptEntry] [varchar](50)  NULL CONSTRAINT [DF_Activation_ReceiptEntry]  DEFAULT ('No')," & _
                              "[PaymentEntry] [varchar](50)  NULL CONSTRAINT [DF_Activation_PaymentEntry]  DEFAULT ('No')," & _
                              "[DepositForm] [varchar](50)  NULL CONSTRAINT [DF_Activation_DepositForm]  DEFAULT ('No')," & _
                              "[ChequeDetailstransaction] [varchar](50)  NULL CONSTRAINT [DF_Activation_ChequeDetailstransaction]  DEFAULT ('No')," & _
                              "[BouncedChequeList] [varchar](50)  NULL CONSTRAINT [DF_Activation_BouncedChequeList]  DEFAULT ('No')," & _
                              "[PassedChequeList] [varchar](50)  NULL CONSTRAINT [DF_Activation_PassedChequeList]  DEFAULT ('No')," & _
                              "[OtherstationReport] [varchar](50)  NULL CONSTRAINT [DF_Activation_OtherstationReport]  DEFAULT ('No')," & _
                              "[BankBalanceReport] [varchar](50)  NULL CONSTRAINT [DF_Activation_BankBalanceReport]  DEFAULT ('No')," & _
                              "[DepositReport] [varchar](50)  NULL CONSTRAINT [DF_Activation_DepositReport]  DEFAULT ('No')," & _
                              "[BankPassedCheque] [varchar](50)  NULL CONSTRAINT [DF_Activation_BankPassedCheque]  DEFAULT ('No')," & _
                              "[BankCancelledCheque] [varchar](50)  NULL CONSTRAINT [DF_Activation_BankCancelledCheque]  DEFAULT ('No')," & _
                              "[StatusReport] [varchar](50)  NULL CONSTRAINT [DF_Activation_StatusReport]  DEFAULT ('No')," & _
                              "[SalesReport] [varchar](50)  NULL CONSTRAINT [DF_Activation_SalesReport]  DEFAULT ('No')," & _
                              "[SalesSearchbyFormType] [varchar](50)  NULL CONSTRAINT [DF_Activation_SalesSearchbyFormType]  DEFAULT ('No')," & _
                              "[StockTransferReport] [varchar](50)  NULL CONSTRAINT [DF_Activation_StockTransferReport]  DEFAULT ('No')," & _
                              "[VendorReport] [varchar](50)  NULL CONSTRAINT [DF_Activation_VendorReport]  DEFAULT ('No')," & _
                              "[PaymentReport] [varchar](50)  NULL CONSTRAINT [DF_Activation_PaymentReport]  DEFAULT ('No')," & _
                              "[ReceiptEntryReport] [varchar](50)  NULL CONSTRAINT [DF_Activation_ReceiptEntryReport]  DEFAULT ('No')," & _
                              "[Itemmaster] [varchar](50)  NULL CONSTRAINT [DF_Activation_Itemmaster]  DEFAULT ('Yes')," & _
                              "[OpeningStock] [varchar](50)  NULL CONSTRAINT [DF_Activation_OpeningStock]  DEFAULT ('Yes')," & _
                              "[ItemPriceList] [varchar](50)  NULL CONSTRAINT [DF_Activation_ItemPriceList]  DEFAULT ('Yes')," & _
                              "[PurchaseEntry] [varchar](50)  NULL CONSTRAINT [DF_Activation_PurchaseEntry]  DEFAULT ('Yes')," & _
                              "[PurchaseReturn] [varchar](50)  NULL CONSTRAINT [DF_Activation_PurchaseReturn]  DEFAULT ('Yes')," & _
                              "[Purchasesearch] [varchar](50)  NULL CONSTRAINT [DF_Activation_Purchasesearch]  DEFAULT ('Yes')," & _
                              "[stockvalue] [varchar](50)  NULL CONSTRAINT [DF_Activation_stockvalue]  DEFAULT ('Yes')," & _
                              "[stocktransfer] [varchar](50)  NULL CONSTRAINT [DF_Activation_stocktransfer]  DEFAULT ('Yes')," & _
                              "[salesentry] [varchar](50)  NULL CONSTRAINT [DF_Activation_salesentry]  DEFAULT ('Yes')," & _
                              "[salesmodification] [varchar](50)  NULL CONSTRAINT [DF_Activation_salesmodification]  DEFAULT ('Yes')," & _
                              "[salesreturn] [varchar](50)  NULL CONSTRAINT [DF_Activation_salesreturn]  DEFAULT ('Yes')," & _
                              "[salessearch] [varchar](50)  NULL CONSTRAINT [DF_Activation_salessearch]  DEFAULT ('Yes')," & _
                              "[CreditDebitReport] [varchar](50)  NULL CONSTRAINT [DF_Activation_CreditDebitReport]  DEFAULT ('Yes')," & _
                              "[PurchaseReturnList] [varchar](50)  NULL CONSTRAINT [DF_Activation_PurchaseReturnList]  DEFAULT ('Yes')," & _
                              "[SalesReturnList] [varchar](50)  NULL CONSTRAINT [DF_Activation_SalesReturnList]  DEFAULT ('Yes')," & _
                              "[CashBalanceReport] [varchar](50)  NULL CONSTRAINT [DF_Activation_CashBalanceReport]  DEFAULT ('Yes')," & _
                              "[FastMovingItem] [varchar](50)  NULL CONSTRAINT [DF_Activation_FastMovingItem]  DEFAULT ('Yes')," & _
                              "[Master] [varchar](50)  NULL CONSTRAINT [DF_Activation_Master]  DEFAULT ('Yes')," & _
                              "[Stock] [varchar](50)  NULL CONSTRAINT [DF_Activation_Stock]  DEFAULT ('Yes')," & _
                              "[Sales] [varchar](50)  NULL CONSTRAINT [DF_Activation_Sales]  DEFAULT ('Yes')," & _
                              "[purchase] [varchar](50)  NULL CONSTRAINT [DF_Activation_purchase]  DEFAULT ('Yes')," & _
                              "[transactionmenu] [varchar](50)  NULL CONSTRAINT [DF_Activation_transactionmenu]  DEFAULT ('Yes')," & _
                              "[Report] [varchar](50)  NULL CONSTRAINT [DF_Activation_Report]  DEFAULT ('Yes')," & _
                              "[status] [bit] NULL CONSTRAINT [DF_Activation_status]  DEFAULT ((0))," & _
                              "[stockreport] [varchar](50)  NULL CONSTRAINT [DF_Activation_stockreport]  DEFAULT ('Yes')," & _
                              "[accounts] [varchar](50)  NULL," & _
                              "[trailbalance] [varchar](50)  NULL," & _
                              "[profitlossaccount] [varchar](50)  NULL," & _
                              "[receiptpaymentaccount] [varchar](50)  NULL," & _
                              "[incomeandexpaccount] [varchar](50)  NULL," & _
                              "[balancesheet] [varchar](50)  NULL, " & _
                              "[Role] [varchar](550)  NULL," & _
                              "[usercreation] [varchar](50)  NULL CONSTRAINT [DF_Activation_usercreation]  DEFAULT ('No')," & _
                              "[userPrivilageSet] [varchar](50)  NULL CONSTRAINT [DF_Activation_userPrivilageSet]  DEFAULT ('No')" & _
                              ") ON [PRIMARY]", con1, tabletrans)
        ' This statement is the longest in the file. A missing comma between any two of its
        ' fragments makes SQL Server reject it as a whole, so no Activation columns are created.
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates demolimit1, which has no identity column and no key. limit is a nullable int, status
    ''' defaults to 0, and startdate and expdate are independent nullable datetimes that the table
    ''' does not order.
    ''' </summary>
    Function CreateDemoLimit() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' The constraint name DF_DEMOTABLE1_status does not follow the table name, but like every
        ' constraint name it only has to be unique in the database.
        comm = New SqlCommand("CREATE TABLE [dbo].[demolimit1](" & _
                              "[limit] [int] NULL," & _
                              "[status] [bit] NULL CONSTRAINT [DF_DEMOTABLE1_status]  DEFAULT ((0))," & _
                              "[expdate] [datetime] NULL," & _
                              "[startdate] [datetime] NULL" & _
                            ") ON [PRIMARY]", con1, tabletrans)
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates purchaseaccountBill. Its slno is a plain nullable bigint, not an identity, so an
    ''' insert must supply it or it stays NULL, and two rows may share one value. None of its money
    ''' columns has a default, so any total that is left out is NULL.
    ''' </summary>
    Function CreatePurchaseAccountBill() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' The fragment indentation here differs from the other functions, but it has no effect,
        ' because only the joined string reaches SQL Server.
        comm = New SqlCommand("CREATE TABLE [dbo].[purchaseaccountBill](" & _
                               "[slno] [bigint] NULL," & _
                               "[pno] [varchar](250) NULL," & _
                               "[dealer] [varchar](550) NULL," & _
                               "[dop] [datetime] NULL," & _
                               "[paidAmt] [money] NULL," & _
                               "[Actualamt] [money] NULL," & _
                               "[BalAmt] [money] NULL," & _
                               "[camt] [money] NULL," & _
                               "[billno] [varchar](250) NULL," & _
                               "[cno] [varchar](250)  NULL," & _
                               "[Bankname] [varchar](250) NULL," & _
                               "[exrapayment] [money] NULL," & _
                               "[mod] [varchar](250)  NULL," & _
                               "[chdate] [datetime] NULL," & _
                               "[fright] [money] NULL," & _
                               "[discount] [money] NULL," & _
                               "[branch] [varchar](250) NULL," & _
                               "[accno] [varchar](250) NULL," & _
                               "[particulers] [varchar](550) NULL," & _
                               "[totcashpay] [money] NULL," & _
                               "[totcamt] [money] NULL," & _
                               "[totalPayment] [money] NULL," & _
                               "[TotalAmt] [money] NULL," & _
                               "[totalbalance] [money] NULL" & _
                               ") ON [PRIMARY]", con1, tabletrans)
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates SALESACCOUNTBILL with an IDENTITY(1,1) slno that, like STOCKVALUEPRINT's, is not
    ''' marked NOT FOR REPLICATION. caddress is varchar(5000) here against 1000 in STOCKVALUEPRINT,
    ''' so moving an address from this table to that one can fail with truncation.
    ''' </summary>
    Function CreateSalesAccountBill() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' actualamt, paidamt, camt and balamt are independent money columns with no defaults, so
        ' balamt is whatever the insert supplies, not actualamt minus paidamt.
        comm = New SqlCommand("CREATE TABLE [dbo].[SALESACCOUNTBILL](" & _
                              "[slno] [bigint] IDENTITY(1,1) NOT NULL," & _
                              "[invoiceno] [varchar](150) NULL," & _
                              "[ccompany] [varchar](1000) NULL," & _
                              "[caption] [varchar](5000) NULL," & _
                              "[caddress] [varchar](5000) NULL," & _
                              "[cphone] [varchar](150) NULL," & _
                              "[cmobile] [varchar](1000) NULL," & _
                              "[customer] [varchar](550)  NULL," & _
                              "[place] [varchar](550)  NULL," & _
                              "[actualamt] [money] NULL," & _
                              "[paidamt] [money] NULL," & _
                              "[camt] [money] NULL," & _
                              "[balamt] [money] NULL," & _
                              "[paymode] [varchar](550)  NULL," & _
                              "[dop] [datetime] NULL," & _
                              "[totcashpay] [money] NULL," & _
                              "[totcamt] [money] NULL," & _
                              "[totalpayment] [money] NULL," & _
                              "[totalamt] [money] NULL," & _
                              "[totalbalance] [money] NULL," & _
                              "[particulers] [varchar](650) NULL" & _
                              ") ON [PRIMARY]", con1, tabletrans)
        i = comm.ExecuteNonQuery()
        Return i
    End Function

    ''' <summary>
    ''' Creates ProductMaster with an int identity rather than the bigint used elsewhere, so slno
    ''' can reach at most 2,147,483,647. mfid is NOT NULL with no default, so every insert must
    ''' provide it.
    ''' </summary>
    Function CreateProductMaster() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' SQL Server accepts a bracketed column name followed directly by its type, as in
        ' [Product][varchar](350), so the missing spaces in these fragments do not matter.
        comm = New SqlCommand("CREATE TABLE [dbo].[ProductMaster](" & _
                              "[slno] [int] IDENTITY(1,1) NOT NULL," & _
                              "[mfid] [varchar](350)NOT NULL," & _
                              "[Product][varchar](350) NULL," & _
                              "[ItemCode][varchar](50) NULL," & _
                              "[MAke][varchar](350) NULL," & _
                              "[SubCat][varchar](350) NULL," & _
                              "[status][bit] NULL CONSTRAINT [DF_ProductMaster_status]  DEFAULT ((0))" & _
                              " ) ON [PRIMARY]" _
                             , con1, tabletrans)
        i = comm.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Creates ProductDetails. It shares mfid and ItemCode with ProductMaster, but no foreign key
    ''' is declared, so deleting a ProductMaster row leaves its ProductDetails rows in place. mfid
    ''' states neither NULL nor NOT NULL, so its nullability follows the session and database
    ''' defaults.
    ''' </summary>
    Function CreateProductDetails() As Integer
        Dim comm As SqlCommand
        Dim i As Integer = 0
        ' itmslno is a nullable int, the same type as ProductMaster's slno, while SpareQty is
        ' float. status defaults to 0, and the table has no identity or key of its own.
        comm = New SqlCommand("CREATE TABLE [dbo].[ProductDetails](" & _
                              "[mfid] [varchar](350)," & _
                              "[itmslno] [int] NULL," & _
                              "[SpareComp] [varchar](350) NULL," & _
                              "[SpareItem] [varchar](350) NULL," & _
                              "[SpareSubCat] [varchar](350) NULL," & _
                              "[SpareQty] [float] NULL," & _
                              "[status] [bit] NULL CONSTRAINT [DF_ProductDetails_status]  DEFAULT ((0))," & _
                              "[ItemCode] [varchar](50) NULL" & _
                              ") ON [PRIMARY]", con1, tabletrans)
        ' The last table in this file is created inside the same transaction as the others, so its
        ' existence also depends on the caller committing tabletrans.
        i = comm.ExecuteNonQuery()
        Return i
    End Function

End Class
