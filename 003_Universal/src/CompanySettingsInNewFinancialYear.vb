' Copies the company configuration row from one SQL Server database's COMPANYMASTER table into
' another's, column by column. UpdateCompanyMaster reads the status-0 row through the first
' connection into a DataTable. It then binds each value of that table's first row as a typed
' parameter of one UPDATE run through the second connection. The target's status-0 rows thereby
' take on the source's print sizes and margins, invoice start numbers, option strings and flags,
' percentages and image columns. The caller supplies both connections, and the method opens them
' as needed, closes the source afterwards and leaves the target open.
Imports System.Data.SqlClient
Partial Public Class CompanySettingsInNewFinancialYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Built from selectcom_name.cnstr when the form is created; creating a SqlConnection does not
    ''' open it, and UpdateCompanyMaster works only on the two connections passed to it.
    ''' </summary>
    Dim cn As New SqlConnection(selectcom_name.cnstr)
    Friend WithEvents cboFromdb As System.Windows.Forms.ComboBox
    Friend WithEvents cboTodb As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Returns the count reported by ExecuteNonQuery, which is the number of target rows with
    ''' status = 0 that the UPDATE changed: 1 for a single settings row, 0 if the target has none,
    ''' more if several share status 0, all receiving the same values. cn1 is the source and cn2 the
    ''' destination; if the same connection is passed for both, it is closed after the read and
    ''' reopened by the cn2 check before the update.
    ''' </summary>
    Public Function UpdateCompanyMaster(ByVal cn1 As SqlConnection, ByVal cn2 As SqlConnection) As Integer
        Dim no As Integer
        Dim dt As New DataTable
        Dim da As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim dtcmpy1 As New DataTable
        Dim dtcmpy2 As New DataTable
        Dim dtsettings As New DataTable
        Dim dt2 As New DataTable
        ' Opening only when the state is Closed lets the caller pass a connection that is already
        ' open without Open throwing InvalidOperationException for a second open.
        If cn2.State = ConnectionState.Closed Then
            cn2.Open()
        End If

        ' Column order in this SELECT matters, because most parameter values below are taken by
        ' ordinal (Item(0) to Item(80)); inserting, removing or reordering a column before
        ' online_conn_str shifts every later index onto the wrong setting. For example formtype is
        ' position 0, Print_size8d position 11 and online_conn_str position 80. gst_status, state
        ' and state_code (positions 81 to 83) are read, but the UPDATE never sets them, so the
        ' target keeps its own values for these three.
        da = New SqlDataAdapter("SELECT  formtype, Print_size8, topmargin8, leftmargin8, rightmargin8, bottommargin8, Print_size8b, topmargin8b, leftmargin8b, rightmargin8b, bottommargin8b, Print_size8d, topmargin8d, leftmargin8d, rightmargin8d, bottommargin8d, Print_sizeest, topmarginest, leftmarginest, rightmarginest, bottommarginest, Print_size8e, topmargin8e, leftmargin8e, rightmargin8e, bottommargin8e, defaultformtype, distype8, distype8b, distype8d, distype8h, distypepurchase, printingoption, salesentrydup, Print_sizeH, topmarginH, leftmarginH, rightmarginH, bottommarginH, setestimate, softwaretype, machinetype, form8invoicestart, form8binvoicestart, form8dinvoicestart, form8hinvoicestart, print8withspace, print8bwithspace, print8dwithspace, print8hwithspace, estprintwithcompany, Tprintwithcompany, freeqty, estbillno, expirydate, ClearDayRecord, dutytax, RoundOff, Decimals, SUBPACKAGE, BatchCode_InPrint, PriceFix, ClearBcode, SetMrp, for_manufact, auto_batchcode, BarCode_fastBilling, cashCredit_in_Print, addPrefix_In_print, for_companyname, roundto_one, DPN_PER, CPIN_PER, DRIN_PER, tax_selection, form_8_short_print, tax_on_free, after_tax,PurBill,OneItemEntry,online_conn_str,gst_status,state,state_code,ws_tprint,billing_mode,cpmpo_type,after_tax_sales,Turnover,termal_mrp,gst_as,OnlineSales,tmr,box_in_print,negative_stock,estimate_mode,tax_blw_print,group_by_print,SERV_DISC_TYPE,ISFORPARLOUR,delsalwthstk,adv_print,SIMPLE_QTN,NO_OF_COPIES,TAXINVOICETYPE,ONLINEORDER,INC_TAX_SERVICE,CESS0,CESS5,CESS12,CESS18,CESS28,PDFPRINT,bonusper,bonuslimit,needbatch,upchange,termal_In_estimate,purseal,upicode,logo  FROM  COMPANYMASTER  WHERE status = 0", cn1)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cboFromdb.Text.Trim.ToUpper
        If cn1.State = ConnectionState.Closed Then
            cn1.Open()
        End If
        ' Because cn1 was just opened, Fill leaves it open and the next line closes it. Afterwards
        ' dtcmpy2 holds every status-0 row of the source. If it holds none, the first Rows(0)
        ' access below throws IndexOutOfRangeException, so the UPDATE never runs and nothing in
        ' the target changes.
        da.Fill(dtcmpy2)
        ' cn1 is closed whatever its state on entry, so a caller that passed an open source
        ' connection gets it back closed.
        cn1.Close()
        If cn2.State = ConnectionState.Closed Then
            cn2.Open()
        End If
        ' The WHERE clause has no key beyond status = 0, so every target row with status 0 is
        ' overwritten with the same values. SqlClient matches parameters by name, not by the order
        ' they are added, which is why @needbatch, @termal_In_estimate and @upchange can be added
        ' near the top. Each @name used in this text needs a matching Add below, or execution
        ' fails.
        cmd = New SqlCommand("update COMPANYMASTER set formtype=@formtype,Print_size8=@Print_size8,topmargin8=@topmargin8,leftmargin8=@leftmargin8,rightmargin8=@rightmargin8,bottommargin8=@bottommargin8,Print_size8b=@Print_size8b,topmargin8b=@topmargin8b,leftmargin8b=@leftmargin8b,rightmargin8b=@rightmargin8b,bottommargin8b=@bottommargin8b,Print_size8d=@Print_size8d,topmargin8d=@topmargin8d,leftmargin8d=@leftmargin8d,rightmargin8d=@rightmargin8d,bottommargin8d=@bottommargin8d,Print_sizeest=@Print_sizeest,topmarginest=@topmarginest,leftmarginest=@leftmarginest,rightmarginest=@rightmarginest,bottommarginest=@bottommarginest,Print_size8e=@Print_size8e,topmargin8e=@topmargin8e,leftmargin8e=@leftmargin8e,rightmargin8e=@rightmargin8e,bottommargin8e=@bottommargin8e,defaultformtype=@defaultformtype,distype8=@distype8,distype8b=@distype8b,distype8d=@distype8d,distype8h=@distype8h,distypepurchase=@distypepurchase,printingoption=@printingoption,salesentrydup=@salesentrydup,Print_sizeH=@Print_sizeH,topmarginH=@topmarginH,leftmarginH=@leftmarginH,rightmarginH=@rightmarginH,bottommarginH=@bottommarginH,setestimate=@setestimate,softwaretype=@softwaretype,machinetype=@machinetype,form8invoicestart=@form8invoicestart,form8binvoicestart=@form8binvoicestart,form8dinvoicestart=@form8dinvoicestart,form8hinvoicestart=@form8hinvoicestart,print8withspace=@print8withspace,print8bwithspace=@print8bwithspace,print8dwithspace=@print8dwithspace,print8hwithspace=@print8hwithspace,estprintwithcompany=@estprintwithcompany,Tprintwithcompany=@Tprintwithcompany,freeqty=@freeqty,estbillno=@estbillno,expirydate=@expirydate,ClearDayRecord=@ClearDayRecord,dutytax=@dutytax,RoundOff=@RoundOff,Decimals=@Decimals,SUBPACKAGE=@SUBPACKAGE,BatchCode_InPrint=@BatchCode_InPrint,PriceFix=@PriceFix,ClearBcode=@ClearBcode,SetMrp=@SetMrp,for_manufact=@for_manufact,auto_batchcode=@auto_batchcode,BarCode_fastBilling=@BarCode_fastBilling,cashCredit_in_Print=@cashCredit_in_Print,addPrefix_In_print=@addPrefix_In_print,for_companyname=@for_companyname,roundto_one=@roundto_one,DPN_PER=@DPN_PER,CPIN_PER=@CPIN_PER,DRIN_PER=@DRIN_PER,tax_selection=@tax_selection,form_8_short_print=@form_8_short_print,tax_on_free=@tax_on_free,after_tax=@after_tax,PurBill=@PurBill,OneItemEntry=@OneItemEntry,online_conn_str=@online_conn_str,ws_tprint=@ws_tprint,OnlineSales=@OnlineSales,billing_mode=@billing_mode,cpmpo_type=@cpmpo_type,after_tax_sales=@after_tax_sales,Turnover=@Turnover,termal_mrp=@termal_mrp,gst_as=@gst_as,tmr=@tmr,box_in_print=@box,negative_stock=@negative_stock,estimate_mode=@estimate_mode,tax_blw_print=@tax_blw_print,group_by_print=@group_by_print,SERV_DISC_TYPE=@SERV_DISC_TYPE,ISFORPARLOUR=@ISFORPARLOUR,delsalwthstk=@delsalwthstk,adv_print=@adv_print,SIMPLE_QTN=@SIMPLE_QTN,NO_OF_COPIES=@NO_OF_COPIES,ONLINEORDER=@ONLINEORDER,INC_TAX_SERVICE=@INC_TAX_SERVICE,CESS0=@CESS0,CESS5=@CESS5,CESS12=@CESS12,CESS18=@CESS18,CESS28=@CESS28,PDFPRINT=@PDFPRINT,TAXINVOICETYPE=@TAXINVOICETYPE,bonusper=@bonusper,bonuslimit=@bonuslimit ,needbatch=@needbatch,upchange =@upchange,termal_In_estimate=@termal_In_estimate,purseal=@purseal,upicode=@upicode,logo=@logo WHERE status = 0", cn2)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cboTodb.Text.Trim.ToUpper
        ' Every value comes from the first source row; if several source rows have status 0, the
        ' SELECT has no ORDER BY, so which one is first is not fixed. A DBNull is sent as SQL
        ' NULL, and a value that cannot be converted to the declared SqlDbType makes
        ' ExecuteNonQuery throw, leaving the target unchanged.
        cmd.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item(0)
        cmd.Parameters.Add("@needbatch", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("needbatch")
        cmd.Parameters.Add("@termal_In_estimate", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("termal_In_estimate")
        cmd.Parameters.Add("@upchange", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("upchange")
        ' The Float print size and four margins of each layout group follow the SELECT's
        ' five-column blocks: positions 1 to 5, 6 to 10, 11 to 15, 16 to 20, 21 to 25 and 34 to
        ' 38.
        cmd.Parameters.Add("@Print_size8", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(1)
        cmd.Parameters.Add("@topmargin8", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(2)
        cmd.Parameters.Add("@leftmargin8", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(3)
        cmd.Parameters.Add("@rightmargin8", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(4)
        cmd.Parameters.Add("@bottommargin8", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(5)
        cmd.Parameters.Add("@Print_size8b", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(6)
        cmd.Parameters.Add("@topmargin8b", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(7)
        cmd.Parameters.Add("@leftmargin8b", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(8)
        cmd.Parameters.Add("@rightmargin8b", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(9)
        cmd.Parameters.Add("@bottommargin8b", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(10)

        ' Print_size8d is looked up by name while its neighbours use ordinals 12 to 15; both reach
        ' the same row, since that name and position 11 are the same column.
        cmd.Parameters.Add("@Print_size8d", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item("Print_size8d")
        cmd.Parameters.Add("@topmargin8d", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(12)
        cmd.Parameters.Add("@leftmargin8d", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(13)
        cmd.Parameters.Add("@rightmargin8d", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(14)
        cmd.Parameters.Add("@bottommargin8d", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(15)
        cmd.Parameters.Add("@Print_sizeest", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(16)
        cmd.Parameters.Add("@topmarginest", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(17)
        cmd.Parameters.Add("@leftmarginest", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(18)
        cmd.Parameters.Add("@rightmarginest", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(19)
        cmd.Parameters.Add("@bottommarginest", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(20)
        cmd.Parameters.Add("@Print_size8e", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(21)
        cmd.Parameters.Add("@topmargin8e", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(22)
        cmd.Parameters.Add("@leftmargin8e", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(23)
        cmd.Parameters.Add("@rightmargin8e", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(24)
        cmd.Parameters.Add("@bottommargin8e", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(25)
        ' For variable-length types the declared Size caps what is sent, so a source string longer
        ' than 250 characters here would reach the target cut to 250.
        cmd.Parameters.Add("@defaultformtype", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item(26)
        cmd.Parameters.Add("@distype8", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item(27)
        cmd.Parameters.Add("@distype8b", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item(28)
        cmd.Parameters.Add("@distype8d", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item(29)
        cmd.Parameters.Add("@distype8h", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item(30)
        cmd.Parameters.Add("@distypepurchase", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item(31)
        cmd.Parameters.Add("@printingoption", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item(32)
        cmd.Parameters.Add("@salesentrydup", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item(33)
        cmd.Parameters.Add("@Print_sizeH", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(34)
        cmd.Parameters.Add("@topmarginH", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(35)
        cmd.Parameters.Add("@leftmarginH", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(36)
        cmd.Parameters.Add("@rightmarginH", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(37)
        cmd.Parameters.Add("@bottommarginH", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item(38)
        cmd.Parameters.Add("@setestimate", SqlDbType.VarChar, 150).Value = dtcmpy2.Rows(0).Item(39)

        cmd.Parameters.Add("@softwaretype", SqlDbType.VarChar, 150).Value = dtcmpy2.Rows(0).Item(40)
        cmd.Parameters.Add("@machinetype", SqlDbType.VarChar, 150).Value = dtcmpy2.Rows(0).Item(41)
        ' The four invoice start numbers at positions 42 to 45 are sent as Int, so a source value
        ' that does not fit an Int makes the UPDATE fail.
        cmd.Parameters.Add("@form8invoicestart", SqlDbType.Int).Value = dtcmpy2.Rows(0).Item(42)
        cmd.Parameters.Add("@form8binvoicestart", SqlDbType.Int).Value = dtcmpy2.Rows(0).Item(43)
        cmd.Parameters.Add("@form8dinvoicestart", SqlDbType.Int).Value = dtcmpy2.Rows(0).Item(44)
        cmd.Parameters.Add("@form8hinvoicestart", SqlDbType.Int).Value = dtcmpy2.Rows(0).Item(45)
        cmd.Parameters.Add("@print8withspace", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item(46)
        cmd.Parameters.Add("@print8bwithspace", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item(47)
        cmd.Parameters.Add("@print8dwithspace", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item(48)
        cmd.Parameters.Add("@print8hwithspace", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item(49)
        cmd.Parameters.Add("@estprintwithcompany", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item(50)
        cmd.Parameters.Add("@Tprintwithcompany", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item(51)
        cmd.Parameters.Add("@freeqty", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item(52)
        cmd.Parameters.Add("@estbillno", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item(53)
        ' From expirydate (position 54) to SetMrp (position 63) the declared size is 50, so longer
        ' source text would be shortened to 50 characters in the target.
        cmd.Parameters.Add("@expirydate", SqlDbType.VarChar, 50).Value = dtcmpy2.Rows(0).Item(54)
        cmd.Parameters.Add("@ClearDayRecord", SqlDbType.VarChar, 50).Value = dtcmpy2.Rows(0).Item(55)
        cmd.Parameters.Add("@dutytax", SqlDbType.VarChar, 50).Value = dtcmpy2.Rows(0).Item(56)
        cmd.Parameters.Add("@RoundOff", SqlDbType.VarChar, 50).Value = dtcmpy2.Rows(0).Item(57)
        cmd.Parameters.Add("@Decimals", SqlDbType.VarChar, 50).Value = dtcmpy2.Rows(0).Item(58)
        cmd.Parameters.Add("@SUBPACKAGE", SqlDbType.VarChar, 50).Value = dtcmpy2.Rows(0).Item(59)
        cmd.Parameters.Add("@BatchCode_InPrint", SqlDbType.VarChar, 50).Value = dtcmpy2.Rows(0).Item(60)
        cmd.Parameters.Add("@PriceFix", SqlDbType.VarChar, 50).Value = dtcmpy2.Rows(0).Item(61)
        cmd.Parameters.Add("@ClearBcode", SqlDbType.VarChar, 50).Value = dtcmpy2.Rows(0).Item(62)
        cmd.Parameters.Add("@SetMrp", SqlDbType.VarChar, 50).Value = dtcmpy2.Rows(0).Item(63)
        ' Bit parameters cover positions 64 to 70 and 74 to 77, plus ISFORPARLOUR by name further
        ' down.
        cmd.Parameters.Add("@for_manufact", SqlDbType.Bit).Value = dtcmpy2.Rows(0).Item(64)
        cmd.Parameters.Add("@auto_batchcode", SqlDbType.Bit).Value = dtcmpy2.Rows(0).Item(65)
        cmd.Parameters.Add("@BarCode_fastBilling", SqlDbType.Bit).Value = dtcmpy2.Rows(0).Item(66)
        cmd.Parameters.Add("@cashCredit_in_Print", SqlDbType.Bit).Value = dtcmpy2.Rows(0).Item(67)
        cmd.Parameters.Add("@addPrefix_In_print", SqlDbType.Bit).Value = dtcmpy2.Rows(0).Item(68)
        ' for_companyname is read by name, but it also sits at ordinal 69, between
        ' addPrefix_In_print and roundto_one, so the positional sequence stays intact around it.
        cmd.Parameters.Add("@for_companyname", SqlDbType.Bit).Value = dtcmpy2.Rows(0).Item("for_companyname")
        cmd.Parameters.Add("@roundto_one", SqlDbType.Bit).Value = dtcmpy2.Rows(0).Item(70)
        ' The three values at positions 71 to 73 are sent as Money rather than Float like the
        ' margins above.
        cmd.Parameters.Add("@DPN_PER", SqlDbType.Money).Value = dtcmpy2.Rows(0).Item(71)
        cmd.Parameters.Add("@CPIN_PER", SqlDbType.Money).Value = dtcmpy2.Rows(0).Item(72)
        cmd.Parameters.Add("@DRIN_PER", SqlDbType.Money).Value = dtcmpy2.Rows(0).Item(73)
        cmd.Parameters.Add("@tax_selection", SqlDbType.Bit).Value = dtcmpy2.Rows(0).Item(74)

        cmd.Parameters.Add("@form_8_short_print", SqlDbType.Bit).Value = dtcmpy2.Rows(0).Item(75)
        cmd.Parameters.Add("@tax_on_free", SqlDbType.Bit).Value = dtcmpy2.Rows(0).Item(76)
        cmd.Parameters.Add("@after_tax", SqlDbType.Bit).Value = dtcmpy2.Rows(0).Item(77)
        cmd.Parameters.Add("@PurBill", SqlDbType.VarChar, 200).Value = dtcmpy2.Rows(0).Item(78)
        cmd.Parameters.Add("@OneItemEntry", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item(79)
        ' online_conn_str at position 80 is the last value taken by ordinal. From here on every
        ' value is read by column name, so later columns can move within the SELECT without
        ' breaking the mapping, though each must stay in its list.
        cmd.Parameters.Add("@online_conn_str", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item(80)

        cmd.Parameters.Add("@ws_tprint", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("ws_tprint")
        cmd.Parameters.Add("@billing_mode", SqlDbType.VarChar, 200).Value = dtcmpy2.Rows(0).Item("billing_mode")
        cmd.Parameters.Add("@cpmpo_type", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("cpmpo_type")
        cmd.Parameters.Add("@after_tax_sales", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("after_tax_sales")
        cmd.Parameters.Add("@Turnover", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("Turnover")
        cmd.Parameters.Add("@termal_mrp", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("termal_mrp")
        cmd.Parameters.Add("@gst_as", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("gst_as")
        cmd.Parameters.Add("@OnlineSales", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("OnlineSales")
        cmd.Parameters.Add("@tmr", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item("tmr")
        ' The parameter is named @box but fills the box_in_print column; the UPDATE text pairs
        ' them as box_in_print=@box, so renaming either side needs the other changed too.
        cmd.Parameters.Add("@box", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item("box_in_print")
        cmd.Parameters.Add("@negative_stock", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item("negative_stock")
        cmd.Parameters.Add("@estimate_mode", SqlDbType.VarChar, 200).Value = dtcmpy2.Rows(0).Item("estimate_mode")
        cmd.Parameters.Add("@tax_blw_print", SqlDbType.VarChar, 250).Value = dtcmpy2.Rows(0).Item("tax_blw_print")
        cmd.Parameters.Add("@group_by_print", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("group_by_print")
        cmd.Parameters.Add("@SERV_DISC_TYPE", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("SERV_DISC_TYPE")
        cmd.Parameters.Add("@ISFORPARLOUR", SqlDbType.Bit).Value = dtcmpy2.Rows(0).Item("ISFORPARLOUR")
        cmd.Parameters.Add("@delsalwthstk", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("delsalwthstk")
        cmd.Parameters.Add("@adv_print", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("adv_print")
        cmd.Parameters.Add("@SIMPLE_QTN", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("SIMPLE_QTN")
        ' NO_OF_COPIES and the five CESS values below go as Int, unlike the neighbouring option
        ' strings.
        cmd.Parameters.Add("@NO_OF_COPIES", SqlDbType.Int).Value = dtcmpy2.Rows(0).Item("NO_OF_COPIES")
        cmd.Parameters.Add("@TAXINVOICETYPE", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("TAXINVOICETYPE")
        cmd.Parameters.Add("@INC_TAX_SERVICE", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("INC_TAX_SERVICE")
        cmd.Parameters.Add("@CESS0", SqlDbType.Int).Value = dtcmpy2.Rows(0).Item("CESS0")
        cmd.Parameters.Add("@CESS5", SqlDbType.Int).Value = dtcmpy2.Rows(0).Item("CESS5")
        cmd.Parameters.Add("@CESS12", SqlDbType.Int).Value = dtcmpy2.Rows(0).Item("CESS12")
        cmd.Parameters.Add("@CESS18", SqlDbType.Int).Value = dtcmpy2.Rows(0).Item("CESS18")
        cmd.Parameters.Add("@CESS28", SqlDbType.Int).Value = dtcmpy2.Rows(0).Item("CESS28")
        cmd.Parameters.Add("@ONLINEORDER", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("ONLINEORDER")
        cmd.Parameters.Add("@PDFPRINT", SqlDbType.VarChar, 500).Value = dtcmpy2.Rows(0).Item("PDFPRINT")
        cmd.Parameters.Add("@bonusper", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item("bonusper")
        cmd.Parameters.Add("@bonuslimit", SqlDbType.Float).Value = dtcmpy2.Rows(0).Item("bonuslimit")

        ' The three binary columns are passed as Image parameters, so their bytes reach the target
        ' unchanged; a NULL in the source leaves the target column NULL as well.
        cmd.Parameters.Add("@purseal", SqlDbType.Image).Value = dtcmpy2.Rows(0).Item("purseal")
        cmd.Parameters.Add("@upicode", SqlDbType.Image).Value = dtcmpy2.Rows(0).Item("upicode")
        cmd.Parameters.Add("@logo", SqlDbType.Image).Value = dtcmpy2.Rows(0).Item("logo")

        ' Runs on cn2, which is left open after the method returns; closing it is up to the
        ' caller.
        no = cmd.ExecuteNonQuery()
        Return no

    End Function

End Class
