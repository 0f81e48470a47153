Imports System.Data.SqlClient
Partial Public Class companyregistration
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Create Table (the tables that the jobs use beyond those above)"
    ''' <summary>
    ''' The company master: one row per company, with its address, licence package and the
    ''' billing and printing options that CompanySettings sets. The columns stand in the order that
    ''' AlterTable copies them; the options start with the values that a company has before
    ''' CompanySettings changes them.
    ''' </summary>
    Public Function CreateCompanymaster() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[COMPANYMASTER]( " & _
                          "[SLNO] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[Company] [varchar](250) NULL, " & _
                          "[Caption] [varchar](500) NULL, " & _
                          "[version] [varchar](500) NULL, " & _
                          "[Databasename] [varchar](500) NULL, " & _
                          "[Address] [varchar](500) NULL, " & _
                          "[Phone] [varchar](500) NULL, " & _
                          "[Mobile] [varchar](500) NULL, " & _
                          "[Email] [varchar](500) NULL, " & _
                          "[Tin] [varchar](500) NULL, " & _
                          "[Cst] [varchar](500) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_COMPANYMASTER_status]  DEFAULT (0), " & _
                          "[FREQSTATUS] [bit] NULL CONSTRAINT [DF_COMPANYMASTER_FREQSTATUS]  DEFAULT (0), " & _
                          "[fina_year] [varchar](250) NULL, " & _
                          "[formtype] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_formtype]  DEFAULT ('Form8b'), " & _
                          "[Print_size8] [float] NULL CONSTRAINT [DF_COMPANYMASTER_Print_size8]  DEFAULT (0), " & _
                          "[topmargin8] [float] NULL CONSTRAINT [DF_COMPANYMASTER_topmargin8]  DEFAULT (0), " & _
                          "[leftmargin8] [float] NULL CONSTRAINT [DF_COMPANYMASTER_leftmargin8]  DEFAULT (0), " & _
                          "[rightmargin8] [float] NULL CONSTRAINT [DF_COMPANYMASTER_rightmargin8]  DEFAULT (0), " & _
                          "[bottommargin8] [float] NULL CONSTRAINT [DF_COMPANYMASTER_bottommargin8]  DEFAULT (0), " & _
                          "[Print_size8b] [float] NULL CONSTRAINT [DF_COMPANYMASTER_Print_size8b]  DEFAULT (0), " & _
                          "[topmargin8b] [float] NULL CONSTRAINT [DF_COMPANYMASTER_topmargin8b]  DEFAULT (0), " & _
                          "[leftmargin8b] [float] NULL CONSTRAINT [DF_COMPANYMASTER_leftmargin8b]  DEFAULT (0), " & _
                          "[rightmargin8b] [float] NULL CONSTRAINT [DF_COMPANYMASTER_rightmargin8b]  DEFAULT (0), " & _
                          "[bottommargin8b] [float] NULL CONSTRAINT [DF_COMPANYMASTER_bottommargin8b]  DEFAULT (0), " & _
                          "[Print_size8d] [float] NULL CONSTRAINT [DF_COMPANYMASTER_Print_size8d]  DEFAULT (0), " & _
                          "[topmargin8d] [float] NULL CONSTRAINT [DF_COMPANYMASTER_topmargin8d]  DEFAULT (0), " & _
                          "[leftmargin8d] [float] NULL CONSTRAINT [DF_COMPANYMASTER_leftmargin8d]  DEFAULT (0), " & _
                          "[rightmargin8d] [float] NULL CONSTRAINT [DF_COMPANYMASTER_rightmargin8d]  DEFAULT (0), " & _
                          "[bottommargin8d] [float] NULL CONSTRAINT [DF_COMPANYMASTER_bottommargin8d]  DEFAULT (0), " & _
                          "[Print_sizeest] [float] NULL CONSTRAINT [DF_COMPANYMASTER_Print_sizeest]  DEFAULT (0), " & _
                          "[topmarginest] [float] NULL CONSTRAINT [DF_COMPANYMASTER_topmarginest]  DEFAULT (0), " & _
                          "[leftmarginest] [float] NULL CONSTRAINT [DF_COMPANYMASTER_leftmarginest]  DEFAULT (0), " & _
                          "[rightmarginest] [float] NULL CONSTRAINT [DF_COMPANYMASTER_rightmarginest]  DEFAULT (0), " & _
                          "[bottommarginest] [float] NULL CONSTRAINT [DF_COMPANYMASTER_bottommarginest]  DEFAULT (0), " & _
                          "[Print_size8e] [float] NULL CONSTRAINT [DF_COMPANYMASTER_Print_size8e]  DEFAULT (0), " & _
                          "[topmargin8e] [float] NULL CONSTRAINT [DF_COMPANYMASTER_topmargin8e]  DEFAULT (0), " & _
                          "[leftmargin8e] [float] NULL CONSTRAINT [DF_COMPANYMASTER_leftmargin8e]  DEFAULT (0), " & _
                          "[rightmargin8e] [float] NULL CONSTRAINT [DF_COMPANYMASTER_rightmargin8e]  DEFAULT (0), " & _
                          "[bottommargin8e] [float] NULL CONSTRAINT [DF_COMPANYMASTER_bottommargin8e]  DEFAULT (0), " & _
                          "[defaultformtype] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_defaultformtype]  DEFAULT ('Form8b'), " & _
                          "[distype8] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_distype8]  DEFAULT ('Itemwise'), " & _
                          "[distype8b] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_distype8b]  DEFAULT ('Itemwise'), " & _
                          "[distype8d] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_distype8d]  DEFAULT ('Itemwise'), " & _
                          "[distype8h] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_distype8h]  DEFAULT ('Itemwise'), " & _
                          "[distypepurchase] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_distypepurchase]  DEFAULT ('Percentage'), " & _
                          "[printingoption] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_printingoption]  DEFAULT ('Direct'), " & _
                          "[salesentrydup] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_salesentrydup]  DEFAULT ('NO'), " & _
                          "[Print_sizeH] [float] NULL CONSTRAINT [DF_COMPANYMASTER_Print_sizeH]  DEFAULT (0), " & _
                          "[topmarginH] [float] NULL CONSTRAINT [DF_COMPANYMASTER_topmarginH]  DEFAULT (0), " & _
                          "[leftmarginH] [float] NULL CONSTRAINT [DF_COMPANYMASTER_leftmarginH]  DEFAULT (0), " & _
                          "[rightmarginH] [float] NULL CONSTRAINT [DF_COMPANYMASTER_rightmarginH]  DEFAULT (0), " & _
                          "[bottommarginH] [float] NULL CONSTRAINT [DF_COMPANYMASTER_bottommarginH]  DEFAULT (0), " & _
                          "[setestimate] [varchar](150) NULL CONSTRAINT [DF_COMPANYMASTER_setestimate]  DEFAULT ('NO'), " & _
                          "[softwaretype] [varchar](150) NULL CONSTRAINT [DF_COMPANYMASTER_softwaretype]  DEFAULT ('BARCODE'), " & _
                          "[machinetype] [varchar](150) NULL, " & _
                          "[form8invoicestart] [int] NULL CONSTRAINT [DF_COMPANYMASTER_form8invoicestart]  DEFAULT (0), " & _
                          "[form8binvoicestart] [int] NULL CONSTRAINT [DF_COMPANYMASTER_form8binvoicestart]  DEFAULT (0), " & _
                          "[form8dinvoicestart] [int] NULL CONSTRAINT [DF_COMPANYMASTER_form8dinvoicestart]  DEFAULT (0), " & _
                          "[form8hinvoicestart] [int] NULL CONSTRAINT [DF_COMPANYMASTER_form8hinvoicestart]  DEFAULT (0), " & _
                          "[print8withspace] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_print8withspace]  DEFAULT ('NO'), " & _
                          "[print8bwithspace] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_print8bwithspace]  DEFAULT ('NO'), " & _
                          "[print8dwithspace] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_print8dwithspace]  DEFAULT ('NO'), " & _
                          "[print8hwithspace] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_print8hwithspace]  DEFAULT ('NO'), " & _
                          "[estprintwithcompany] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_estprintwithcompany]  DEFAULT ('WITHCOMPANY'), " & _
                          "[package] [varchar](250) NULL, " & _
                          "[Tprintwithcompany] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_Tprintwithcompany]  DEFAULT ('WITHCOMPANY'), " & _
                          "[freeqty] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_freeqty]  DEFAULT ('NO'), " & _
                          "[estbillno] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_estbillno]  DEFAULT ('DAILY'), " & _
                          "[expirydate] [varchar](50) NULL CONSTRAINT [DF_COMPANYMASTER_expirydate]  DEFAULT ('NO'), " & _
                          "[ClearDayRecord] [varchar](50) NULL CONSTRAINT [DF_COMPANYMASTER_ClearDayRecord]  DEFAULT ('NO'), " & _
                          "[dutytax] [varchar](50) NULL CONSTRAINT [DF_COMPANYMASTER_dutytax]  DEFAULT ('NO'), " & _
                          "[RoundOff] [varchar](50) NULL CONSTRAINT [DF_COMPANYMASTER_RoundOff]  DEFAULT ('NO'), " & _
                          "[Decimals] [varchar](50) NULL CONSTRAINT [DF_COMPANYMASTER_Decimals]  DEFAULT ('NO'), " & _
                          "[SUBPACKAGE] [varchar](250) NULL, " & _
                          "[BatchCode_InPrint] [varchar](50) NULL CONSTRAINT [DF_COMPANYMASTER_BatchCode_InPrint]  DEFAULT ('NO'), " & _
                          "[PriceFix] [varchar](50) NULL CONSTRAINT [DF_COMPANYMASTER_PriceFix]  DEFAULT ('NO'), " & _
                          "[ClearBcode] [varchar](50) NULL CONSTRAINT [DF_COMPANYMASTER_ClearBcode]  DEFAULT ('NO'), " & _
                          "[SetMrp] [varchar](50) NULL CONSTRAINT [DF_COMPANYMASTER_SetMrp]  DEFAULT ('NO'), " & _
                          "[for_manufact] [bit] NULL CONSTRAINT [DF_COMPANYMASTER_for_manufact]  DEFAULT (0), " & _
                          "[auto_batchcode] [bit] NULL CONSTRAINT [DF_COMPANYMASTER_auto_batchcode]  DEFAULT (0), " & _
                          "[BarCode_fastBilling] [bit] NULL CONSTRAINT [DF_COMPANYMASTER_BarCode_fastBilling]  DEFAULT (0), " & _
                          "[cashCredit_in_Print] [bit] NULL CONSTRAINT [DF_COMPANYMASTER_cashCredit_in_Print]  DEFAULT (0), " & _
                          "[addPrefix_In_print] [bit] NULL CONSTRAINT [DF_COMPANYMASTER_addPrefix_In_print]  DEFAULT (0), " & _
                          "[for_companyname] [bit] NULL CONSTRAINT [DF_COMPANYMASTER_for_companyname]  DEFAULT (0), " & _
                          "[roundto_one] [bit] NULL CONSTRAINT [DF_COMPANYMASTER_roundto_one]  DEFAULT (0), " & _
                          "[DPN_PER] [money] NULL CONSTRAINT [DF_COMPANYMASTER_DPN_PER]  DEFAULT (0), " & _
                          "[CPIN_PER] [money] NULL CONSTRAINT [DF_COMPANYMASTER_CPIN_PER]  DEFAULT (0), " & _
                          "[DRIN_PER] [money] NULL CONSTRAINT [DF_COMPANYMASTER_DRIN_PER]  DEFAULT (0), " & _
                          "[tax_selection] [bit] NULL CONSTRAINT [DF_COMPANYMASTER_tax_selection]  DEFAULT (0), " & _
                          "[form_8_short_print] [bit] NULL CONSTRAINT [DF_COMPANYMASTER_form_8_short_print]  DEFAULT (0), " & _
                          "[tax_on_free] [bit] NULL CONSTRAINT [DF_COMPANYMASTER_tax_on_free]  DEFAULT (0), " & _
                          "[after_tax] [bit] NULL CONSTRAINT [DF_COMPANYMASTER_after_tax]  DEFAULT (0), " & _
                          "[PurBill] [varchar](200) NULL CONSTRAINT [DF_COMPANYMASTER_PurBill]  DEFAULT ('NO'), " & _
                          "[OneItemEntry] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_OneItemEntry]  DEFAULT ('NO'), " & _
                          "[online_conn_str] [varchar](500) NULL, " & _
                          "[gst_status] [varchar](100) NULL CONSTRAINT [DF_COMPANYMASTER_gst_status]  DEFAULT ('YES'), " & _
                          "[state] [varchar](500) NULL, " & _
                          "[state_code] [varchar](500) NULL, " & _
                          "[ws_tprint] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_ws_tprint]  DEFAULT ('NO'), " & _
                          "[billing_mode] [varchar](200) NULL CONSTRAINT [DF_COMPANYMASTER_billing_mode]  DEFAULT ('NORMAL'), " & _
                          "[cpmpo_type] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_cpmpo_type]  DEFAULT ('HALF'), " & _
                          "[after_tax_sales] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_after_tax_sales]  DEFAULT ('NO'), " & _
                          "[Turnover] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_Turnover]  DEFAULT ('Less than INR 1.5 Cr'), " & _
                          "[termal_mrp] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_termal_mrp]  DEFAULT ('NO'), " & _
                          "[gst_as] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_gst_as]  DEFAULT ('CGST AND SGST'), " & _
                          "[OnlineSales] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_OnlineSales]  DEFAULT ('NO'), " & _
                          "[tmr] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_tmr]  DEFAULT ('NO'), " & _
                          "[box_in_print] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_box_in_print]  DEFAULT ('NO'), " & _
                          "[negative_stock] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_negative_stock]  DEFAULT ('NO'), " & _
                          "[estimate_mode] [varchar](200) NULL CONSTRAINT [DF_COMPANYMASTER_estimate_mode]  DEFAULT ('NO'), " & _
                          "[tax_blw_print] [varchar](250) NULL CONSTRAINT [DF_COMPANYMASTER_tax_blw_print]  DEFAULT ('NO'), " & _
                          "[group_by_print] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_group_by_print]  DEFAULT ('NO'), " & _
                          "[SERV_DISC_TYPE] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_SERV_DISC_TYPE]  DEFAULT ('Percent'), " & _
                          "[ISFORPARLOUR] [bit] NULL CONSTRAINT [DF_COMPANYMASTER_ISFORPARLOUR]  DEFAULT (0), " & _
                          "[delsalwthstk] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_delsalwthstk]  DEFAULT ('NO'), " & _
                          "[adv_print] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_adv_print]  DEFAULT ('NO'), " & _
                          "[SIMPLE_QTN] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_SIMPLE_QTN]  DEFAULT ('NO'), " & _
                          "[NO_OF_COPIES] [int] NULL CONSTRAINT [DF_COMPANYMASTER_NO_OF_COPIES]  DEFAULT (1), " & _
                          "[TAXINVOICETYPE] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_TAXINVOICETYPE]  DEFAULT ('NO'), " & _
                          "[ONLINEORDER] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_ONLINEORDER]  DEFAULT ('NO'), " & _
                          "[INC_TAX_SERVICE] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_INC_TAX_SERVICE]  DEFAULT ('NO'), " & _
                          "[CESS0] [float] NULL CONSTRAINT [DF_COMPANYMASTER_CESS0]  DEFAULT (0), " & _
                          "[CESS5] [float] NULL CONSTRAINT [DF_COMPANYMASTER_CESS5]  DEFAULT (0), " & _
                          "[CESS12] [float] NULL CONSTRAINT [DF_COMPANYMASTER_CESS12]  DEFAULT (0), " & _
                          "[CESS18] [float] NULL CONSTRAINT [DF_COMPANYMASTER_CESS18]  DEFAULT (0), " & _
                          "[CESS28] [float] NULL CONSTRAINT [DF_COMPANYMASTER_CESS28]  DEFAULT (0), " & _
                          "[PDFPRINT] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_PDFPRINT]  DEFAULT ('NO'), " & _
                          "[bonusper] [float] NULL CONSTRAINT [DF_COMPANYMASTER_bonusper]  DEFAULT (0), " & _
                          "[bonuslimit] [float] NULL CONSTRAINT [DF_COMPANYMASTER_bonuslimit]  DEFAULT (0), " & _
                          "[needbatch] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_needbatch]  DEFAULT ('NO'), " & _
                          "[upchange] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_upchange]  DEFAULT ('NO'), " & _
                          "[termal_In_estimate] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_termal_In_estimate]  DEFAULT ('NO'), " & _
                          "[purseal] [image] NULL CONSTRAINT [DF_COMPANYMASTER_purseal]  DEFAULT ('NO'), " & _
                          "[upicode] [image] NULL, " & _
                          "[logo] [image] NULL, " & _
                          "[includetax] [varchar](500) NULL CONSTRAINT [DF_COMPANYMASTER_includetax]  DEFAULT ('NO'), " & _
                          "[minimize_roundoff] [varchar](100) NULL CONSTRAINT [DF_COMPANYMASTER_minimize_roundoff]  DEFAULT ('NO'), " & _
                          "[gsd_no] [varchar](500) NULL " & _
                          ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateAcc_Ledger() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[ACC_LEDGER]( " & _
                          "[acc_id] [varchar](550) NULL, " & _
                          "[readonly] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateActivity_Details() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[ACTIVITY_DETAILS]( " & _
                          "[adate] [datetime] NULL, " & _
                          "[atime] [varchar](200) NULL, " & _
                          "[who] [varchar](1200) NULL, " & _
                          "[purpose] [varchar](1300) NULL, " & _
                          "[activity] [varchar](1400) NULL, " & _
                          "[code] [varchar](500) NULL, " & _
                          "[amount] [money] NULL CONSTRAINT [DF_ACTIVITY_DETAILS_amount]  DEFAULT (0), " & _
                          "[company] [varchar](1500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateAll_Bill_Master() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[ALL_BILL_MASTER]( " & _
                          "[company1] [varchar](500) NULL, " & _
                          "[caption] [varchar](900) NULL, " & _
                          "[address1] [varchar](5000) NULL, " & _
                          "[phone1] [varchar](100) NULL, " & _
                          "[mobile] [varchar](100) NULL, " & _
                          "[email] [varchar](500) NULL, " & _
                          "[tin] [varchar](100) NULL, " & _
                          "[cst] [varchar](100) NULL, " & _
                          "[bill_no] [varchar](100) NULL, " & _
                          "[sl_no] [bigint] NULL, " & _
                          "[cus_name] [varchar](500) NULL, " & _
                          "[cus_tin] [varchar](100) NULL, " & _
                          "[cus_cst] [varchar](100) NULL, " & _
                          "[bill_date] [datetime] NULL, " & _
                          "[company] [varchar](500) NULL, " & _
                          "[item_name] [varchar](500) NULL, " & _
                          "[tax] [float] NULL CONSTRAINT [DF_ALL_BILL_MASTER_tax]  DEFAULT (0), " & _
                          "[qty] [float] NULL CONSTRAINT [DF_ALL_BILL_MASTER_qty]  DEFAULT (0), " & _
                          "[unit_price] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_unit_price]  DEFAULT (0), " & _
                          "[total] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_total]  DEFAULT (0), " & _
                          "[vat_amount] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_vat_amount]  DEFAULT (0), " & _
                          "[cess_amount] [int] NULL, " & _
                          "[subtotal] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_subtotal]  DEFAULT (0), " & _
                          "[grant_total] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_grant_total]  DEFAULT (0), " & _
                          "[discount] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_discount]  DEFAULT (0), " & _
                          "[taxable] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_taxable]  DEFAULT (0), " & _
                          "[tax_amt] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_tax_amt]  DEFAULT (0), " & _
                          "[total1] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_total1]  DEFAULT (0), " & _
                          "[dis] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_dis]  DEFAULT (0), " & _
                          "[address] [varchar](5000) NULL, " & _
                          "[mrp] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_mrp]  DEFAULT (0), " & _
                          "[nos] [float] NULL CONSTRAINT [DF_ALL_BILL_MASTER_nos]  DEFAULT (0), " & _
                          "[pcs] [float] NULL CONSTRAINT [DF_ALL_BILL_MASTER_pcs]  DEFAULT (0), " & _
                          "[batchcode] [varchar](500) NULL, " & _
                          "[subcategory] [varchar](500) NULL, " & _
                          "[roundoff] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_roundoff]  DEFAULT (0), " & _
                          "[decno] [int] NULL, " & _
                          "[num2words] [varchar](500) NULL, " & _
                          "[billtypeinprint] [varchar](500) NULL, " & _
                          "[cashcredit] [varchar](500) NULL, " & _
                          "[forcom] [varchar](500) NULL, " & _
                          "[roundto_one] [varchar](500) NULL, " & _
                          "[remarks] [varchar](5000) NULL, " & _
                          "[rate] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_rate]  DEFAULT (0), " & _
                          "[gsd_no] [varchar](250) NULL, " & _
                          "[cgstper] [float] NULL CONSTRAINT [DF_ALL_BILL_MASTER_cgstper]  DEFAULT (0), " & _
                          "[cgstamt] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_cgstamt]  DEFAULT (0), " & _
                          "[sgstper] [float] NULL CONSTRAINT [DF_ALL_BILL_MASTER_sgstper]  DEFAULT (0), " & _
                          "[sgstamt] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_sgstamt]  DEFAULT (0), " & _
                          "[igstper] [float] NULL CONSTRAINT [DF_ALL_BILL_MASTER_igstper]  DEFAULT (0), " & _
                          "[igstamt] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_igstamt]  DEFAULT (0), " & _
                          "[formtype] [varchar](500) NULL, " & _
                          "[cgstprint] [varchar](500) NULL, " & _
                          "[sgstprint] [varchar](500) NULL, " & _
                          "[cgsttot] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_cgsttot]  DEFAULT (0), " & _
                          "[sgsttot] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_sgsttot]  DEFAULT (0), " & _
                          "[granttotal1] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_granttotal1]  DEFAULT (0), " & _
                          "[cess_new] [float] NULL CONSTRAINT [DF_ALL_BILL_MASTER_cess_new]  DEFAULT (0), " & _
                          "[box_pcs] [float] NULL CONSTRAINT [DF_ALL_BILL_MASTER_box_pcs]  DEFAULT (0), " & _
                          "[freight] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER_freight]  DEFAULT (0), " & _
                          "[fina_year] [varchar](100) NULL, " & _
                          "[bcess] [float] NULL CONSTRAINT [DF_ALL_BILL_MASTER_bcess]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateAll_Bill_Master1() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[ALL_BILL_MASTER1]( " & _
                          "[company] [varchar](500) NULL, " & _
                          "[item_name] [varchar](500) NULL, " & _
                          "[tax] [float] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_tax]  DEFAULT (0), " & _
                          "[qty] [float] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_qty]  DEFAULT (0), " & _
                          "[unit_price] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_unit_price]  DEFAULT (0), " & _
                          "[total] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_total]  DEFAULT (0), " & _
                          "[dis] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_dis]  DEFAULT (0), " & _
                          "[batchcode] [varchar](500) NULL, " & _
                          "[subcategory] [varchar](500) NULL, " & _
                          "[remarks] [varchar](500) NULL, " & _
                          "[bill_no] [varchar](100) NULL, " & _
                          "[total1] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_total1]  DEFAULT (0), " & _
                          "[cgstamt] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_cgstamt]  DEFAULT (0), " & _
                          "[sgstamt] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_sgstamt]  DEFAULT (0), " & _
                          "[cgst] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_cgst]  DEFAULT (0), " & _
                          "[sgst] [float] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_sgst]  DEFAULT (0), " & _
                          "[caption] [varchar](100) NULL, " & _
                          "[tax_amt] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_tax_amt]  DEFAULT (0), " & _
                          "[company1] [varchar](500) NULL, " & _
                          "[address1] [varchar](5000) NULL, " & _
                          "[phone1] [varchar](100) NULL, " & _
                          "[mobile] [varchar](100) NULL, " & _
                          "[email] [varchar](500) NULL, " & _
                          "[tin] [varchar](100) NULL, " & _
                          "[cst] [varchar](100) NULL, " & _
                          "[sl_no] [bigint] NULL, " & _
                          "[cus_name] [varchar](500) NULL, " & _
                          "[cus_tin] [varchar](100) NULL, " & _
                          "[cus_cst] [varchar](100) NULL, " & _
                          "[bill_date] [datetime] NULL, " & _
                          "[vat_amount] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_vat_amount]  DEFAULT (0), " & _
                          "[cess_amount] [int] NULL, " & _
                          "[subtotal] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_subtotal]  DEFAULT (0), " & _
                          "[grant_total] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_grant_total]  DEFAULT (0), " & _
                          "[discount] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_discount]  DEFAULT (0), " & _
                          "[address] [varchar](5000) NULL, " & _
                          "[nos] [float] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_nos]  DEFAULT (0), " & _
                          "[pcs] [int] NULL, " & _
                          "[roundoff] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_roundoff]  DEFAULT (0), " & _
                          "[decno] [int] NULL, " & _
                          "[billtypeinprint] [varchar](500) NULL, " & _
                          "[num2words] [varchar](500) NULL, " & _
                          "[cashcredit] [varchar](500) NULL, " & _
                          "[forcom] [varchar](500) NULL, " & _
                          "[roundto_one] [varchar](500) NULL, " & _
                          "[taxable] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_taxable]  DEFAULT (0), " & _
                          "[granttotal1] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_granttotal1]  DEFAULT (0), " & _
                          "[rate] [money] NULL CONSTRAINT [DF_ALL_BILL_MASTER1_rate]  DEFAULT (0), " & _
                          "[gsd_no] [varchar](250) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateAmcrecord() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[AMCRECORD]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[id] [bigint] NULL, " & _
                          "[customername] [varchar](500) NULL, " & _
                          "[address] [varchar](500) NULL, " & _
                          "[phone] [varchar](500) NULL, " & _
                          "[withspare] [varchar](500) NULL, " & _
                          "[fromdate] [datetime] NULL, " & _
                          "[todate] [datetime] NULL, " & _
                          "[amcstatus] [bit] NULL CONSTRAINT [DF_AMCRECORD_amcstatus]  DEFAULT (0), " & _
                          "[amcamount] [money] NULL CONSTRAINT [DF_AMCRECORD_amcamount]  DEFAULT (0), " & _
                          "[status] [bit] NULL CONSTRAINT [DF_AMCRECORD_status]  DEFAULT (0), " & _
                          "[renewstatus] [bit] NULL CONSTRAINT [DF_AMCRECORD_renewstatus]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateBalance() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[BALANCE]( " & _
                          "[bname] [varchar](500) NULL, " & _
                          "[place] [varchar](500) NULL, " & _
                          "[accno] [varchar](500) NULL, " & _
                          "[camt] [money] NULL CONSTRAINT [DF_BALANCE_camt]  DEFAULT (0), " & _
                          "[bid] [varchar](500) NULL, " & _
                          "[mode] [varchar](500) NULL, " & _
                          "[paidamt] [money] NULL CONSTRAINT [DF_BALANCE_paidamt]  DEFAULT (0), " & _
                          "[bankstatus] [varchar](500) NULL, " & _
                          "[acholder] [varchar](200) NULL, " & _
                          "[fina_year] [varchar](200) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_BALANCE_status]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateBonus_Header() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[BONUS_HEADER]( " & _
                          "[entrydate] [datetime] NULL, " & _
                          "[bonusamt] [money] NULL CONSTRAINT [DF_BONUS_HEADER_bonusamt]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateBonus_Master() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[BONUS_MASTER]( " & _
                          "[custid] [varchar](150) NULL, " & _
                          "[custname] [varchar](500) NULL, " & _
                          "[address] [varchar](500) NULL, " & _
                          "[disc_per] [float] NULL CONSTRAINT [DF_BONUS_MASTER_disc_per]  DEFAULT (0), " & _
                          "[card_no] [varchar](150) NULL, " & _
                          "[exp_date] [datetime] NULL, " & _
                          "[phone] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateBonus_Masternew() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[BONUS_MASTERNEW]( " & _
                          "[name] [varchar](400) NULL, " & _
                          "[custname] [varchar](400) NULL, " & _
                          "[incharge] [varchar](400) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_BONUS_MASTERNEW_status]  DEFAULT (0), " & _
                          "[mode] [varchar](500) NULL, " & _
                          "[bonusamt] [float] NULL CONSTRAINT [DF_BONUS_MASTERNEW_bonusamt]  DEFAULT (0), " & _
                          "[billamt] [float] NULL CONSTRAINT [DF_BONUS_MASTERNEW_billamt]  DEFAULT (0), " & _
                          "[invdate] [datetime] NULL, " & _
                          "[invno] [varchar](250) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateComplaint_Register() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[COMPLAINT_REGISTER]( " & _
                          "[customername] [varchar](500) NULL, " & _
                          "[address] [varchar](500) NULL, " & _
                          "[phone] [varchar](500) NULL, " & _
                          "[complaint] [varchar](500) NULL, " & _
                          "[serviceengg] [varchar](500) NULL, " & _
                          "[totalamt] [money] NULL CONSTRAINT [DF_COMPLAINT_REGISTER_totalamt]  DEFAULT (0), " & _
                          "[custid] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateCreditnote_Details() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[CREDITNOTE_DETAILS]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[invoiceno] [varchar](500) NULL, " & _
                          "[invoicetype] [varchar](500) NULL, " & _
                          "[itemslno] [varchar](500) NULL, " & _
                          "[itemcode] [varchar](100) NULL, " & _
                          "[company] [varchar](500) NULL, " & _
                          "[item] [varchar](500) NULL, " & _
                          "[qty] [float] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_qty]  DEFAULT (0), " & _
                          "[pcs] [float] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_pcs]  DEFAULT (0), " & _
                          "[up] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_up]  DEFAULT (0), " & _
                          "[discount] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_discount]  DEFAULT (0), " & _
                          "[taxableval] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_taxableval]  DEFAULT (0), " & _
                          "[total] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_total]  DEFAULT (0), " & _
                          "[taxpercent] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_taxpercent]  DEFAULT (0), " & _
                          "[taxvalue] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_taxvalue]  DEFAULT (0), " & _
                          "[taxamt] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_taxamt]  DEFAULT (0), " & _
                          "[wsp] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_wsp]  DEFAULT (0), " & _
                          "[pamt] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_pamt]  DEFAULT (0), " & _
                          "[netvalue] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_netvalue]  DEFAULT (0), " & _
                          "[tindetails] [varchar](500) NULL, " & _
                          "[nos] [float] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_nos]  DEFAULT (0), " & _
                          "[rate] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_rate]  DEFAULT (0), " & _
                          "[rack] [varchar](500) NULL, " & _
                          "[mrp] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_mrp]  DEFAULT (0), " & _
                          "[status] [bit] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_status]  DEFAULT (0), " & _
                          "[camt] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_camt]  DEFAULT (0), " & _
                          "[sop] [datetime] NULL, " & _
                          "[bcode] [varchar](500) NULL, " & _
                          "[ventor] [varchar](500) NULL, " & _
                          "[subcategory] [varchar](500) NULL, " & _
                          "[barcode] [varchar](500) NULL, " & _
                          "[discountper] [float] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_discountper]  DEFAULT (0), " & _
                          "[discountamt] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_discountamt]  DEFAULT (0), " & _
                          "[tax_type] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_tax_type]  DEFAULT (0), " & _
                          "[comm] [varchar](500) NULL, " & _
                          "[wcomm] [varchar](500) NULL, " & _
                          "[mrp1] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_mrp1]  DEFAULT (0), " & _
                          "[fina_year] [varchar](500) NULL, " & _
                          "[companyname] [varchar](500) NULL, " & _
                          "[uid] [varchar](500) NULL, " & _
                          "[macid] [varchar](500) NULL, " & _
                          "[OnlineOrderStatus] [bit] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_OnlineOrderStatus]  DEFAULT (0), " & _
                          "[freeqty] [float] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_freeqty]  DEFAULT (0), " & _
                          "[roundoff] [varchar](500) NULL, " & _
                          "[extaxper] [float] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_extaxper]  DEFAULT (0), " & _
                          "[extax] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_extax]  DEFAULT (0), " & _
                          "[battery_slno] [varchar](500) NULL, " & _
                          "[cgstper] [float] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_cgstper]  DEFAULT (0), " & _
                          "[cgstamt] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_cgstamt]  DEFAULT (0), " & _
                          "[sgstper] [float] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_sgstper]  DEFAULT (0), " & _
                          "[sgstamt] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_sgstamt]  DEFAULT (0), " & _
                          "[batchcode] [varchar](500) NULL, " & _
                          "[expr1] [money] NULL CONSTRAINT [DF_CREDITNOTE_DETAILS_expr1]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateCreditnote_Header() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[CREDITNOTE_HEADER]( " & _
                          "[invoiceno] [varchar](500) NULL, " & _
                          "[invoicetype] [varchar](500) NULL, " & _
                          "[billdate] [datetime] NULL, " & _
                          "[custname] [varchar](500) NULL, " & _
                          "[address] [varchar](500) NULL, " & _
                          "[tin] [varchar](500) NULL, " & _
                          "[cst] [varchar](500) NULL, " & _
                          "[subtotal] [money] NULL CONSTRAINT [DF_CREDITNOTE_HEADER_subtotal]  DEFAULT (0), " & _
                          "[cessamt] [money] NULL CONSTRAINT [DF_CREDITNOTE_HEADER_cessamt]  DEFAULT (0), " & _
                          "[taxamt] [money] NULL CONSTRAINT [DF_CREDITNOTE_HEADER_taxamt]  DEFAULT (0), " & _
                          "[discount] [money] NULL CONSTRAINT [DF_CREDITNOTE_HEADER_discount]  DEFAULT (0), " & _
                          "[granttotal] [money] NULL CONSTRAINT [DF_CREDITNOTE_HEADER_granttotal]  DEFAULT (0), " & _
                          "[paidamt] [money] NULL CONSTRAINT [DF_CREDITNOTE_HEADER_paidamt]  DEFAULT (0), " & _
                          "[balamt] [money] NULL CONSTRAINT [DF_CREDITNOTE_HEADER_balamt]  DEFAULT (0), " & _
                          "[mode] [varchar](500) NULL, " & _
                          "[cno] [varchar](500) NULL, " & _
                          "[camt] [money] NULL CONSTRAINT [DF_CREDITNOTE_HEADER_camt]  DEFAULT (0), " & _
                          "[chdate] [datetime] NULL, " & _
                          "[oldbalance] [money] NULL CONSTRAINT [DF_CREDITNOTE_HEADER_oldbalance]  DEFAULT (0), " & _
                          "[bankname] [varchar](500) NULL, " & _
                          "[branch] [varchar](500) NULL, " & _
                          "[accno] [varchar](500) NULL, " & _
                          "[inno] [varchar](500) NULL, " & _
                          "[checkstate] [bit] NULL CONSTRAINT [DF_CREDITNOTE_HEADER_checkstate]  DEFAULT (0), " & _
                          "[fright] [money] NULL CONSTRAINT [DF_CREDITNOTE_HEADER_fright]  DEFAULT (0), " & _
                          "[fina_year] [varchar](500) NULL, " & _
                          "[cashreceived] [money] NULL CONSTRAINT [DF_CREDITNOTE_HEADER_cashreceived]  DEFAULT (0), " & _
                          "[change] [varchar](500) NULL, " & _
                          "[companyname] [varchar](500) NULL, " & _
                          "[uid] [varchar](500) NULL, " & _
                          "[macid] [varchar](500) NULL, " & _
                          "[sid] [varchar](500) NULL, " & _
                          "[roundoff] [varchar](500) NULL, " & _
                          "[orderno] [varchar](500) NULL, " & _
                          "[ex_dutytax] [money] NULL CONSTRAINT [DF_CREDITNOTE_HEADER_ex_dutytax]  DEFAULT (0), " & _
                          "[morderno] [varchar](500) NULL, " & _
                          "[crnno] [varchar](500) NULL, " & _
                          "[crndate] [datetime] NULL, " & _
                          "[cu_gst] [varchar](500) NULL, " & _
                          "[cu_state] [bit] NULL CONSTRAINT [DF_CREDITNOTE_HEADER_cu_state]  DEFAULT (0), " & _
                          "[cu_st_code] [varchar](500) NULL, " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_CREDITNOTE_HEADER_status]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateDebitnote_Details() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[DEBITNOTE_DETAILS]( " & _
                          "[purchaseno] [varchar](500) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_status]  DEFAULT (0), " & _
                          "[itemslno] [varchar](500) NULL, " & _
                          "[company] [varchar](500) NULL, " & _
                          "[item] [varchar](500) NULL, " & _
                          "[quantity] [float] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_quantity]  DEFAULT (0), " & _
                          "[up] [money] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_up]  DEFAULT (0), " & _
                          "[tax] [money] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_tax]  DEFAULT (0), " & _
                          "[taxamt] [money] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_taxamt]  DEFAULT (0), " & _
                          "[cess] [money] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_cess]  DEFAULT (0), " & _
                          "[total] [money] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_total]  DEFAULT (0), " & _
                          "[rack] [varchar](500) NULL, " & _
                          "[category] [varchar](500) NULL, " & _
                          "[free_qty] [float] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_free_qty]  DEFAULT (0), " & _
                          "[bcode] [varchar](500) NULL, " & _
                          "[sp] [money] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_sp]  DEFAULT (0), " & _
                          "[ventor] [varchar](500) NULL, " & _
                          "[wsp] [money] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_wsp]  DEFAULT (0), " & _
                          "[discountper] [float] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_discountper]  DEFAULT (0), " & _
                          "[discountamt] [money] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_discountamt]  DEFAULT (0), " & _
                          "[comm] [varchar](500) NULL, " & _
                          "[wcomm] [varchar](500) NULL, " & _
                          "[mrp1] [money] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_mrp1]  DEFAULT (0), " & _
                          "[subcategory] [varchar](500) NULL, " & _
                          "[expirydate] [datetime] NULL, " & _
                          "[dutytaxper] [float] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_dutytaxper]  DEFAULT (0), " & _
                          "[dutytaxamt] [money] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_dutytaxamt]  DEFAULT (0), " & _
                          "[netdutytax] [money] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_netdutytax]  DEFAULT (0), " & _
                          "[prate] [money] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_prate]  DEFAULT (0), " & _
                          "[cgstper] [float] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_cgstper]  DEFAULT (0), " & _
                          "[cgstamt] [money] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_cgstamt]  DEFAULT (0), " & _
                          "[sgstper] [float] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_sgstper]  DEFAULT (0), " & _
                          "[sgstamt] [money] NULL CONSTRAINT [DF_DEBITNOTE_DETAILS_sgstamt]  DEFAULT (0), " & _
                          "[clientid] [varchar](100) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateDebitnote_Header() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[DEBITNOTE_HEADER]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[purchaseno] [varchar](100) NULL, " & _
                          "[invoiceno] [varchar](100) NULL, " & _
                          "[dop] [datetime] NULL, " & _
                          "[dealer] [varchar](100) NULL, " & _
                          "[clientid] [varchar](500) NULL, " & _
                          "[clientname] [varchar](100) NULL, " & _
                          "[site] [varchar](500) NULL, " & _
                          "[purpose] [varchar](500) NULL, " & _
                          "[dealercode] [varchar](500) NULL, " & _
                          "[address] [varchar](500) NULL, " & _
                          "[place] [varchar](3000) NULL, " & _
                          "[phone] [varchar](500) NULL, " & _
                          "[mob] [varchar](500) NULL, " & _
                          "[mode] [varchar](100) NULL, " & _
                          "[cno] [varchar](100) NULL, " & _
                          "[camt] [money] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_camt]  DEFAULT (0), " & _
                          "[chdate] [datetime] NULL, " & _
                          "[netvalue] [money] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_netvalue]  DEFAULT (0), " & _
                          "[taxamt] [money] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_taxamt]  DEFAULT (0), " & _
                          "[cess] [money] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_cess]  DEFAULT (0), " & _
                          "[actualamt] [money] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_actualamt]  DEFAULT (0), " & _
                          "[paidamt] [money] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_paidamt]  DEFAULT (0), " & _
                          "[balamt] [money] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_balamt]  DEFAULT (0), " & _
                          "[oldbalance] [money] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_oldbalance]  DEFAULT (0), " & _
                          "[status] [bit] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_status]  DEFAULT (0), " & _
                          "[remarks] [varchar](100) NULL, " & _
                          "[totalamt] [money] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_totalamt]  DEFAULT (0), " & _
                          "[expense] [money] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_expense]  DEFAULT (0), " & _
                          "[pstate] [bit] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_pstate]  DEFAULT (0), " & _
                          "[pid] [varchar](500) NULL, " & _
                          "[bankname] [varchar](200) NULL, " & _
                          "[checkstate] [bit] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_checkstate]  DEFAULT (0), " & _
                          "[discount] [money] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_discount]  DEFAULT (0), " & _
                          "[fright] [money] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_fright]  DEFAULT (0), " & _
                          "[accno] [varchar](200) NULL, " & _
                          "[branch] [varchar](300) NULL, " & _
                          "[bankstate] [bit] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_bankstate]  DEFAULT (0), " & _
                          "[tin] [varchar](500) NULL, " & _
                          "[fina_year] [varchar](500) NULL, " & _
                          "[roundoff] [float] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_roundoff]  DEFAULT (0), " & _
                          "[decno] [varchar](500) NULL, " & _
                          "[orderno] [varchar](500) NULL, " & _
                          "[ed_cess] [float] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_ed_cess]  DEFAULT (0), " & _
                          "[ed_cessper] [float] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_ed_cessper]  DEFAULT (0), " & _
                          "[hed_cess] [float] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_hed_cess]  DEFAULT (0), " & _
                          "[hed_cessper] [float] NULL CONSTRAINT [DF_DEBITNOTE_HEADER_hed_cessper]  DEFAULT (0), " & _
                          "[dbnno] [varchar](500) NULL, " & _
                          "[dbndate] [datetime] NULL, " & _
                          "[cu_gst] [varchar](50) NULL, " & _
                          "[cu_state] [varchar](50) NULL, " & _
                          "[cu_st_code] [varchar](50) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateFx_Baddebts() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[FX_BADDEBTS]( " & _
                          "[id] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[d_date] [datetime] NULL, " & _
                          "[amount] [money] NULL CONSTRAINT [DF_FX_BADDEBTS_amount]  DEFAULT (0), " & _
                          "[remarks] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateFx_Capital() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[FX_CAPITAL]( " & _
                          "[id] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[amt_date] [datetime] NULL, " & _
                          "[business_man] [varchar](500) NULL, " & _
                          "[remarks] [varchar](500) NULL, " & _
                          "[capital_amt] [money] NULL CONSTRAINT [DF_FX_CAPITAL_capital_amt]  DEFAULT (0), " & _
                          "[typ] [varchar](500) NULL, " & _
                          "[proportion] [varchar](500) NULL, " & _
                          "[entry_no] [varchar](500) NULL, " & _
                          "[final_bal] [money] NULL CONSTRAINT [DF_FX_CAPITAL_final_bal]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateFx_Capital_Interest() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[FX_CAPITAL_INTEREST]( " & _
                          "[id] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[inc_date] [datetime] NULL, " & _
                          "[amt_per] [float] NULL CONSTRAINT [DF_FX_CAPITAL_INTEREST_amt_per]  DEFAULT (0), " & _
                          "[amount] [money] NULL CONSTRAINT [DF_FX_CAPITAL_INTEREST_amount]  DEFAULT (0), " & _
                          "[business_man] [varchar](500) NULL, " & _
                          "[remarks] [varchar](500) NULL, " & _
                          "[trn_type] [varchar](500) NULL, " & _
                          "[entry_no] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateFx_Depreciation() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[FX_DEPRECIATION]( " & _
                          "[id] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[d_date] [datetime] NULL, " & _
                          "[d_per] [float] NULL CONSTRAINT [DF_FX_DEPRECIATION_d_per]  DEFAULT (0), " & _
                          "[d_amt] [money] NULL CONSTRAINT [DF_FX_DEPRECIATION_d_amt]  DEFAULT (0), " & _
                          "[remarks] [varchar](500) NULL, " & _
                          "[d_no] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateFx_Drawings() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[FX_DRAWINGS]( " & _
                          "[id] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[d_date] [datetime] NULL, " & _
                          "[dno] [varchar](500) NULL, " & _
                          "[businesman] [varchar](500) NULL, " & _
                          "[d_value] [money] NULL CONSTRAINT [DF_FX_DRAWINGS_d_value]  DEFAULT (0), " & _
                          "[cash_good] [varchar](500) NULL, " & _
                          "[remarks] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateFx_Payment() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[FX_PAYMENT]( " & _
                          "[id] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[d_date] [datetime] NULL, " & _
                          "[purpose] [varchar](500) NULL, " & _
                          "[businesman] [varchar](500) NULL, " & _
                          "[d_value] [money] NULL CONSTRAINT [DF_FX_PAYMENT_d_value]  DEFAULT (0), " & _
                          "[remarks] [varchar](500) NULL, " & _
                          "[pno] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateFx_Profitloss() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[FX_PROFITLOSS]( " & _
                          "[id] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[e_date] [datetime] NULL, " & _
                          "[entry_no] [varchar](500) NULL, " & _
                          "[amt] [money] NULL CONSTRAINT [DF_FX_PROFITLOSS_amt]  DEFAULT (0), " & _
                          "[type] [varchar](500) NULL, " & _
                          "[remarks] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateFx_Purchaseaccounts() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[FX_PURCHASEACCOUNTS]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[pno] [varchar](500) NULL, " & _
                          "[dop] [datetime] NULL, " & _
                          "[dealer] [varchar](500) NULL, " & _
                          "[dealercode] [varchar](500) NULL, " & _
                          "[paidamt] [money] NULL CONSTRAINT [DF_FX_PURCHASEACCOUNTS_paidamt]  DEFAULT (0), " & _
                          "[actualamt] [money] NULL CONSTRAINT [DF_FX_PURCHASEACCOUNTS_actualamt]  DEFAULT (0), " & _
                          "[balamt] [money] NULL CONSTRAINT [DF_FX_PURCHASEACCOUNTS_balamt]  DEFAULT (0), " & _
                          "[place] [varchar](500) NULL, " & _
                          "[sstatus] [bit] NULL CONSTRAINT [DF_FX_PURCHASEACCOUNTS_sstatus]  DEFAULT (0), " & _
                          "[status] [bit] NULL CONSTRAINT [DF_FX_PURCHASEACCOUNTS_status]  DEFAULT (0), " & _
                          "[camt] [money] NULL CONSTRAINT [DF_FX_PURCHASEACCOUNTS_camt]  DEFAULT (0), " & _
                          "[billno] [varchar](500) NULL, " & _
                          "[billamt] [money] NULL CONSTRAINT [DF_FX_PURCHASEACCOUNTS_billamt]  DEFAULT (0), " & _
                          "[clientid] [varchar](500) NULL, " & _
                          "[clientname] [varchar](500) NULL, " & _
                          "[site] [varchar](500) NULL, " & _
                          "[pstate] [bit] NULL CONSTRAINT [DF_FX_PURCHASEACCOUNTS_pstate]  DEFAULT (0), " & _
                          "[pid] [varchar](100) NULL, " & _
                          "[cno] [varchar](100) NULL, " & _
                          "[bankname] [varchar](100) NULL, " & _
                          "[extrapayamt] [money] NULL CONSTRAINT [DF_FX_PURCHASEACCOUNTS_extrapayamt]  DEFAULT (0), " & _
                          "[mode] [varchar](100) NULL, " & _
                          "[chdate] [varchar](100) NULL, " & _
                          "[fright] [money] NULL CONSTRAINT [DF_FX_PURCHASEACCOUNTS_fright]  DEFAULT (0), " & _
                          "[discount] [money] NULL CONSTRAINT [DF_FX_PURCHASEACCOUNTS_discount]  DEFAULT (0), " & _
                          "[branch] [varchar](100) NULL, " & _
                          "[accno] [varchar](100) NULL, " & _
                          "[particulers] [varchar](500) NULL, " & _
                          "[fina_year] [varchar](500) NULL, " & _
                          "[acc_type] [varchar](500) NULL, " & _
                          "[type] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateFx_Purch_Header() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[FX_PURCH_HEADER]( " & _
                          "[id] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[pdate] [datetime] NULL, " & _
                          "[pno] [varchar](500) NULL, " & _
                          "[invno] [varchar](500) NULL, " & _
                          "[dist] [varchar](500) NULL, " & _
                          "[place] [varchar](500) NULL, " & _
                          "[phn] [varchar](500) NULL, " & _
                          "[tin] [varchar](500) NULL, " & _
                          "[narration] [varchar](500) NULL, " & _
                          "[subtotal] [money] NULL CONSTRAINT [DF_FX_PURCH_HEADER_subtotal]  DEFAULT (0), " & _
                          "[extra] [varchar](500) NULL, " & _
                          "[discount] [money] NULL CONSTRAINT [DF_FX_PURCH_HEADER_discount]  DEFAULT (0), " & _
                          "[netamount] [money] NULL CONSTRAINT [DF_FX_PURCH_HEADER_netamount]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateFx_Salesaccounts() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[FX_SALESACCOUNTS]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[invoiceno] [varchar](500) NULL, " & _
                          "[dop] [datetime] NULL, " & _
                          "[customer] [varchar](500) NULL, " & _
                          "[custcode] [varchar](500) NULL, " & _
                          "[actualamt] [money] NULL CONSTRAINT [DF_FX_SALESACCOUNTS_actualamt]  DEFAULT (0), " & _
                          "[paidamt] [money] NULL CONSTRAINT [DF_FX_SALESACCOUNTS_paidamt]  DEFAULT (0), " & _
                          "[balamt] [money] NULL CONSTRAINT [DF_FX_SALESACCOUNTS_balamt]  DEFAULT (0), " & _
                          "[place] [varchar](500) NULL, " & _
                          "[sstatus] [bit] NULL CONSTRAINT [DF_FX_SALESACCOUNTS_sstatus]  DEFAULT (0), " & _
                          "[status] [bit] NULL CONSTRAINT [DF_FX_SALESACCOUNTS_status]  DEFAULT (0), " & _
                          "[camt] [money] NULL CONSTRAINT [DF_FX_SALESACCOUNTS_camt]  DEFAULT (0), " & _
                          "[billno] [varchar](500) NULL, " & _
                          "[billamt] [money] NULL CONSTRAINT [DF_FX_SALESACCOUNTS_billamt]  DEFAULT (0), " & _
                          "[chno] [varchar](500) NULL, " & _
                          "[bankname] [varchar](500) NULL, " & _
                          "[sid] [varchar](500) NULL, " & _
                          "[mode] [varchar](500) NULL, " & _
                          "[sstate] [bit] NULL CONSTRAINT [DF_FX_SALESACCOUNTS_sstate]  DEFAULT (0), " & _
                          "[chdate] [datetime] NULL, " & _
                          "[fright] [money] NULL CONSTRAINT [DF_FX_SALESACCOUNTS_fright]  DEFAULT (0), " & _
                          "[branch] [varchar](500) NULL, " & _
                          "[accno] [varchar](500) NULL, " & _
                          "[fina_year] [varchar](500) NULL, " & _
                          "[particulers] [varchar](500) NULL, " & _
                          "[acc_type] [varchar](500) NULL, " & _
                          "[narration] [varchar](500) NULL, " & _
                          "[vdate] [datetime] NULL, " & _
                          "[amount] [money] NULL CONSTRAINT [DF_FX_SALESACCOUNTS_amount]  DEFAULT (0), " & _
                          "[checkstate] [bit] NULL CONSTRAINT [DF_FX_SALESACCOUNTS_checkstate]  DEFAULT (0), " & _
                          "[chequestatus] [bit] NULL CONSTRAINT [DF_FX_SALESACCOUNTS_chequestatus]  DEFAULT (0), " & _
                          "[amounttype] [money] NULL CONSTRAINT [DF_FX_SALESACCOUNTS_amounttype]  DEFAULT (0), " & _
                          "[credit] [varchar](500) NULL, " & _
                          "[type] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateFx_Sales_Header() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[FX_SALES_HEADER]( " & _
                          "[id] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[pdate] [datetime] NULL, " & _
                          "[pno] [varchar](500) NULL, " & _
                          "[invno] [varchar](500) NULL, " & _
                          "[dist] [varchar](500) NULL, " & _
                          "[place] [varchar](500) NULL, " & _
                          "[phn] [varchar](500) NULL, " & _
                          "[tin] [varchar](500) NULL, " & _
                          "[narration] [varchar](500) NULL, " & _
                          "[subtotal] [money] NULL CONSTRAINT [DF_FX_SALES_HEADER_subtotal]  DEFAULT (0), " & _
                          "[extra] [varchar](500) NULL, " & _
                          "[discount] [money] NULL CONSTRAINT [DF_FX_SALES_HEADER_discount]  DEFAULT (0), " & _
                          "[netamount] [money] NULL CONSTRAINT [DF_FX_SALES_HEADER_netamount]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateFx_Stockreport() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[FX_STOCKREPORT]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[itemcode] [varchar](500) NULL, " & _
                          "[company] [varchar](500) NULL, " & _
                          "[item] [varchar](500) NULL, " & _
                          "[qty] [float] NULL CONSTRAINT [DF_FX_STOCKREPORT_qty]  DEFAULT (0), " & _
                          "[rack] [varchar](500) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_FX_STOCKREPORT_status]  DEFAULT (0), " & _
                          "[dupqty] [float] NULL CONSTRAINT [DF_FX_STOCKREPORT_dupqty]  DEFAULT (0), " & _
                          "[tax] [money] NULL CONSTRAINT [DF_FX_STOCKREPORT_tax]  DEFAULT (0), " & _
                          "[s_price] [money] NULL CONSTRAINT [DF_FX_STOCKREPORT_s_price]  DEFAULT (0), " & _
                          "[w_s_price] [money] NULL CONSTRAINT [DF_FX_STOCKREPORT_w_s_price]  DEFAULT (0), " & _
                          "[p_price] [money] NULL CONSTRAINT [DF_FX_STOCKREPORT_p_price]  DEFAULT (0), " & _
                          "[ventor] [varchar](500) NULL, " & _
                          "[batchcode] [varchar](500) NULL, " & _
                          "[category] [varchar](500) NULL, " & _
                          "[subcategory] [varchar](500) NULL, " & _
                          "[comm] [varchar](500) NULL, " & _
                          "[wcomm] [varchar](500) NULL, " & _
                          "[discountper] [float] NULL CONSTRAINT [DF_FX_STOCKREPORT_discountper]  DEFAULT (0), " & _
                          "[mrp] [money] NULL CONSTRAINT [DF_FX_STOCKREPORT_mrp]  DEFAULT (0), " & _
                          "[stockstatus] [bit] NULL CONSTRAINT [DF_FX_STOCKREPORT_stockstatus]  DEFAULT (0), " & _
                          "[barcode] [varchar](500) NULL, " & _
                          "[fina_year] [varchar](500) NULL, " & _
                          "[uid] [varchar](500) NULL, " & _
                          "[macid] [varchar](500) NULL, " & _
                          "[companyname] [varchar](500) NULL, " & _
                          "[id] [bigint] NULL, " & _
                          "[onlineorder] [varchar](500) NULL, " & _
                          "[expirydate] [datetime] NULL, " & _
                          "[prate] [money] NULL CONSTRAINT [DF_FX_STOCKREPORT_prate]  DEFAULT (0), " & _
                          "[ex_duty] [varchar](500) NULL, " & _
                          "[orderno] [varchar](500) NULL, " & _
                          "[os] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateGstcyvolinrpt() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[GSTCYVOLINRPT]( " & _
                          "[gstin] [varchar](250) NULL, " & _
                          "[invno] [varchar](250) NULL, " & _
                          "[invdate] [varchar](250) NULL, " & _
                          "[invvalue] [varchar](250) NULL, " & _
                          "[plofsply] [varchar](250) NULL, " & _
                          "[invioicetype] [varchar](250) NULL, " & _
                          "[ecomm] [varchar](250) NULL, " & _
                          "[rate] [varchar](250) NULL, " & _
                          "[applitaxrate] [varchar](250) NULL, " & _
                          "[taxableval] [varchar](250) NULL, " & _
                          "[reversecharge] [varchar](250) NULL, " & _
                          "[custname] [varchar](1000) NULL, " & _
                          "[cess_new] [money] NULL CONSTRAINT [DF_GSTCYVOLINRPT_cess_new]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateMango_Purchasedetails() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[MANGO_PURCHASEDETAILS]( " & _
                          "[slno] [bigint] NULL, " & _
                          "[particulars] [varchar](1000) NULL, " & _
                          "[grade] [varchar](1000) NULL, " & _
                          "[qty] [float] NULL CONSTRAINT [DF_MANGO_PURCHASEDETAILS_qty]  DEFAULT (0), " & _
                          "[rate] [money] NULL CONSTRAINT [DF_MANGO_PURCHASEDETAILS_rate]  DEFAULT (0), " & _
                          "[amt] [money] NULL CONSTRAINT [DF_MANGO_PURCHASEDETAILS_amt]  DEFAULT (0), " & _
                          "[pno] [varchar](100) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateMango_Salesdetails() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[MANGO_SALESDETAILS]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[particulars] [varchar](500) NULL, " & _
                          "[grade] [varchar](500) NULL, " & _
                          "[qty] [float] NULL CONSTRAINT [DF_MANGO_SALESDETAILS_qty]  DEFAULT (0), " & _
                          "[rate] [money] NULL CONSTRAINT [DF_MANGO_SALESDETAILS_rate]  DEFAULT (0), " & _
                          "[amt] [money] NULL CONSTRAINT [DF_MANGO_SALESDETAILS_amt]  DEFAULT (0), " & _
                          "[unit] [varchar](500) NULL, " & _
                          "[container] [varchar](500) NULL, " & _
                          "[pcs] [float] NULL CONSTRAINT [DF_MANGO_SALESDETAILS_pcs]  DEFAULT (0), " & _
                          "[pno] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateManufacturing_Details() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[MANUFACTURING_DETAILS]( " & _
                          "[id] [varchar](500) NULL, " & _
                          "[orderno] [varchar](500) NULL, " & _
                          "[company] [varchar](500) NULL, " & _
                          "[item] [varchar](500) NULL, " & _
                          "[subcategory] [varchar](500) NULL, " & _
                          "[batchcode] [varchar](500) NULL, " & _
                          "[qty] [float] NULL CONSTRAINT [DF_MANUFACTURING_DETAILS_qty]  DEFAULT (0), " & _
                          "[p_price] [money] NULL CONSTRAINT [DF_MANUFACTURING_DETAILS_p_price]  DEFAULT (0), " & _
                          "[mfid] [varchar](50) NULL, " & _
                          "[itemslno] [int] NULL, " & _
                          "[itemcode] [varchar](50) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_MANUFACTURING_DETAILS_status]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateManufacturing_Product() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[MANUFACTURING_PRODUCT]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[id] [varchar](50) NULL, " & _
                          "[mfid] [varchar](50) NULL, " & _
                          "[itemcode] [varchar](50) NULL, " & _
                          "[company] [varchar](350) NULL, " & _
                          "[item] [varchar](500) NULL, " & _
                          "[subcategory] [varchar](500) NULL, " & _
                          "[qty] [float] NULL CONSTRAINT [DF_MANUFACTURING_PRODUCT_qty]  DEFAULT (0), " & _
                          "[totalprice] [money] NULL CONSTRAINT [DF_MANUFACTURING_PRODUCT_totalprice]  DEFAULT (0), " & _
                          "[unitprice] [money] NULL CONSTRAINT [DF_MANUFACTURING_PRODUCT_unitprice]  DEFAULT (0), " & _
                          "[mfqty] [float] NULL CONSTRAINT [DF_MANUFACTURING_PRODUCT_mfqty]  DEFAULT (0), " & _
                          "[mfdate] [datetime] NULL, " & _
                          "[mfstatus] [bit] NULL CONSTRAINT [DF_MANUFACTURING_PRODUCT_mfstatus]  DEFAULT (0), " & _
                          "[status] [bit] NULL CONSTRAINT [DF_MANUFACTURING_PRODUCT_status]  DEFAULT (0), " & _
                          "[orderno] [varchar](500) NULL, " & _
                          "[itmslno] [varchar](500) NULL, " & _
                          "[sparecomp] [varchar](500) NULL, " & _
                          "[spareitem] [varchar](500) NULL, " & _
                          "[sparesubcat] [varchar](500) NULL, " & _
                          "[spareqty] [float] NULL CONSTRAINT [DF_MANUFACTURING_PRODUCT_spareqty]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreatePartyadvance() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[PARTYADVANCE]( " & _
                          "[status] [bit] NULL CONSTRAINT [DF_PARTYADVANCE_status]  DEFAULT (0), " & _
                          "[type] [varchar](50) NULL, " & _
                          "[partyname] [varchar](50) NULL, " & _
                          "[advanceamt] [money] NULL CONSTRAINT [DF_PARTYADVANCE_advanceamt]  DEFAULT (0), " & _
                          "[expdate] [datetime] NULL, " & _
                          "[pid] [varchar](50) NULL, " & _
                          "[partyaddress] [varchar](2350) NULL, " & _
                          "[remarks] [varchar](3450) NULL, " & _
                          "[mobile] [varchar](50) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreatePaymentexpense() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[PAYMENTEXPENSE]( " & _
                          "[status] [bit] NULL CONSTRAINT [DF_PAYMENTEXPENSE_status]  DEFAULT (0), " & _
                          "[peno] [varchar](500) NULL, " & _
                          "[expdate] [datetime] NULL, " & _
                          "[partyadvanceamt] [money] NULL CONSTRAINT [DF_PAYMENTEXPENSE_partyadvanceamt]  DEFAULT (0), " & _
                          "[laboursalary] [money] NULL CONSTRAINT [DF_PAYMENTEXPENSE_laboursalary]  DEFAULT (0), " & _
                          "[labouraditionalcash] [money] NULL CONSTRAINT [DF_PAYMENTEXPENSE_labouraditionalcash]  DEFAULT (0), " & _
                          "[thottamexpence] [money] NULL CONSTRAINT [DF_PAYMENTEXPENSE_thottamexpence]  DEFAULT (0), " & _
                          "[shedexpence] [money] NULL CONSTRAINT [DF_PAYMENTEXPENSE_shedexpence]  DEFAULT (0), " & _
                          "[vehicle_fuel] [varchar](500) NULL, " & _
                          "[vhicleexpence] [money] NULL CONSTRAINT [DF_PAYMENTEXPENSE_vhicleexpence]  DEFAULT (0), " & _
                          "[othervehiclefuel] [varchar](500) NULL, " & _
                          "[partners_expence] [money] NULL CONSTRAINT [DF_PAYMENTEXPENSE_partners_expence]  DEFAULT (0), " & _
                          "[lease] [varchar](500) NULL, " & _
                          "[kh_expence] [money] NULL CONSTRAINT [DF_PAYMENTEXPENSE_kh_expence]  DEFAULT (0), " & _
                          "[pelteren_gardetec_expence] [money] NULL CONSTRAINT [DF_PAYMENTEXPENSE_pelteren_gardetec_expence]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreatePayment_Accounts() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[PAYMENT_ACCOUNTS]( " & _
                          "[status] [bit] NULL CONSTRAINT [DF_PAYMENT_ACCOUNTS_status]  DEFAULT (0), " & _
                          "[shopid] [varchar](100) NULL, " & _
                          "[amount] [money] NULL CONSTRAINT [DF_PAYMENT_ACCOUNTS_amount]  DEFAULT (0), " & _
                          "[pdate] [datetime] NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreatePdf_Billmaster() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[PDF_BILLMASTER]( " & _
                          "[company] [varchar](550) NULL, " & _
                          "[address1] [varchar](550) NULL, " & _
                          "[address2] [varchar](550) NULL, " & _
                          "[address3] [varchar](550) NULL, " & _
                          "[state] [varchar](550) NULL, " & _
                          "[statecode] [varchar](550) NULL, " & _
                          "[gstin] [varchar](550) NULL, " & _
                          "[phone] [varchar](550) NULL, " & _
                          "[mobile] [varchar](550) NULL, " & _
                          "[email] [varchar](550) NULL, " & _
                          "[billno] [varchar](500) NULL, " & _
                          "[billdate] [datetime] NULL, " & _
                          "[cust_name] [varchar](550) NULL, " & _
                          "[cust_addr1] [varchar](550) NULL, " & _
                          "[cust_addr3] [varchar](550) NULL, " & _
                          "[cust_state] [varchar](550) NULL, " & _
                          "[cust_addr2] [varchar](550) NULL, " & _
                          "[cust_gstin] [varchar](550) NULL, " & _
                          "[cust_statecode] [varchar](550) NULL, " & _
                          "[cust_phn] [varchar](550) NULL, " & _
                          "[cust_mob] [varchar](550) NULL, " & _
                          "[vehicle_name] [varchar](550) NULL, " & _
                          "[vehicle_no] [varchar](550) NULL, " & _
                          "[cust_shpadd] [varchar](550) NULL, " & _
                          "[old_bal] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_old_bal]  DEFAULT (0), " & _
                          "[bill_discount] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_discount]  DEFAULT (0), " & _
                          "[bill_discper] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_discper]  DEFAULT (0), " & _
                          "[bill_amount] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_amount]  DEFAULT (0), " & _
                          "[bill_gross] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_gross]  DEFAULT (0), " & _
                          "[bill_tax] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_tax]  DEFAULT (0), " & _
                          "[bill_sgstper] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_sgstper]  DEFAULT (0), " & _
                          "[bill_cgstper] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_cgstper]  DEFAULT (0), " & _
                          "[bill_igstper] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_igstper]  DEFAULT (0), " & _
                          "[bill_cgst] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_cgst]  DEFAULT (0), " & _
                          "[bill_sgst] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_sgst]  DEFAULT (0), " & _
                          "[bill_igst] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_igst]  DEFAULT (0), " & _
                          "[bill_netamt] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_netamt]  DEFAULT (0), " & _
                          "[bill_cash] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_cash]  DEFAULT (0), " & _
                          "[bill_bank] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_bank]  DEFAULT (0), " & _
                          "[bill_paid] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_paid]  DEFAULT (0), " & _
                          "[bill_change] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_change]  DEFAULT (0), " & _
                          "[bill_received] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_received]  DEFAULT (0), " & _
                          "[bill_bal] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_bal]  DEFAULT (0), " & _
                          "[itm_company] [varchar](550) NULL, " & _
                          "[itm_category] [varchar](550) NULL, " & _
                          "[bill_roundoff] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_bill_roundoff]  DEFAULT (0), " & _
                          "[itm_itemname] [varchar](550) NULL, " & _
                          "[itm_subcategory] [varchar](550) NULL, " & _
                          "[itm_qty] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_itm_qty]  DEFAULT (0), " & _
                          "[itm_rate] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_itm_rate]  DEFAULT (0), " & _
                          "[itm_pcs] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_itm_pcs]  DEFAULT (0), " & _
                          "[itm_unit] [varchar](550) NULL, " & _
                          "[itm_mrp] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_itm_mrp]  DEFAULT (0), " & _
                          "[itm_free] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_itm_free]  DEFAULT (0), " & _
                          "[itm_tax] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_itm_tax]  DEFAULT (0), " & _
                          "[itm_cgstper] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_itm_cgstper]  DEFAULT (0), " & _
                          "[itm_sgstper] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_itm_sgstper]  DEFAULT (0), " & _
                          "[itm_igstper] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_itm_igstper]  DEFAULT (0), " & _
                          "[itm_cgstamt] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_itm_cgstamt]  DEFAULT (0), " & _
                          "[itm_sgstamt] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_itm_sgstamt]  DEFAULT (0), " & _
                          "[itm_igstamt] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_itm_igstamt]  DEFAULT (0), " & _
                          "[itm_amount] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_itm_amount]  DEFAULT (0), " & _
                          "[itm_discount] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_itm_discount]  DEFAULT (0), " & _
                          "[itm_discper] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_itm_discper]  DEFAULT (0), " & _
                          "[itm_gross] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_itm_gross]  DEFAULT (0), " & _
                          "[itm_netamt] [float] NULL CONSTRAINT [DF_PDF_BILLMASTER_itm_netamt]  DEFAULT (0), " & _
                          "[itm_itemcode] [varchar](500) NULL, " & _
                          "[itm_batchcode] [varchar](500) NULL, " & _
                          "[itm_serialno] [varchar](500) NULL, " & _
                          "[itm_expiry] [varchar](500) NULL, " & _
                          "[itm_hsn] [varchar](100) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreatePdf_Default_Settings() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[PDF_DEFAULT_SETTINGS]( " & _
                          "[configname] [varchar](100) NULL, " & _
                          "[configpath] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreatePremango_Salesdetails() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[PREMANGO_SALESDETAILS]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[particulars] [varchar](500) NULL, " & _
                          "[grade] [varchar](500) NULL, " & _
                          "[qty] [float] NULL CONSTRAINT [DF_PREMANGO_SALESDETAILS_qty]  DEFAULT (0), " & _
                          "[rate] [money] NULL CONSTRAINT [DF_PREMANGO_SALESDETAILS_rate]  DEFAULT (0), " & _
                          "[amt] [money] NULL CONSTRAINT [DF_PREMANGO_SALESDETAILS_amt]  DEFAULT (0), " & _
                          "[unit] [varchar](500) NULL, " & _
                          "[container] [varchar](500) NULL, " & _
                          "[pcs] [float] NULL CONSTRAINT [DF_PREMANGO_SALESDETAILS_pcs]  DEFAULT (0), " & _
                          "[pno] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreatePresalesmastermango() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[PRESALESMASTERMANGO]( " & _
                          "[pno] [varchar](500) NULL, " & _
                          "[party] [varchar](500) NULL, " & _
                          "[partyaddress] [varchar](500) NULL, " & _
                          "[phone] [varchar](500) NULL, " & _
                          "[mt1] [varchar](500) NULL, " & _
                          "[mt1v] [varchar](500) NULL, " & _
                          "[mt2] [varchar](500) NULL, " & _
                          "[mt2v] [varchar](500) NULL, " & _
                          "[mt3] [varchar](500) NULL, " & _
                          "[mt3v] [varchar](500) NULL, " & _
                          "[mt4] [varchar](500) NULL, " & _
                          "[mt4v] [varchar](500) NULL, " & _
                          "[mt5] [varchar](500) NULL, " & _
                          "[mt5v] [varchar](500) NULL, " & _
                          "[mt6] [varchar](500) NULL, " & _
                          "[mt6v] [varchar](500) NULL, " & _
                          "[mt7] [varchar](500) NULL, " & _
                          "[mt7v] [varchar](500) NULL, " & _
                          "[netval] [money] NULL CONSTRAINT [DF_PRESALESMASTERMANGO_netval]  DEFAULT (0), " & _
                          "[dis] [varchar](500) NULL, " & _
                          "[exp] [money] NULL CONSTRAINT [DF_PRESALESMASTERMANGO_exp]  DEFAULT (0), " & _
                          "[total] [money] NULL CONSTRAINT [DF_PRESALESMASTERMANGO_total]  DEFAULT (0), " & _
                          "[oldbal] [money] NULL CONSTRAINT [DF_PRESALESMASTERMANGO_oldbal]  DEFAULT (0), " & _
                          "[cashpaid] [money] NULL CONSTRAINT [DF_PRESALESMASTERMANGO_cashpaid]  DEFAULT (0), " & _
                          "[totbal] [money] NULL CONSTRAINT [DF_PRESALESMASTERMANGO_totbal]  DEFAULT (0), " & _
                          "[pdate] [datetime] NULL, " & _
                          "[totqty] [float] NULL CONSTRAINT [DF_PRESALESMASTERMANGO_totqty]  DEFAULT (0), " & _
                          "[remarks] [varchar](500) NULL, " & _
                          "[vehicleno] [varchar](500) NULL, " & _
                          "[plgs] [varchar](500) NULL, " & _
                          "[pmode] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreatePurchasemastermango() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[PURCHASEMASTERMANGO]( " & _
                          "[status] [bit] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_status]  DEFAULT (0), " & _
                          "[phone] [varchar](50) NULL, " & _
                          "[party] [varchar](250) NULL, " & _
                          "[mangolease] [varchar](50) NULL, " & _
                          "[partyaddress] [varchar](3000) NULL, " & _
                          "[actualamt] [money] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_actualamt]  DEFAULT (0), " & _
                          "[paidamt] [money] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_paidamt]  DEFAULT (0), " & _
                          "[dealer] [varchar](500) NULL, " & _
                          "[pno] [varchar](100) NULL, " & _
                          "[mt1] [varchar](500) NULL, " & _
                          "[mt1v] [money] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_mt1v]  DEFAULT (0), " & _
                          "[mt2] [varchar](500) NULL, " & _
                          "[mt2v] [money] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_mt2v]  DEFAULT (0), " & _
                          "[mt3] [varchar](500) NULL, " & _
                          "[mt3v] [money] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_mt3v]  DEFAULT (0), " & _
                          "[mt4] [varchar](500) NULL, " & _
                          "[mt4v] [money] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_mt4v]  DEFAULT (0), " & _
                          "[mt5] [varchar](500) NULL, " & _
                          "[mt5v] [money] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_mt5v]  DEFAULT (0), " & _
                          "[mt6] [varchar](500) NULL, " & _
                          "[mt6v] [money] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_mt6v]  DEFAULT (0), " & _
                          "[mt7] [varchar](500) NULL, " & _
                          "[mt7v] [money] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_mt7v]  DEFAULT (0), " & _
                          "[netval] [money] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_netval]  DEFAULT (0), " & _
                          "[dis] [money] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_dis]  DEFAULT (0), " & _
                          "[exp] [money] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_exp]  DEFAULT (0), " & _
                          "[total] [money] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_total]  DEFAULT (0), " & _
                          "[oldbal] [money] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_oldbal]  DEFAULT (0), " & _
                          "[cashpaid] [money] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_cashpaid]  DEFAULT (0), " & _
                          "[totbal] [money] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_totbal]  DEFAULT (0), " & _
                          "[pdate] [datetime] NULL, " & _
                          "[ldate] [datetime] NULL, " & _
                          "[totqty] [float] NULL CONSTRAINT [DF_PURCHASEMASTERMANGO_totqty]  DEFAULT (0), " & _
                          "[pmode] [nvarchar](110) NULL, " & _
                          "[remarks] [varchar](1500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreatePurch_Order_Details() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[PURCH_ORDER_DETAILS]( " & _
                          "[company] [varchar](500) NULL, " & _
                          "[itemname] [varchar](500) NULL, " & _
                          "[subcategory] [varchar](500) NULL, " & _
                          "[qty] [float] NULL CONSTRAINT [DF_PURCH_ORDER_DETAILS_qty]  DEFAULT (0), " & _
                          "[rate] [money] NULL CONSTRAINT [DF_PURCH_ORDER_DETAILS_rate]  DEFAULT (0), " & _
                          "[taxper] [float] NULL CONSTRAINT [DF_PURCH_ORDER_DETAILS_taxper]  DEFAULT (0), " & _
                          "[pno] [varchar](500) NULL, " & _
                          "[sale_qty] [float] NULL CONSTRAINT [DF_PURCH_ORDER_DETAILS_sale_qty]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreatePurch_Order_Header() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[PURCH_ORDER_HEADER]( " & _
                          "[id] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[pno] [varchar](500) NULL, " & _
                          "[pdate] [datetime] NULL, " & _
                          "[distributor] [varchar](500) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_PURCH_ORDER_HEADER_status]  DEFAULT (0), " & _
                          "[narration] [varchar](500) NULL, " & _
                          "[typ] [varchar](500) NULL, " & _
                          "[refno] [varchar](500) NULL, " & _
                          "[orderno] [varchar](500) NULL, " & _
                          "[advance] [money] NULL CONSTRAINT [DF_PURCH_ORDER_HEADER_advance]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateQt_Details() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[QT_DETAILS]( " & _
                          "[itemcode] [varchar](500) NULL, " & _
                          "[company] [varchar](500) NULL, " & _
                          "[item] [varchar](500) NULL, " & _
                          "[qty] [float] NULL CONSTRAINT [DF_QT_DETAILS_qty]  DEFAULT (0), " & _
                          "[price] [money] NULL CONSTRAINT [DF_QT_DETAILS_price]  DEFAULT (0), " & _
                          "[subcategory] [varchar](500) NULL, " & _
                          "[tax] [money] NULL CONSTRAINT [DF_QT_DETAILS_tax]  DEFAULT (0), " & _
                          "[batch] [varchar](500) NULL, " & _
                          "[total] [money] NULL CONSTRAINT [DF_QT_DETAILS_total]  DEFAULT (0), " & _
                          "[mrp] [money] NULL CONSTRAINT [DF_QT_DETAILS_mrp]  DEFAULT (0), " & _
                          "[entry_no] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateQt_Header() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[QT_HEADER]( " & _
                          "[entry_no] [varchar](100) NULL, " & _
                          "[c_name] [varchar](1000) NULL, " & _
                          "[address] [varchar](500) NULL, " & _
                          "[phone] [varchar](500) NULL, " & _
                          "[entry_date] [datetime] NULL, " & _
                          "[total] [money] NULL CONSTRAINT [DF_QT_HEADER_total]  DEFAULT (0), " & _
                          "[remarks] [varchar](500) NULL, " & _
                          "[caption] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateQuatprint() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[QUATPRINT]( " & _
                          "[COMPANY] [varchar](500) NULL, " & _
                          "[ADDRESS] [varchar](500) NULL, " & _
                          "[PHONE] [varchar](500) NULL, " & _
                          "[MOBILE] [varchar](500) NULL, " & _
                          "[GSD_NO] [varchar](500) NULL, " & _
                          "[ENTRYNO] [varchar](500) NULL, " & _
                          "[ENTRYDATE] [varchar](500) NULL, " & _
                          "[CNAME] [varchar](500) NULL, " & _
                          "[ADDRESS1] [varchar](500) NULL, " & _
                          "[PH] [varchar](500) NULL, " & _
                          "[REMARKS] [varchar](500) NULL, " & _
                          "[TOTAL] [money] NULL CONSTRAINT [DF_QUATPRINT_TOTAL]  DEFAULT (0), " & _
                          "[CAPTION] [varchar](500) NULL, " & _
                          "[ID] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[ENTRY_NO] [varchar](500) NULL, " & _
                          "[COMNAME] [varchar](500) NULL, " & _
                          "[ITEM] [varchar](500) NULL, " & _
                          "[SUBCAT] [varchar](500) NULL, " & _
                          "[PRICE] [money] NULL CONSTRAINT [DF_QUATPRINT_PRICE]  DEFAULT (0), " & _
                          "[QTY] [money] NULL CONSTRAINT [DF_QUATPRINT_QTY]  DEFAULT (0), " & _
                          "[TOTALAMT] [money] NULL CONSTRAINT [DF_QUATPRINT_TOTALAMT]  DEFAULT (0), " & _
                          "[MRP] [money] NULL CONSTRAINT [DF_QUATPRINT_MRP]  DEFAULT (0), " & _
                          "[Email] [varchar](500) NULL, " & _
                          "[tin] [varchar](500) NULL, " & _
                          "[uom] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateSalesdetails1() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[SALESDETAILS1]( " & _
                          "[order_no] [varchar](100) NULL, " & _
                          "[invoicetype] [varchar](500) NULL, " & _
                          "[itemcode] [varchar](500) NULL, " & _
                          "[company] [varchar](500) NULL, " & _
                          "[item] [varchar](500) NULL, " & _
                          "[qty] [float] NULL CONSTRAINT [DF_SALESDETAILS1_qty]  DEFAULT (0), " & _
                          "[up] [money] NULL CONSTRAINT [DF_SALESDETAILS1_up]  DEFAULT (0), " & _
                          "[discount] [money] NULL CONSTRAINT [DF_SALESDETAILS1_discount]  DEFAULT (0), " & _
                          "[subcategory] [varchar](500) NULL, " & _
                          "[tax_type] [money] NULL CONSTRAINT [DF_SALESDETAILS1_tax_type]  DEFAULT (0), " & _
                          "[freeqty] [float] NULL CONSTRAINT [DF_SALESDETAILS1_freeqty]  DEFAULT (0), " & _
                          "[taxpercent] [money] NULL CONSTRAINT [DF_SALESDETAILS1_taxpercent]  DEFAULT (0), " & _
                          "[bcode] [varchar](500) NULL, " & _
                          "[nos] [float] NULL CONSTRAINT [DF_SALESDETAILS1_nos]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateSalesmaster1() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[SALESMASTER1]( " & _
                          "[order_no] [varchar](100) NULL, " & _
                          "[custcode] [varchar](500) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_SALESMASTER1_status]  DEFAULT (0), " & _
                          "[invoicetype] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateSalesmastermango() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[SALESMASTERMANGO]( " & _
                          "[status] [bit] NULL CONSTRAINT [DF_SALESMASTERMANGO_status]  DEFAULT (0), " & _
                          "[mt1] [varchar](500) NULL, " & _
                          "[mt2] [varchar](500) NULL, " & _
                          "[mt3] [varchar](500) NULL, " & _
                          "[mt4] [varchar](500) NULL, " & _
                          "[mt5] [varchar](500) NULL, " & _
                          "[mt6] [varchar](500) NULL, " & _
                          "[pno] [varchar](500) NULL, " & _
                          "[party] [varchar](500) NULL, " & _
                          "[partyaddress] [varchar](500) NULL, " & _
                          "[phone] [varchar](500) NULL, " & _
                          "[mt1v] [varchar](500) NULL, " & _
                          "[mt2v] [varchar](500) NULL, " & _
                          "[mt3v] [varchar](500) NULL, " & _
                          "[mt4v] [varchar](500) NULL, " & _
                          "[mt5v] [varchar](500) NULL, " & _
                          "[mt6v] [varchar](500) NULL, " & _
                          "[mt7] [varchar](500) NULL, " & _
                          "[mt7v] [varchar](500) NULL, " & _
                          "[netval] [money] NULL CONSTRAINT [DF_SALESMASTERMANGO_netval]  DEFAULT (0), " & _
                          "[dis] [varchar](500) NULL, " & _
                          "[exp] [money] NULL CONSTRAINT [DF_SALESMASTERMANGO_exp]  DEFAULT (0), " & _
                          "[total] [money] NULL CONSTRAINT [DF_SALESMASTERMANGO_total]  DEFAULT (0), " & _
                          "[oldbal] [money] NULL CONSTRAINT [DF_SALESMASTERMANGO_oldbal]  DEFAULT (0), " & _
                          "[cashpaid] [money] NULL CONSTRAINT [DF_SALESMASTERMANGO_cashpaid]  DEFAULT (0), " & _
                          "[totbal] [money] NULL CONSTRAINT [DF_SALESMASTERMANGO_totbal]  DEFAULT (0), " & _
                          "[pdate] [datetime] NULL, " & _
                          "[totqty] [float] NULL CONSTRAINT [DF_SALESMASTERMANGO_totqty]  DEFAULT (0), " & _
                          "[remarks] [varchar](500) NULL, " & _
                          "[vehicleno] [varchar](500) NULL, " & _
                          "[plgs] [varchar](500) NULL, " & _
                          "[pmode] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateService_Details() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[SERVICE_DETAILS]( " & _
                          "[service_date] [datetime] NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_SERVICE_DETAILS_status]  DEFAULT (0), " & _
                          "[totalamt] [money] NULL CONSTRAINT [DF_SERVICE_DETAILS_totalamt]  DEFAULT (0), " & _
                          "[cmp_no] [varchar](500) NULL, " & _
                          "[company] [varchar](200) NULL, " & _
                          "[item] [varchar](500) NULL, " & _
                          "[batchcode] [varchar](100) NULL, " & _
                          "[subcategory] [varchar](500) NULL, " & _
                          "[qty] [money] NULL CONSTRAINT [DF_SERVICE_DETAILS_qty]  DEFAULT (0), " & _
                          "[up] [money] NULL CONSTRAINT [DF_SERVICE_DETAILS_up]  DEFAULT (0), " & _
                          "[taxper] [money] NULL CONSTRAINT [DF_SERVICE_DETAILS_taxper]  DEFAULT (0), " & _
                          "[tax] [money] NULL CONSTRAINT [DF_SERVICE_DETAILS_tax]  DEFAULT (0), " & _
                          "[taxable] [money] NULL CONSTRAINT [DF_SERVICE_DETAILS_taxable]  DEFAULT (0), " & _
                          "[servicename] [varchar](500) NULL, " & _
                          "[charge] [money] NULL CONSTRAINT [DF_SERVICE_DETAILS_charge]  DEFAULT (0), " & _
                          "[complaintno] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateService_Eng_Details() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[SERVICE_ENG_DETAILS]( " & _
                          "[cmp_no] [varchar](500) NULL, " & _
                          "[emp_id] [varchar](100) NULL, " & _
                          "[sid] [varchar](500) NULL, " & _
                          "[charge] [money] NULL CONSTRAINT [DF_SERVICE_ENG_DETAILS_charge]  DEFAULT (0), " & _
                          "[tax] [money] NULL CONSTRAINT [DF_SERVICE_ENG_DETAILS_tax]  DEFAULT (0), " & _
                          "[commision] [money] NULL CONSTRAINT [DF_SERVICE_ENG_DETAILS_commision]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateService_Header() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[SERVICE_HEADER]( " & _
                          "[id] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[cmp_no] [varchar](500) NULL, " & _
                          "[entry_date] [datetime] NULL, " & _
                          "[name] [varchar](500) NULL, " & _
                          "[srv_charge] [money] NULL CONSTRAINT [DF_SERVICE_HEADER_srv_charge]  DEFAULT (0), " & _
                          "[srv_tax] [money] NULL CONSTRAINT [DF_SERVICE_HEADER_srv_tax]  DEFAULT (0), " & _
                          "[spare_cost] [money] NULL CONSTRAINT [DF_SERVICE_HEADER_spare_cost]  DEFAULT (0), " & _
                          "[spare_tax] [money] NULL CONSTRAINT [DF_SERVICE_HEADER_spare_tax]  DEFAULT (0), " & _
                          "[commission] [money] NULL CONSTRAINT [DF_SERVICE_HEADER_commission]  DEFAULT (0), " & _
                          "[discount] [money] NULL CONSTRAINT [DF_SERVICE_HEADER_discount]  DEFAULT (0), " & _
                          "[tot_tax] [money] NULL CONSTRAINT [DF_SERVICE_HEADER_tot_tax]  DEFAULT (0), " & _
                          "[net_amt] [money] NULL CONSTRAINT [DF_SERVICE_HEADER_net_amt]  DEFAULT (0), " & _
                          "[mode] [varchar](50) NULL, " & _
                          "[cash] [money] NULL CONSTRAINT [DF_SERVICE_HEADER_cash]  DEFAULT (0), " & _
                          "[bank_amt] [money] NULL CONSTRAINT [DF_SERVICE_HEADER_bank_amt]  DEFAULT (0), " & _
                          "[bank] [varchar](500) NULL, " & _
                          "[branch] [varchar](500) NULL, " & _
                          "[acc] [varchar](500) NULL, " & _
                          "[cheque] [varchar](500) NULL, " & _
                          "[ch_date] [datetime] NULL, " & _
                          "[pass_cheque] [bit] NULL CONSTRAINT [DF_SERVICE_HEADER_pass_cheque]  DEFAULT (0), " & _
                          "[cancel_cheque] [bit] NULL CONSTRAINT [DF_SERVICE_HEADER_cancel_cheque]  DEFAULT (0), " & _
                          "[remarks] [varchar](500) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_SERVICE_HEADER_status]  DEFAULT (0), " & _
                          "[service_name] [varchar](500) NULL, " & _
                          "[cust_address] [varchar](500) NULL, " & _
                          "[cust_id] [varchar](500) NULL, " & _
                          "[quantity] [float] NULL CONSTRAINT [DF_SERVICE_HEADER_quantity]  DEFAULT (0), " & _
                          "[cgstper] [float] NULL CONSTRAINT [DF_SERVICE_HEADER_cgstper]  DEFAULT (0), " & _
                          "[cgstamt] [money] NULL CONSTRAINT [DF_SERVICE_HEADER_cgstamt]  DEFAULT (0), " & _
                          "[sgstper] [float] NULL CONSTRAINT [DF_SERVICE_HEADER_sgstper]  DEFAULT (0), " & _
                          "[sgstamt] [money] NULL CONSTRAINT [DF_SERVICE_HEADER_sgstamt]  DEFAULT (0), " & _
                          "[taxable] [money] NULL CONSTRAINT [DF_SERVICE_HEADER_taxable]  DEFAULT (0), " & _
                          "[state] [varchar](200) NULL, " & _
                          "[phone] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateService_Master() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[SERVICE_MASTER]( " & _
                          "[status] [bit] NULL CONSTRAINT [DF_SERVICE_MASTER_status]  DEFAULT (0), " & _
                          "[sid] [varchar](300) NULL, " & _
                          "[charge] [money] NULL CONSTRAINT [DF_SERVICE_MASTER_charge]  DEFAULT (0), " & _
                          "[servicename] [varchar](500) NULL, " & _
                          "[tax] [money] NULL CONSTRAINT [DF_SERVICE_MASTER_tax]  DEFAULT (0), " & _
                          "[taxable] [money] NULL CONSTRAINT [DF_SERVICE_MASTER_taxable]  DEFAULT (0), " & _
                          "[commision] [money] NULL CONSTRAINT [DF_SERVICE_MASTER_commision]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateSettings_Details() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[SETTINGS_DETAILS]( " & _
                          "[setting1] [varchar](500) NULL, " & _
                          "[setting2] [varchar](500) NULL, " & _
                          "[rent] [money] NULL CONSTRAINT [DF_SETTINGS_DETAILS_rent]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateShop_Details() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[SHOP_DETAILS]( " & _
                          "[status] [bit] NULL CONSTRAINT [DF_SHOP_DETAILS_status]  DEFAULT (0), " & _
                          "[shop] [varchar](500) NULL, " & _
                          "[shopid] [varchar](100) NULL, " & _
                          "[name] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateShop_Rent() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[SHOP_RENT]( " & _
                          "[pdate] [datetime] NULL, " & _
                          "[empname] [varchar](100) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_SHOP_RENT_status]  DEFAULT (0), " & _
                          "[shopid] [varchar](100) NULL, " & _
                          "[name] [varchar](500) NULL, " & _
                          "[shop] [varchar](500) NULL, " & _
                          "[place] [varchar](500) NULL, " & _
                          "[rent] [money] NULL CONSTRAINT [DF_SHOP_RENT_rent]  DEFAULT (0), " & _
                          "[amount] [money] NULL CONSTRAINT [DF_SHOP_RENT_amount]  DEFAULT (0), " & _
                          "[balance] [money] NULL CONSTRAINT [DF_SHOP_RENT_balance]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateStaff_Overtime() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[STAFF_OVERTIME]( " & _
                          "[date] [datetime] NULL, " & _
                          "[emp_id] [varchar](500) NULL, " & _
                          "[amount] [money] NULL CONSTRAINT [DF_STAFF_OVERTIME_amount]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateStaff_Userdetails() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[STAFF_USERDETAILS]( " & _
                          "[staff] [varchar](100) NULL, " & _
                          "[username] [varchar](100) NULL, " & _
                          "[password] [varchar](100) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_STAFF_USERDETAILS_status]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateStatemaster() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[STATEMASTER]( " & _
                          "[status] [bit] NULL CONSTRAINT [DF_STATEMASTER_status]  DEFAULT (0), " & _
                          "[state] [varchar](200) NULL, " & _
                          "[state_code] [varchar](200) NULL, " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[statein] [varchar](100) NULL, " & _
                          "[use_status] [bit] NULL CONSTRAINT [DF_STATEMASTER_use_status]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateSupply2() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[SUPPLY2]( " & _
                          "[invoiceno] [varchar](50) NULL, " & _
                          "[itemslno] [int] NULL, " & _
                          "[item] [varchar](300) NULL, " & _
                          "[qty] [int] NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateTerms() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[TERMS]( " & _
                          "[form8] [varchar](500) NULL, " & _
                          "[form8b] [varchar](500) NULL, " & _
                          "[terms1] [varchar](500) NULL, " & _
                          "[terms2] [varchar](500) NULL, " & _
                          "[terms3] [varchar](500) NULL, " & _
                          "[terms4] [varchar](500) NULL, " & _
                          "[terms5] [varchar](500) NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateTin_Master() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[TIN_MASTER]( " & _
                          "[issuerate] [money] NULL CONSTRAINT [DF_TIN_MASTER_issuerate]  DEFAULT (0), " & _
                          "[returnrate] [money] NULL CONSTRAINT [DF_TIN_MASTER_returnrate]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateUsers() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[USERS]( " & _
                          "[username] [varchar](550) NULL, " & _
                          "[userid] [int] NULL, " & _
                          "[password] [varchar](550) NULL, " & _
                          "[right_mst_add] [bit] NULL CONSTRAINT [DF_USERS_right_mst_add]  DEFAULT (0), " & _
                          "[right_mst_mod] [bit] NULL CONSTRAINT [DF_USERS_right_mst_mod]  DEFAULT (0), " & _
                          "[right_mst_del] [bit] NULL CONSTRAINT [DF_USERS_right_mst_del]  DEFAULT (0), " & _
                          "[right_trn_add] [bit] NULL CONSTRAINT [DF_USERS_right_trn_add]  DEFAULT (0), " & _
                          "[right_trn_mod] [bit] NULL CONSTRAINT [DF_USERS_right_trn_mod]  DEFAULT (0), " & _
                          "[right_trn_del] [bit] NULL CONSTRAINT [DF_USERS_right_trn_del]  DEFAULT (0), " & _
                          "[admin] [bit] NULL CONSTRAINT [DF_USERS_admin]  DEFAULT (0), " & _
                          "[view_shortcut] [bit] NULL CONSTRAINT [DF_USERS_view_shortcut]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateUser_Menus() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[USER_MENUS]( " & _
                          "[menu_id] [int] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[menu_name] [varchar](500) NULL, " & _
                          "[description] [varchar](500) NULL, " & _
                          "[master_form] [int] NULL, " & _
                          "[package] [varchar](500) NULL, " & _
                          "[bronze] [int] NULL CONSTRAINT [DF_USER_MENUS_bronze]  DEFAULT (0), " & _
                          "[silver] [int] NULL CONSTRAINT [DF_USER_MENUS_silver]  DEFAULT (0), " & _
                          "[gold] [int] NULL CONSTRAINT [DF_USER_MENUS_gold]  DEFAULT (0), " & _
                          "[diamond] [int] NULL CONSTRAINT [DF_USER_MENUS_diamond]  DEFAULT (0), " & _
                          "[service] [int] NULL CONSTRAINT [DF_USER_MENUS_service]  DEFAULT (0), " & _
                          "[manufacturing] [int] NULL CONSTRAINT [DF_USER_MENUS_manufacturing]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateUser_Roles() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[USER_ROLES]( " & _
                          "[user_id] [int] NULL, " & _
                          "[form_no] [int] NULL, " & _
                          "[menu_id] [int] NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateVoc_Header() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[VOC_HEADER]( " & _
                          "[refno] [varchar](550) NULL, " & _
                          "[cheqno] [varchar](550) NULL, " & _
                          "[bankid] [int] NULL " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreatePartymaster() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[PARTYMASTER]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[partyname] [varchar](500) NULL, " & _
                          "[partyaddress] [varchar](2350) NULL, " & _
                          "[phone] [varchar](500) NULL, " & _
                          "[PID] [varchar](50) NULL, [MOBILE] [varchar](50) NULL, [REMARKS] [varchar](3450) NULL, [LEASEAMT] [money] NULL, [EXPDATE] [datetime] NULL, [NoOfYears] [int] NULL, [LEASE] [bit] NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_PARTYMASTER_status]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    Public Function CreateTerms_And_Conditions() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[TERMS_AND_CONDITIONS]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[terms] [varchar](1000) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_TERMS_AND_CONDITIONS_status]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
    ''' <summary>
    ''' Adds the columns that the jobs read and write but that the tables above were made
    ''' without, as AlterTable adds a column.
    ''' </summary>
    Public Function Altertables() As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("alter  table [BANKCREATION] add [sale_show] [varchar](500) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [ITEMMASTER] add [commpercent] [varchar](500) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [ITEMMASTER] add [itemtype] [varchar](500) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [ITEMMASTER] add [mrp] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [ITEMMASTER] add [purchaseprice] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [ITEMMASTER] add [sellingprice] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [ITEMMASTER] add [taxpercent] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [PURCHASEACCOUNTS] add [mangolease] [varchar](50) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [PURCHASEACCOUNTS] add [refno] [varchar](500) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [PURCHASEDETAILS] add [pprice] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [PURCHASEDETAILS] add [uom] [varchar](100) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [PURCHASEMASTER] add [acno] [varchar](500) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [PURCHASEDETAILS] add [bcess] [float] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [PURCHASEDETAILS] add [cprice] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [PURCHASEDETAILS] add [purchasetype] [varchar](100) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [WITHDRAW] add [taxper] [float] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [WITHDRAW] add [taxable] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [WITHDRAW] add [cgst] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [WITHDRAW] add [sgst] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [WITHDRAW] add [emp] [varchar](500) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [CUSTOMERRECORDS] add [mode] [int] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [CUSTOMERRECORDS] add [route] [varchar](500) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [CUSTOMERRECORDS] add [oldbal] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [SALESDETAILS] add [bonus] [float] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [SALESDETAILS] add [cess] [float] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [SALESDETAILS] add [route] [varchar](500) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [SALESMASTER] add [cdate] [datetime] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [SALESMASTER] add [incentive_amt] [float] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [SALESMASTER] add [incentive_per] [float] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [SALESMASTER] add [remarks] [varchar](500) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [SALESMASTER] add [route] [varchar](500) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [SALESMASTER] add [totbonus] [float] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [SALESMASTER] add [upi] [varchar](500) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STAFF_ATTENDANCE] add [empname] [varchar](100) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STAFF_ATTENDANCE] add [pdate] [datetime] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKREPORT] add [cess] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKREPORT] add [cprice] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKREPORT] add [kilo] [float] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKREPORT] add [litre] [float] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKREPORT] add [tin] [varchar](500) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERDETAILS] add [cgst] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERDETAILS] add [cgstper] [float] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERDETAILS] add [hsn] [varchar](500) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERDETAILS] add [lineslno] [int] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERDETAILS] add [rate] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERDETAILS] add [sgst] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERDETAILS] add [sgstper] [float] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERDETAILS] add [taxable] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERDETAILS] add [total] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERMASTER] add [address] [varchar](550) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERMASTER] add [toname] [varchar](500) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERMASTER] add [totcgst] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERMASTER] add [totgst] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERMASTER] add [totsgst] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERMASTER] add [tottaxable] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERMASTER] add [totval] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERMASTER] add [transporter] [varchar](500) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [STOCKTRANSFERMASTER] add [vehicleno] [varchar](500) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [SUNDRY_DETAILS] add [entrydate] [datetime] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [THERMALPRINT] add [cess_new] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [THERMALPRINT] add [cu_gst] [varchar](50) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [THERMALPRINT] add [gst0] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [THERMALPRINT] add [gst12] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [THERMALPRINT] add [gst18] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [THERMALPRINT] add [gst28] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [THERMALPRINT] add [gst5] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [THERMALPRINT] add [roundoff] [money] NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Com = New SqlCommand("alter  table [THERMALPRINT] add [taxable] [varchar](500) NULL", con1, tabletrans)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function
#End Region
End Class
