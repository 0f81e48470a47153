' Copies a fixed list of tables from the SQL Server connection dupcon into same-named MySQL tables
' on mysqlcon, all inside one Click handler of the AlterTable form. The form's shared members
' carry the run: the two connections, the labels Labelx1 and Label5, the bars pb and PB1, and
' BackgroundWorker1 and BackgroundWorker2, which receive the per-table row count and the table
' ordinal. Every block follows one order: truncate the target, fill a new DataTable, write the
' scratch file, bulk-load it, then report. The blocks share the scratch file and the counters rec
' and a, so each block rewrites the file and resets rec before it loads. The only write to SQL
' Server is the SALESDETAILS item-code update, which runs before that table is read.
Imports System.Data
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Drawing.Drawing2D
Partial Public Class AlterTable
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Synchronize-M and Synchronize (both hidden buttons).
    ''' Copies 42 business tables from the SQL Server database behind dupcon into the MySQL database
    ''' behind mysqlcon. It works one table at a time, in the fixed order of the blocks below. For
    ''' each table it truncates the MySQL target, reads the source rows into a DataTable, writes
    ''' them as pipe-delimited lines to d:\data_collection.txt, bulk-loads that file (the client
    ''' sends it, LOCAL, as the server need not see the client's disk), and then updates the
    ''' per-table and overall labels and workers. Nothing here uses a Try block or a
    ''' transaction. An exception ends the run at that point: earlier tables stay replaced, the
    ''' current one is already truncated and may be empty or partly loaded, and later tables are
    ''' left as they were.
    ''' </summary>
    Private Sub btnsyn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsyn.Click, Btnsync.Click
        ' rows and c index the export loops of every block and are reused from table to table. rec
        ' is zeroed before each table's load, so it holds that table's loaded row count rather
        ' than a running total across tables. a is the ordinal of the table being copied and is
        ' set by hand at the top of each block.
        Dim rows As Integer = 0
        Dim ms As Integer
        Dim c As Integer = 0
        Dim rec As Integer = 0
        ' One loader variable serves every table. Each block assigns a new MySqlBulkLoader to it,
        ' so settings such as TableName never carry over from the previous table.
        Dim bulk As MySqlBulkLoader
        Dim mscom As SqlCommand
        Dim tablename As String
        Dim a As Integer
        Dim cc As Integer
        ' totaltables is only the denominator shown in Label5. The ordinal a is written as a
        ' literal in each block, 1 for StockReport up to 42 for SUNDRY_DETAILS, so adding or
        ' removing a block means renumbering every later a value and changing this count to match.
        Dim totaltables As Integer = 42
        Dim pbmax As Integer = 40

        ' PB1 gets its maximum once, from pbmax, and nothing else in this handler touches PB1. The
        ' per-table bar pb is rescaled inside every load step instead.
        PB1.Maximum = pbmax
        ' Most truncates run without checking the state of mysqlcon; only SALESACCOUNTS and
        ' BANK_DETAILS open it first, so it is opened here. The load steps reopen it when they
        ' find it closed. Truncating before the load means each target ends up holding only the
        ' rows loaded from the source.
        If mysqlcon.State = ConnectionState.Closed Then mysqlcon.Open()
        ' Runs once, after mysqlcon has been opened and before the first truncate. The StockReport
        ' truncate on the next line executes on mysqlcon without checking its state, so the
        ' connection must still be open when this call returns.
        mysqltables()
        ' TRUNCATE in MySQL empties the table, restarts any AUTO_INCREMENT counter and commits at
        ' once, so a later failure in this handler cannot bring the old rows back.
        Dim cmd1 As New MySqlCommand("truncate table StockReport", mysqlcon)
        cmd1.ExecuteNonQuery()
        ' Some of these names serve two tables. MySqlDA10/dt10 serve COMPANYMASTER and then
        ' PURCHASEDETAILS, MySqlDA18/dt18 serve STOCKTRANSFERDETAILS and then FX_SALESACCOUNTS,
        ' and MySqlDA42/dt42 serve MANUFACTURING_PRODUCT and then SUNDRY_DETAILS. Each reuse
        ' assigns a new adapter and a new DataTable, so the second table never sees the rows or
        ' columns of the first. The digit in a name does not match the table's position in the
        ' run.
        Dim MySqlDA, MySqlDA1, MySqlDA2, MySqlDA3, MySqlDA4, MySqlDA5, MySqlDA6, MySqlDA7, MySqlDA8, MySqlDA9, _
        MySqlDA10, MySqlDA11, MySqlDA12, MySqlDA13, MySqlDA14, MySqlDA15, MySqlDA16, MySqlDA17, MySqlDA18, MySqlDA19, _
        MySqlDA20, MySqlDA21, MySqlDA22, MySqlDA23, MySqlDA24, MySqlDA25, MySqlDA26, MySqlDA27, MySqlDA28, MySqlDA29, _
        MySqlDA30, MySqlDA31, MySqlDA32, MySqlDA33, MySqlDA34, MySqlDA35, MySqlDA36, MySqlDA37, MySqlDA38, MySqlDA39, _
        MySqlDA40, MySqlDA41, MySqlDA42 As SqlDataAdapter
        Dim dt, dt1, dt2, dt3, dt4, dt5, dt6, dt7, dt8, dt9, _
        dt10, dt11, dt12, dt13, dt14, dt15, dt16, dt17, dt18, dt19, _
        dt20, dt21, dt22, dt23, dt24, dt25, dt26, dt27, dt28, dt29, _
        dt30, dt31, dt32, dt33, dt34, dt35, dt36, dt37, dt38, dt39, _
        dt40, dt41, dt42 As DataTable

        cc = 0
        rec = 0

        ' tablename feeds only the label text. The loader below takes its own literal TableName,
        ' so renaming a table means changing the truncate, the SELECT, this variable and the
        ' loader's TableName.
        tablename = "StockReport"
        a = 1

        'Stockreport
        MySqlDA = New SqlDataAdapter("select slno, ItemCode, company, Item, qty, rack, cast(status as int) as status, dupqty, tax, s_price, w_s_price, p_price, ventor, batchcode, category, subcategory, comm, wcomm, discountper, mrp,cast(stockstatus as int) as stockstatus, barcode, fina_year, Uid, macid, CompanyName, id, OnlineOrder,CONVERT(varchar, CONVERT(datetime,expirydate,111),111) as expirydate, PRate, Ex_duty, OrderNo from stockreport", dupcon)
        ' The SELECT above names its columns instead of using *, because the loader maps fields by
        ' position and this list must follow the column order of the MySQL StockReport. status and
        ' stockstatus are cast to int, so the DataTable holds numbers and the file receives digits
        ' for them. expirydate passes through datetime and back to varchar with CONVERT style 111,
        ' which writes it as year/month/day separated by slashes, whatever the client's culture.
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        dt = New DataTable
        MySqlDA.Fill(dt)
        ' The connection is opened before Fill on purpose. Fill opens a closed connection itself
        ' and closes it again, but it leaves an already open connection open, so this explicit
        ' Close is what releases dupcon. Each table holds the SQL Server connection only for its
        ' own read.
        dupcon.Close()
        ' This write and the load below are guarded by the same two tests: at least one row, and a
        ' non-null first column in the first row. They must stay identical. When this write is
        ' skipped, the scratch file still holds the previous table's lines, and only the matching
        ' skip in the load keeps those lines out of StockReport. When the guard fails, StockReport
        ' stays empty from the truncate and neither label changes.
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0)(0)) Then
                ' Either branch leaves no old content. An existing file is deleted, and a missing
                ' one is created empty and closed at once so that its handle is released before
                ' the writer opens the same path. The StreamWriter below creates or overwrites the
                ' file in any case.
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                ' A StreamWriter built from a path alone writes UTF-8 text. The loader below sets
                ' no CharacterSet, so the server reads these bytes with its own default for LOAD
                ' DATA.
                Dim sw As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt.Rows.Count - 1
                    For c = 0 To dt.Columns.Count - 1
                        ' Every value, the last one included, is followed by a pipe. The &
                        ' operator turns each value into text using the current culture, so a
                        ' decimal 3.5 is written 3.5 where the decimal separator is a point and
                        ' 3,5 where it is a comma. A row starting with slno 12 and ItemCode A7
                        ' begins 12|A7|. Values are written without quoting or escaping, so the
                        ' layout assumes no value contains a pipe or a line break.
                        sw.Write(dt.Rows(rows)(c) & "|")
                    Next
                    ' WriteLine(" ") ends the record with a space and the platform newline, which
                    ' is CR LF on Windows. Because the loader splits lines at LF only, each line
                    ' reaches the server as the real fields plus one more field after the last
                    ' pipe, holding the space and the CR. For example, a two-column row 5, x
                    ' arrives as the fields 5, x and a space with a CR.
                    sw.WriteLine(" ")
                Next
                ' Close flushes the buffered text to disk. It has to happen before the load,
                ' because the loader reads the file from disk, and a writer still open with
                ' unflushed data would leave the file short or locked.
                sw.Close()

            End If
        End If

        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0)(0)) Then
                ' No Columns are added to the loader, so LOAD DATA fills the target's columns from
                ' left to right in table order. The order of the SELECT list, not the DataTable's
                ' column names, decides which value lands in which MySQL column.
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "StockReport"
                bulk.FieldTerminator = "|"
                ' VB string literals have no escape sequences, so this is the two characters
                ' backslash and n. The loader places them inside the LOAD DATA statement, where
                ' MySQL reads them as a line feed.
                bulk.LineTerminator = "\n"
                ' Local is set below, so the client reads this file and sends it to the server,
                ' which must allow LOCAL loads. The path has a forward slash: a backslash in the
                ' LOAD DATA statement's quoted name is taken as an escape.
                bulk.FileName = "d:/data_collection.txt"
                ' Zero lines are skipped because the export above writes data rows only and never
                ' a header line.
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                ' This reopen matters after the SALESACCOUNTS and BANK_DETAILS truncates, which
                ' close mysqlcon. In the other blocks the connection is normally still open from
                ' the truncate step.
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                ' Load returns the number of rows the server reports as inserted. rec starts at
                ' zero for the table, so after this line it is this table's count. For example,
                ' with 250 rows in dt and all 250 inserted, rec becomes 250. Lines the server
                ' rejects or skips make rec smaller than dt.Rows.Count.
                rec += bulk.Load
                ' pb is rescaled to this table's row count just before rec is reported, so a load
                ' where rec equals the row count corresponds to a full bar. With 250 rows, the
                ' maximum is 250 and rec is 250.
                pb.Maximum = dt.Rows.Count
                Labelx1.Refresh()
                ' The text is built from rec, the source row count and tablename, and gives for
                ' example "250 of 250 Added to StockReport". A gap between the two numbers shows
                ' rows the server did not insert.
                Labelx1.Text = rec & " of " & dt.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                ' Label5 shows the table ordinal against totaltables. The word "Added" and the
                ' table name are joined with no space, so the first block shows "1 of 42
                ' AddedStockReport".
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                ' BackgroundWorker2 receives the ordinal a, so successive tables report 1, 2, 3
                ' and so on. In this and most later blocks the report happens only when the table
                ' actually loaded.
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'FINANCIALYEARSETTINGS
        Dim cmd As New MySqlCommand("truncate table FINANCIALYEARSETTINGS", mysqlcon)
        ' There is no state check here: mysqlcon is still open, either from the opening step or
        ' from the StockReport load, because nothing between them closes it.
        cmd.ExecuteNonQuery()
        rec = 0

        tablename = "FINANCIALYEARSETTINGS"
        a = 2

        MySqlDA1 = New SqlDataAdapter("select  slno,CONVERT(varchar, CONVERT(datetime,fyear,111),111) as fyear,CONVERT(varchar, CONVERT(datetime,tyear,111),111) as tyear,cast(status as int) as status,cast(state as int) as state,REPLACE(CONVERT(varchar, fyear, 106), ' ', '-') + '/' + REPLACE(CONVERT(varchar, tyear, 106), ' ', '-') AS year1 from FINANCIALYEARSETTINGS", dupcon)
        ' year1 is computed on the SQL Server side. CONVERT style 106 renders a date as day,
        ' abbreviated month and year separated by spaces, and REPLACE turns the spaces into
        ' hyphens. The fyear and tyear forms are then joined with a slash, so MySQL receives a
        ' ready-made label alongside fyear and tyear in style 111. status and state are cast to
        ' int.
        dt1 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA1.Fill(dt1)
        dupcon.Close()
        If dt1.Rows.Count > 0 Then
            ' The emptiness test reads slno, the first column of this SELECT. Reordering the list
            ' changes which column decides whether FINANCIALYEARSETTINGS is copied at all.
            If Not IsDBNull(dt1.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw1 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt1.Rows.Count - 1
                    For c = 0 To dt1.Columns.Count - 1
                        sw1.Write(dt1.Rows(rows)(c) & "|")
                    Next
                    sw1.WriteLine(" ")
                Next
                sw1.Close()
            End If
        End If

        If dt1.Rows.Count > 0 Then
            If Not IsDBNull(dt1.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "FINANCIALYEARSETTINGS"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt1.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt1.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If
        'salesdetails
        Dim cmd2a As New MySqlCommand("truncate table SALESDETAILS", mysqlcon)
        ' The MySQL copy of SALESDETAILS is emptied before the SQL Server update below runs. If
        ' that update throws, the MySQL table stays empty and none of the later tables are
        ' reached.
        cmd2a.ExecuteNonQuery()

        rec = 0
        tablename = "SALESDETAILS"
        a = 3


        ' Rewrites itemcode in the SQL Server salesdetails table from stockreport wherever Item,
        ' company, subcategory and batch code (bcode against batchcode) all match, so the copy
        ' made next carries the current item codes. Sales rows without a match keep their stored
        ' itemcode. If one sales row matches several stockreport rows, SQL Server's UPDATE ...
        ' FROM takes the value from one of them with no defined choice.
        mscom = New SqlCommand("update salesdetails set salesdetails.itemcode = stockreport.itemcode from salesdetails " _
                                 & "inner join stockreport on " _
                                 & "SALESDETAILS.Item = StockReport.Item And " _
                                 & "SALESDETAILS.company = StockReport.company And " _
                                 & "SALESDETAILS.subcategory = StockReport.subcategory And " _
                                 & "StockReport.batchcode = SALESDETAILS.bcode", dupcon)
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        ' The update runs as a single statement under SQL Server's autocommit, so the change to
        ' the source stays even if a later step fails. The count of changed rows that
        ' ExecuteNonQuery returns is not used.
        mscom.ExecuteNonQuery()
        dupcon.Close()

        ' This read follows the update on the same connection, so itemcode already reflects the
        ' rewrite. status and OnlineOrderStatus are cast to int, and SOP is written in style 111.
        ' The rest of the list passes through unchanged, in the order the MySQL SALESDETAILS
        ' columns must have.
        MySqlDA2 = New SqlDataAdapter("select slno, invoiceNo, invoicetype, ItemSlno, ItemCode, company, Item, Qty, pcs, UP, Discount, TaxableVal, total, taxPercent, taxvalue, taxamt, wsp, pamt, netvalue, " _
                                         & " tindetails, nos, rate, rack, mrp,cast(status as int) as status, camt,CONVERT(varchar, CONVERT(datetime,SOP,111),111) as SOP, bcode, ventor, subcategory, barcode, discountper, discountamt, tax_type, comm, wcomm, mrp1, fina_year, " _
                                         & " Companyname, Uid, macid,cast(OnlineOrderStatus as int) as OnlineOrderStatus, FreeQty, roundoff, extaxper, extax, battery_slno from SALESDETAILS", dupcon)
        dt2 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA2.Fill(dt2)
        dupcon.Close()
        ' The guard tests slno of the first row. If the source has rows but the first one has no
        ' slno, the whole table is skipped, and both labels keep the text of the last table that
        ' loaded.
        If dt2.Rows.Count > 0 Then
            If Not IsDBNull(dt2.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw2 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt2.Rows.Count - 1
                    For c = 0 To dt2.Columns.Count - 1
                        sw2.Write(dt2.Rows(rows)(c) & "|")
                    Next
                    sw2.WriteLine(" ")
                Next
                sw2.Close()
            End If
        End If

        If dt2.Rows.Count > 0 Then
            If Not IsDBNull(dt2.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "SALESDETAILS"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt2.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt2.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'SalesMaster
        Dim cmd5a As New MySqlCommand("truncate table SALESMASTER", mysqlcon)
        ' Like every truncate from here until SALESACCOUNTS, this one uses the open mysqlcon
        ' without checking its state.
        cmd5a.ExecuteNonQuery()


        rec = 0
        tablename = "SALESMASTER"
        a = 4

        ' BillDate and chdate are converted to style 111 text. status, checkstate,
        ' OnlineOrderStatus and return_status are cast to int. The list is long, so a column added
        ' to SALESMASTER on either side must be inserted here at its matching position, or every
        ' field after it shifts one column to the right in MySQL.
        MySqlDA4 = New SqlDataAdapter("select  Slno, invoiceNo, invoicetype,CONVERT(varchar, CONVERT(datetime,BillDate,111),111) as BillDate, SubTotal, total, CessAmt, TaxAmt, discount, GrantTotal, CustCode, custname, address, cst, paidamt, balamt, tin, mode, cno, " _
                                         & " camt,CONVERT(varchar, CONVERT(datetime,chdate,111),111) as chdate, oldbalance,cast(status as int) as status, bankname, sid,cast(checkstate as int) as checkstate, fright, branch, accno, inno, fina_year, cashreceived, change, " _
                                         & "Companyname, Uid, macid,cast(OnlineOrderStatus as int) as OnlineOrderStatus, orderno, RoundOff, ex_dutytax, morderno,cast(return_status as int) as return_status, estno, disc_per, emp_id, refno from SALESMASTER", dupcon)
        dt4 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA4.Fill(dt4)
        dupcon.Close()
        If dt4.Rows.Count > 0 Then
            If Not IsDBNull(dt4.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw4 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt4.Rows.Count - 1
                    For c = 0 To dt4.Columns.Count - 1
                        sw4.Write(dt4.Rows(rows)(c) & "|")
                    Next
                    sw4.WriteLine(" ")
                Next
                sw4.Close()
            End If
        End If

        If dt4.Rows.Count > 0 Then
            If Not IsDBNull(dt4.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "SALESMASTER"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt4.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt4.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'companymaster
        Dim cmd11a As New MySqlCommand("truncate table COMPANYMASTER", mysqlcon)
        cmd11a.ExecuteNonQuery()

        rec = 0
        tablename = "COMPANYMASTER"
        a = 5

        ' The widest SELECT in the run. Its many flag columns (STATUS, FREQSTATUS, for_manufact,
        ' auto_batchcode and the others wrapped in cast) become int so their text is digits. Any
        ' other column is copied as the & operator renders it. The list's order is the contract
        ' with the MySQL COMPANYMASTER layout.
        MySqlDA10 = New SqlDataAdapter("select SLNO, Company, Caption, version, Databasename, Address, Phone, Mobile, Email, Tin, Cst,cast(status as int) as STATUS,cast(FREQSTATUS as int) as  FREQSTATUS, fina_year, formtype, Print_size8, topmargin8, leftmargin8, rightmargin8, bottommargin8, Print_size8b, topmargin8b, leftmargin8b, rightmargin8b, bottommargin8b, Print_size8d, topmargin8d, leftmargin8d, rightmargin8d, bottommargin8d, Print_sizeest, topmarginest, leftmarginest, rightmarginest, bottommarginest, Print_size8e, topmargin8e, leftmargin8e, rightmargin8e, bottommargin8e, defaultformtype, distype8, distype8b, distype8d, distype8h, distypepurchase, printingoption, salesentrydup, Print_sizeH, topmarginH, leftmarginH, rightmarginH, bottommarginH, setestimate, softwaretype, machinetype, form8invoicestart, form8binvoicestart, form8dinvoicestart, form8hinvoicestart, print8withspace, print8bwithspace, print8dwithspace, print8hwithspace, estprintwithcompany, package, Tprintwithcompany, freeqty, estbillno, expirydate, ClearDayRecord, dutytax, RoundOff, Decimals, SUBPACKAGE, BatchCode_InPrint, PriceFix, ClearBcode, SetMrp,cast(for_manufact as int) as for_manufact,cast(auto_batchcode as int) as auto_batchcode,cast(BarCode_fastBilling as int) as BarCode_fastBilling,cast(cashCredit_in_Print as int) as cashCredit_in_Print,cast(addPrefix_In_print as int) as addPrefix_In_print,cast(for_companyname as int) as for_companyname,cast(roundto_one as int) as roundto_one, DPN_PER, CPIN_PER, DRIN_PER,cast(tax_selection as int) as tax_selection,cast(form_8_short_print as int) as form_8_short_print,cast(tax_on_free as int) as tax_on_free,cast(after_tax as int) as after_tax from COMPANYMASTER", dupcon)
        dt10 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA10.Fill(dt10)
        dupcon.Close()
        ' dt10 is used here for COMPANYMASTER and assigned a new DataTable again for
        ' PURCHASEDETAILS, so nothing read here survives into that later block.
        If dt10.Rows.Count > 0 Then
            If Not IsDBNull(dt10.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw10 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt10.Rows.Count - 1
                    For c = 0 To dt10.Columns.Count - 1
                        sw10.Write(dt10.Rows(rows)(c) & "|")
                    Next
                    sw10.WriteLine(" ")
                Next
                sw10.Close()
            End If
        End If

        If dt10.Rows.Count > 0 Then
            If Not IsDBNull(dt10.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "COMPANYMASTER"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt10.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt10.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'STOCKTRANSFERMASTER
        Dim cmd15a As New MySqlCommand("truncate table STOCKTRANSFERMASTER", mysqlcon)
        cmd15a.ExecuteNonQuery()

        rec = 0
        tablename = "STOCKTRANSFERMASTER"
        a = 6

        ' A seven-column table: slno, id, purpose, trans_date, status, state, fina_year. A row
        ' with slno 4, id 9, purpose move and status 1 produces a line starting 4|9|move|, then
        ' trans_date as year/month/day, then 1|, then state and fina_year each followed by a pipe,
        ' then the closing space.
        MySqlDA16 = New SqlDataAdapter("select slno, id, purpose,CONVERT(varchar, CONVERT(datetime,trans_date,111),111) as trans_date,cast(status as int) as status, state, fina_year from STOCKTRANSFERMASTER", dupcon)
        dt16 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA16.Fill(dt16)
        dupcon.Close()
        If dt16.Rows.Count > 0 Then
            If Not IsDBNull(dt16.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw16 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt16.Rows.Count - 1
                    For c = 0 To dt16.Columns.Count - 1
                        sw16.Write(dt16.Rows(rows)(c) & "|")
                    Next
                    sw16.WriteLine(" ")
                Next
                sw16.Close()
            End If
        End If

        If dt16.Rows.Count > 0 Then
            If Not IsDBNull(dt16.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "STOCKTRANSFERMASTER"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt16.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt16.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'STOCKTRANSFERDETAILS
        Dim cmd17a As New MySqlCommand("truncate table STOCKTRANSFERDETAILS", mysqlcon)
        cmd17a.ExecuteNonQuery()

        rec = 0
        tablename = "STOCKTRANSFERDETAILS"
        a = 7

        ' tdate is the only date column converted, and status is the only cast. company, item,
        ' subcategory and bcode pass through as text in this order, ahead of qty and rack.
        MySqlDA18 = New SqlDataAdapter("select slno, id, company, item, subcategory, bcode, qty, rack,cast(status as int) as status,CONVERT(varchar, CONVERT(datetime,tdate,111),111) as tdate, fina_year, taxper from STOCKTRANSFERDETAILS", dupcon)
        dt18 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA18.Fill(dt18)
        dupcon.Close()
        If dt18.Rows.Count > 0 Then
            If Not IsDBNull(dt18.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw18 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt18.Rows.Count - 1
                    For c = 0 To dt18.Columns.Count - 1
                        sw18.Write(dt18.Rows(rows)(c) & "|")
                    Next
                    sw18.WriteLine(" ")
                Next
                sw18.Close()
            End If
        End If

        If dt18.Rows.Count > 0 Then
            If Not IsDBNull(dt18.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "STOCKTRANSFERDETAILS"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt18.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt18.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'ItemMaster
        Dim cmd20a As New MySqlCommand("truncate table ITEMMASTER", mysqlcon)
        cmd20a.ExecuteNonQuery()

        rec = 0
        tablename = "ITEMMASTER"
        a = 8

        ' Two date columns, fdate and tdate, go out in style 111. status, barstatus, stockstatus
        ' and nameStatus are cast to int. The guard in this block tests Slno, the first column
        ' listed.
        MySqlDA21 = New SqlDataAdapter("select Slno, ItemCode, company, item, up, Sp, Tax,cast(status as int) as status, category, subcategory,CONVERT(varchar, CONVERT(datetime,fdate,111),111) as fdate,CONVERT(varchar, CONVERT(datetime,tdate,111),111) as tdate, barcode,cast(barstatus as int) as barstatus, commission, bcode,cast(stockstatus as int) as stockstatus,cast(nameStatus as int) as nameStatus, barcode1, wcommission, equatingunit, punit, sunit, fina_year from ITEMMASTER", dupcon)
        dt21 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA21.Fill(dt21)
        dupcon.Close()
        If dt21.Rows.Count > 0 Then
            If Not IsDBNull(dt21.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw21 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt21.Rows.Count - 1
                    For c = 0 To dt21.Columns.Count - 1
                        sw21.Write(dt21.Rows(rows)(c) & "|")
                    Next
                    sw21.WriteLine(" ")
                Next
                sw21.Close()
            End If
        End If

        If dt21.Rows.Count > 0 Then
            If Not IsDBNull(dt21.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "ITEMMASTER"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt21.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt21.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'CASHTRANSACTIONHISTORY
        Dim cmd23a As New MySqlCommand("truncate table CASHTRANSACTIONHISTORY", mysqlcon)
        cmd23a.ExecuteNonQuery()

        rec = 0
        tablename = "CASHTRANSACTIONHISTORY"
        a = 9

        ' cashdate is formatted, and status is cast to int. cashinc and cashexp are written as the
        ' current culture renders their numbers.
        MySqlDA24 = New SqlDataAdapter("select slno, cashid,CONVERT(varchar, CONVERT(datetime,cashdate,111),111) as cashdate, particular, cashinc, cashexp, payid,cast(status as int) as status, fina_year from CASHTRANSACTIONHISTORY", dupcon)
        dt24 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA24.Fill(dt24)
        dupcon.Close()
        If dt24.Rows.Count > 0 Then
            If Not IsDBNull(dt24.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw24 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt24.Rows.Count - 1
                    For c = 0 To dt24.Columns.Count - 1
                        sw24.Write(dt24.Rows(rows)(c) & "|")
                    Next
                    sw24.WriteLine(" ")
                Next
                sw24.Close()
            End If
        End If

        If dt24.Rows.Count > 0 Then
            If Not IsDBNull(dt24.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "CASHTRANSACTIONHISTORY"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt24.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt24.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'CASHSTATUS
        Dim cmd24a As New MySqlCommand("truncate table CASHSTATUS", mysqlcon)
        cmd24a.ExecuteNonQuery()

        rec = 0
        tablename = "CASHSTATUS"
        a = 10

        ' This list has no date column. Only cashstatus and status are cast, so every other value
        ' reaches the file exactly as the & operator renders it.
        MySqlDA25 = New SqlDataAdapter("select slno, stationname,cast(cashstatus as int) as cashstatus, incharge, pid, mode, cashinhand,cast(status as int) as status, company, type, fina_year from CASHSTATUS", dupcon)
        dt25 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA25.Fill(dt25)
        dupcon.Close()
        If dt25.Rows.Count > 0 Then
            If Not IsDBNull(dt25.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw25 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt25.Rows.Count - 1
                    For c = 0 To dt25.Columns.Count - 1
                        sw25.Write(dt25.Rows(rows)(c) & "|")
                    Next
                    sw25.WriteLine(" ")
                Next
                sw25.Close()
            End If
        End If

        If dt25.Rows.Count > 0 Then
            If Not IsDBNull(dt25.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "CASHSTATUS"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt25.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt25.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If


        'STAFF_MASTER
        Dim cmd43 As New MySqlCommand("truncate table STAFF_MASTER", mysqlcon)
        cmd43.ExecuteNonQuery()

        rec = 0
        tablename = "STAFF_MASTER"
        a = 11


        ' The first column here is ID rather than slno, so the skip test for STAFF_MASTER looks at
        ' ID. SAL_WAGE is cast to int, and DOJ is written in style 111.
        MySqlDA7 = New SqlDataAdapter("select ID, EMP_ID, NAME,CONVERT(varchar, CONVERT(datetime,DOJ,111),111) as DOJ, QUALIFICATION, ADDRESS, PHONE, DESIGNATION,cast(SAL_WAGE as int) as SAL_WAGE, AMOUNT from STAFF_MASTER", dupcon)
        dt7 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA7.Fill(dt7)
        dupcon.Close()
        If dt7.Rows.Count > 0 Then
            If Not IsDBNull(dt7.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw7 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt7.Rows.Count - 1
                    For c = 0 To dt7.Columns.Count - 1
                        sw7.Write(dt7.Rows(rows)(c) & "|")
                    Next
                    sw7.WriteLine(" ")
                Next
                sw7.Close()
            End If
        End If

        If dt7.Rows.Count > 0 Then
            If Not IsDBNull(dt7.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "STAFF_MASTER"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt7.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt7.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'SALESACCOUNTS
        Dim cmd6 As New MySqlCommand("truncate table SALESACCOUNTS", mysqlcon)
        ' Opened here only if needed for the truncate, then closed on the next lines. mysqlcon is
        ' therefore closed while SQL Server is read. The load step reopens it, and if
        ' SALESACCOUNTS has no rows it stays closed until the BANK_DETAILS truncate opens it.
        If mysqlcon.State = ConnectionState.Closed Then
            mysqlcon.Open()
        End If
        cmd6.ExecuteNonQuery()
        mysqlcon.Close()

        rec = 0
        tablename = "SALESACCOUNTS"
        a = 12


        ' DOP and chdate are formatted. sstatus, status, sstate and acc_type are cast to int.
        ' Ref_No is the last column, and this list has it while the FX_SALESACCOUNTS list later in
        ' the run does not.
        MySqlDA6 = New SqlDataAdapter("select slno, invoiceno,CONVERT(varchar, CONVERT(datetime,DOP,111),111) as DOP, Customer, Custcode, ActualAmt, PaidAmt, balAmt, place,cast(sstatus as int) as sstatus,cast(status as int) as status, camt, billno, billamt, Chno, bankname, sid, mode,cast(sstate as int) as sstate,CONVERT(varchar, CONVERT(datetime,chdate,111),111) as chdate, fright, branch, accno, fina_year, particulers,cast(acc_type as int) as acc_type, narration, Ref_No from SALESACCOUNTS", dupcon)
        dt6 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA6.Fill(dt6)
        dupcon.Close()
        If dt6.Rows.Count > 0 Then
            If Not IsDBNull(dt6.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw6 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt6.Rows.Count - 1
                    For c = 0 To dt6.Columns.Count - 1
                        sw6.Write(dt6.Rows(rows)(c) & "|")
                    Next
                    sw6.WriteLine(" ")
                Next
                sw6.Close()
            End If
        End If

        If dt6.Rows.Count > 0 Then
            If Not IsDBNull(dt6.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "SALESACCOUNTS"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt6.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt6.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'BANK_DETAILS
        Dim cmd7a As New MySqlCommand("truncate table BANK_DETAILS", mysqlcon)
        If mysqlcon.State = ConnectionState.Closed Then
            mysqlcon.Open()
        End If
        cmd7a.ExecuteNonQuery()
        ' mysqlcon stays closed until the load step below reopens it, and that step runs only when
        ' BANK_DETAILS has rows; the PURCHASEMASTER truncate that follows opens it if not.
        mysqlcon.Close()

        rec = 0
        tablename = "BANK_DETAILS"
        a = 13

        ' Two dates, pdate and Chdate, go out in style 111. The flag columns otherstatus, status,
        ' pstate, chequestatus, cashstate, Type, checkstate, cancelstate and ACC_TYPE are each
        ' cast to int, while state, sid and checktype pass through unchanged.
        MySqlDA8 = New SqlDataAdapter("select slno,CONVERT(varchar, CONVERT(datetime,pdate,111),111) as pdate, id, purpose, amount, amounttype,cast(otherstatus as int) as otherstatus,cast(status as int) as status,cast(pstate as int) as pstate, pid, Chno,CONVERT(varchar, CONVERT(datetime,Chdate,111),111) as Chdate, Bankname,cast(chequestatus as int) as chequestatus,cast(cashstate as int) as cashstate,cast(Type as int) as Type, state,cast(checkstate as int) as checkstate, sid, branch, accno, checktype,cast(cancelstate as int) as cancelstate, fina_year,cast(ACC_TYPE as int) as ACC_TYPE from BANK_DETAILS", dupcon)
        dt8 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA8.Fill(dt8)
        dupcon.Close()
        If dt8.Rows.Count > 0 Then
            If Not IsDBNull(dt8.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw8 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt8.Rows.Count - 1
                    For c = 0 To dt8.Columns.Count - 1
                        sw8.Write(dt8.Rows(rows)(c) & "|")
                    Next
                    sw8.WriteLine(" ")
                Next
                sw8.Close()
            End If
        End If

        If dt8.Rows.Count > 0 Then
            If Not IsDBNull(dt8.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "BANK_DETAILS"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt8.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt8.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'PURCHASEMASTER
        Dim cmd8a As New MySqlCommand("truncate table PURCHASEMASTER", mysqlcon)
        ' This check is what keeps the chain working after BANK_DETAILS: if that table was empty,
        ' mysqlcon is still closed at this point. From here to SUNDRY_DETAILS, every truncate runs
        ' on the connection left open here or by a load step, with no further state check.
        If mysqlcon.State = ConnectionState.Closed Then mysqlcon.Open()
        cmd8a.ExecuteNonQuery()

        rec = 0
        tablename = "PURCHASEMASTER"
        a = 14

        ' A long purchase header list. DOP and chdate are formatted, and status, pstate,
        ' checkstate, bankstate and return_status are cast. The ed_cess and hed_cess pairs come in
        ' that order. debitnote_header later uses the same leading columns.
        MySqlDA9 = New SqlDataAdapter("select Slno, PurchaseNo, InvoiceNo,CONVERT(varchar, CONVERT(datetime,DOP,111),111) as DOP, Dealer, clientid, clientname, site, purpose, DealerCode, Address, Place, Phone, Mob, mode, cno, camt,CONVERT(varchar, CONVERT(datetime,chdate,111),111) as chdate, netvalue, taxamt, cess, ActualAmt, PaidAmt, BalAmt, oldbalance,cast(status as int) as status, remarks, totalamt, expense,cast(pstate as int) as pstate, pid, Bankname,cast(checkstate as int) as checkstate, discount, fright, accno, branch,cast(bankstate as int) as bankstate, tin, fina_year, roundoff, decno, orderno, ed_cess, ed_cessper, hed_cess, hed_cessper,cast(return_status as int) as return_status, extra, refno from PURCHASEMASTER", dupcon)
        dt9 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA9.Fill(dt9)
        dupcon.Close()
        If dt9.Rows.Count > 0 Then
            If Not IsDBNull(dt9.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw9 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt9.Rows.Count - 1
                    For c = 0 To dt9.Columns.Count - 1
                        sw9.Write(dt9.Rows(rows)(c) & "|")
                    Next
                    sw9.WriteLine(" ")
                Next
                sw9.Close()
            End If
        End If

        If dt9.Rows.Count > 0 Then
            If Not IsDBNull(dt9.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "PURCHASEMASTER"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt9.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt9.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'PURCHASEDETAILS
        Dim cmd9a As New MySqlCommand("truncate table PURCHASEDETAILS", mysqlcon)
        cmd9a.ExecuteNonQuery()

        rec = 0
        tablename = "PURCHASEDETAILS"
        a = 15

        ' This list starts with PurchaseNo, not a serial column, so the first-row null test in
        ' this block checks PurchaseNo. DOP, chdate and expirydate are formatted, status is cast,
        ' and Prate comes last. dt10 receives a new DataTable here.
        MySqlDA10 = New SqlDataAdapter("select PurchaseNo, ItemSlno, company, item, up, Quantity, tax, taxamt, cess, total, rack, mode, cno, wsp, camt,CONVERT(varchar, CONVERT(datetime,chdate,111),111) as chdate,cast(status as int) as status, category, subcategory, clientid, clientname, site,CONVERT(varchar, CONVERT(datetime,DOP,111),111) as DOP, bcode, ventor, free_qty, sp, barcode, DISCOUNTPER, DISCOUNTAMT, comm, wcomm, mrp1, fina_year,CONVERT(varchar, CONVERT(datetime,expirydate,111),111) as expirydate, dutytaxper, dutytaxamt, netdutytax, Prate from PURCHASEDETAILS", dupcon)
        dt10 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA10.Fill(dt10)
        dupcon.Close()
        If dt10.Rows.Count > 0 Then
            ' If the first row has no PurchaseNo, this write and the load below are both skipped,
            ' and PURCHASEDETAILS stays empty in MySQL even when other rows exist.
            If Not IsDBNull(dt10.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw10 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt10.Rows.Count - 1
                    For c = 0 To dt10.Columns.Count - 1
                        sw10.Write(dt10.Rows(rows)(c) & "|")
                    Next
                    sw10.WriteLine(" ")
                Next
                sw10.Close()
            End If
        End If

        If dt10.Rows.Count > 0 Then
            If Not IsDBNull(dt10.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "PURCHASEDETAILS"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt10.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt10.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'OTHER_EXPENSES
        Dim cmd10a As New MySqlCommand("truncate table OTHER_EXPENSES", mysqlcon)
        cmd10a.ExecuteNonQuery()

        rec = 0
        tablename = "OTHER_EXPENSES"
        a = 16

        ' pdate is the only date. otherstatus, status, pstate and selfmodi are cast. Columns such
        ' as te, ta, ob and cdstatus are copied as they are, in the listed order.
        MySqlDA11 = New SqlDataAdapter("select slno,CONVERT(varchar, CONVERT(datetime,pdate,111),111) as pdate, purpose, amount, id, amounttype,cast(otherstatus as int) as otherstatus,cast(status as int) as status, expense, clientid, clientname, site, te, ta, ob, cdstatus,cast(pstate as int) as pstate, pid, sid, dealer, type, oeid,cast(selfmodi as int) as selfmodi, fina_year from OTHER_EXPENSES", dupcon)
        dt11 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA11.Fill(dt11)
        dupcon.Close()
        If dt11.Rows.Count > 0 Then
            If Not IsDBNull(dt11.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw11 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt11.Rows.Count - 1
                    For c = 0 To dt11.Columns.Count - 1
                        sw11.Write(dt11.Rows(rows)(c) & "|")
                    Next
                    sw11.WriteLine(" ")
                Next
                sw11.Close()

            End If
        End If

        If dt11.Rows.Count > 0 Then
            If Not IsDBNull(dt11.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "OTHER_EXPENSES"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt11.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt11.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'PURCHASEACCOUNTS
        Dim cmd11 As New MySqlCommand("truncate table PURCHASEACCOUNTS", mysqlcon)
        cmd11.ExecuteNonQuery()

        rec = 0
        tablename = "PURCHASEACCOUNTS"
        a = 17


        ' DOP and chdate are formatted, and sstatus, status, pstate and acc_type are cast.
        ' FX_PURCHASEACCOUNTS later uses this same column sequence in upper case, so both MySQL
        ' targets need the same layout.
        MySqlDA12 = New SqlDataAdapter("select Slno, pno,CONVERT(varchar, CONVERT(datetime,DOP,111),111) as DOP, Dealer, DealerCode, PaidAmt, ActualAmt, BalAmt, Place,cast(sstatus as int) as sstatus,cast(status as int) as status, camt, billno, billamt, clientid, clientname, site,cast(pstate as int) as pstate, pid, cno, Bankname, extrapayamt, mode,CONVERT(varchar, CONVERT(datetime,chdate,111),111) as chdate, fright, discount, branch, accno, particulers, fina_year,cast(acc_type as int) as acc_type from PURCHASEACCOUNTS", dupcon)
        dt12 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA12.Fill(dt12)
        dupcon.Close()
        If dt12.Rows.Count > 0 Then
            If Not IsDBNull(dt12.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw12 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt12.Rows.Count - 1
                    For c = 0 To dt12.Columns.Count - 1
                        sw12.Write(dt12.Rows(rows)(c) & "|")
                    Next
                    sw12.WriteLine(" ")
                Next
                sw12.Close()
            End If
        End If

        If dt12.Rows.Count > 0 Then
            If Not IsDBNull(dt12.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "PURCHASEACCOUNTS"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt12.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt12.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'Cash
        Dim cmd12a As New MySqlCommand("truncate table cash", mysqlcon)
        cmd12a.ExecuteNonQuery()

        rec = 0
        tablename = "cash"
        a = 18


        ' The table name is lower case here, while most names in this run are upper case. Whether
        ' MySQL treats different letter cases as the same table depends on the server's
        ' lower_case_table_names setting, so this name has to match the target as stored. chdate
        ' is formatted, and status and cashstate are cast.
        MySqlDA13 = New SqlDataAdapter("select  slno, company, address, amount, type,CONVERT(varchar, CONVERT(datetime,chdate,111),111) as chdate,cast(status as int) as status,cast(cashstate as int) as cashstate, fina_year from cash", dupcon)
        dt13 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA13.Fill(dt13)
        dupcon.Close()
        If dt13.Rows.Count > 0 Then
            If Not IsDBNull(dt13.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw13 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt13.Rows.Count - 1
                    For c = 0 To dt13.Columns.Count - 1
                        sw13.Write(dt13.Rows(rows)(c) & "|")
                    Next
                    sw13.WriteLine(" ")
                Next
                sw13.Close()

            End If
        End If

        If dt13.Rows.Count > 0 Then
            If Not IsDBNull(dt13.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "cash"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt13.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt13.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'bankcreation
        Dim cmd13a As New MySqlCommand("truncate table bankcreation", mysqlcon)
        cmd13a.ExecuteNonQuery()

        rec = 0
        tablename = "bankcreation"
        a = 19


        ' accdate and pdate are both converted to style 111, and status and bankstate are cast.
        ' The twelve remaining columns are copied as they are.
        MySqlDA14 = New SqlDataAdapter("select slno, bid, bname, accno,CONVERT(varchar, CONVERT(datetime,accdate,111),111) as accdate,CONVERT(varchar, CONVERT(datetime,pdate,111),111) as pdate, iamt, type,cast(status as int) as status, amt, place, acHolder,cast(bankstate as int) as bankstate, fina_year from bankcreation", dupcon)
        dt14 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA14.Fill(dt14)
        dupcon.Close()
        If dt14.Rows.Count > 0 Then
            If Not IsDBNull(dt14.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw14 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt14.Rows.Count - 1
                    For c = 0 To dt14.Columns.Count - 1
                        sw14.Write(dt14.Rows(rows)(c) & "|")
                    Next
                    sw14.WriteLine(" ")
                Next
                sw14.Close()
            End If
        End If

        If dt14.Rows.Count > 0 Then
            If Not IsDBNull(dt14.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "bankcreation"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt14.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt14.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)

            End If
        End If

        'FX_CAPITAL
        Dim cmd14a As New MySqlCommand("truncate table  FX_CAPITAL", mysqlcon)
        cmd14a.ExecuteNonQuery()

        rec = 0
        tablename = "FX_CAPITAL"
        a = 20

        ' The first column is ID, so the skip test looks at ID. AMT_DATE is formatted. Amounts
        ' such as CAPITAL_AMT and FINAL_BAL are rendered by the current culture when the line is
        ' written.
        MySqlDA15 = New SqlDataAdapter("select ID,CONVERT(varchar, CONVERT(datetime,AMT_DATE,111),111) as AMT_DATE, BUSINESS_MAN, REMARKS, CAPITAL_AMT, TYP, PROPORTION, ENTRY_NO, FINAL_BAL from  FX_CAPITAL", dupcon)
        dt15 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA15.Fill(dt15)
        dupcon.Close()
        If dt15.Rows.Count > 0 Then
            If Not IsDBNull(dt15.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw15 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt15.Rows.Count - 1
                    For c = 0 To dt15.Columns.Count - 1
                        sw15.Write(dt15.Rows(rows)(c) & "|")
                    Next
                    sw15.WriteLine(" ")
                Next
                sw15.Close()
            End If
        End If

        If dt15.Rows.Count > 0 Then
            If Not IsDBNull(dt15.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "FX_CAPITAL"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt15.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt15.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'FX_PURCHASEACCOUNTS
        Dim cmd16a As New MySqlCommand("truncate table  FX_PURCHASEACCOUNTS", mysqlcon)
        cmd16a.ExecuteNonQuery()

        rec = 0
        tablename = "FX_PURCHASEACCOUNTS"
        a = 21

        ' This is the same column sequence as the PURCHASEACCOUNTS select, written in upper case.
        ' Column names in SQL Server queries are usually matched without regard to case, and
        ' position is what the load uses, so the two lists produce lines of identical shape.
        MySqlDA17 = New SqlDataAdapter("select SLNO, PNO,CONVERT(varchar, CONVERT(datetime,DOP,111),111) as DOP, DEALER, DEALERCODE, PAIDAMT, ACTUALAMT, BALAMT, PLACE,cast(SSTATUS as int) as SSTATUS,cast(status as int) as STATUS, CAMT, BILLNO, BILLAMT, CLIENTID, CLIENTNAME, SITE,cast(PSTATE as int) as PSTATE, PID, CNO, BANKNAME, EXTRAPAYAMT, MODE,CONVERT(varchar, CONVERT(datetime,CHDATE,111),111) as CHDATE, FRIGHT, DISCOUNT, BRANCH, ACCNO, PARTICULERS, FINA_YEAR,cast(ACC_TYPE as int) as ACC_TYPE from  FX_PURCHASEACCOUNTS", dupcon)
        dt17 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA17.Fill(dt17)
        dupcon.Close()
        If dt17.Rows.Count > 0 Then
            If Not IsDBNull(dt17.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw17 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt17.Rows.Count - 1
                    For c = 0 To dt17.Columns.Count - 1
                        sw17.Write(dt17.Rows(rows)(c) & "|")
                    Next
                    sw17.WriteLine(" ")
                Next
                sw17.Close()
            End If
        End If

        If dt17.Rows.Count > 0 Then
            If Not IsDBNull(dt17.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "FX_PURCHASEACCOUNTS"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt17.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt17.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)

            End If
        End If

        'FX_SALESACCOUNTS
        Dim cmd18a As New MySqlCommand("truncate table FX_SALESACCOUNTS", mysqlcon)
        cmd18a.ExecuteNonQuery()

        rec = 0
        tablename = "FX_SALESACCOUNTS"
        a = 22

        ' This matches the SALESACCOUNTS list up to NARRATION and has no Ref_No, so the MySQL
        ' FX_SALESACCOUNTS table takes one field fewer per line. dt18 receives a new DataTable,
        ' replacing the STOCKTRANSFERDETAILS rows read earlier.
        MySqlDA18 = New SqlDataAdapter("select SLNO, INVOICENO,CONVERT(varchar, CONVERT(datetime,DOP,111),111) as DOP, CUSTOMER, CUSTCODE, ACTUALAMT, PAIDAMT, BALAMT, PLACE,cast(SSTATUS as int) as SSTATUS,cast(STATUS as int) as STATUS, CAMT, BILLNO, BILLAMT, CHNO, BANKNAME, SID, MODE,cast(SSTATE as int) as SSTATE,CONVERT(varchar, CONVERT(datetime,CHDATE,111),111) as CHDATE, FRIGHT, BRANCH, ACCNO, FINA_YEAR, PARTICULERS,cast(ACC_TYPE as int) as ACC_TYPE, NARRATION from FX_SALESACCOUNTS", dupcon)
        dt18 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA18.Fill(dt18)
        dupcon.Close()
        If dt18.Rows.Count > 0 Then
            If Not IsDBNull(dt18.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw18 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt18.Rows.Count - 1
                    For c = 0 To dt18.Columns.Count - 1
                        sw18.Write(dt18.Rows(rows)(c) & "|")
                    Next
                    sw18.WriteLine(" ")
                Next
                sw18.Close()
            End If
        End If

        If dt18.Rows.Count > 0 Then
            If Not IsDBNull(dt18.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "FX_SALESACCOUNTS"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt18.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt18.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'TRANSCATIONHISTORY
        Dim cmd19a As New MySqlCommand("truncate table TRANSCATIONHISTORY", mysqlcon)
        cmd19a.ExecuteNonQuery()

        rec = 0
        tablename = "TRANSCATIONHISTORY"
        a = 23

        ' transdate is formatted and status is cast. withdraw, invest and balance are written as
        ' numbers in the current culture's format, with no rounding applied here.
        MySqlDA20 = New SqlDataAdapter("select slno, transid, bid, bank, branch,CONVERT(varchar, CONVERT(datetime,transdate,111),111) as transdate, acno, withdraw, invest, balance, payid,cast(status as int) as status, particular, fina_year from TRANSCATIONHISTORY", dupcon)
        dt20 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA20.Fill(dt20)
        dupcon.Close()
        If dt20.Rows.Count > 0 Then
            If Not IsDBNull(dt20.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw20 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt20.Rows.Count - 1
                    For c = 0 To dt20.Columns.Count - 1
                        sw20.Write(dt20.Rows(rows)(c) & "|")
                    Next
                    sw20.WriteLine(" ")
                Next
                sw20.Close()
            End If
        End If

        If dt20.Rows.Count > 0 Then
            If Not IsDBNull(dt20.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "TRANSCATIONHISTORY"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt20.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt20.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'debitnote_header
        Dim cmd21a As New MySqlCommand("truncate table debitnote_header", mysqlcon)
        cmd21a.ExecuteNonQuery()

        rec = 0
        tablename = "debitnote_header"
        a = 24

        ' This shares the PURCHASEMASTER columns from Slno through hed_cessper, then ends with
        ' dbnno and dbndate in place of return_status, extra and refno. dbndate is formatted like
        ' DOP and chdate.
        MySqlDA22 = New SqlDataAdapter("select Slno, PurchaseNo, InvoiceNo,CONVERT(varchar, CONVERT(datetime,DOP,111),111) as DOP, Dealer, clientid, clientname, site, purpose, DealerCode, Address, Place, Phone, Mob, mode, cno, camt,CONVERT(varchar, CONVERT(datetime,chdate,111),111) as chdate, netvalue, taxamt, cess, ActualAmt, PaidAmt, BalAmt, oldbalance,cast(status as int) as status, remarks, totalamt, expense,cast(pstate as int) as pstate, pid, Bankname,cast(checkstate as int) as checkstate, discount, fright, accno, branch,cast(bankstate as int) as bankstate, tin, fina_year, roundoff, decno, orderno, ed_cess, ed_cessper, hed_cess, hed_cessper, dbnno,CONVERT(varchar, CONVERT(datetime,dbndate,111),111) as dbndate from debitnote_header", dupcon)
        dt22 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA22.Fill(dt22)
        dupcon.Close()
        If dt22.Rows.Count > 0 Then
            If Not IsDBNull(dt22.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw22 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt22.Rows.Count - 1
                    For c = 0 To dt22.Columns.Count - 1
                        sw22.Write(dt22.Rows(rows)(c) & "|")
                    Next
                    sw22.WriteLine(" ")
                Next
                sw22.Close()
            End If
        End If

        If dt22.Rows.Count > 0 Then
            If Not IsDBNull(dt22.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "debitnote_header"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt22.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt22.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'creditnote_details
        Dim cmd25a As New MySqlCommand("truncate table creditnote_details", mysqlcon)
        cmd25a.ExecuteNonQuery()

        rec = 0
        tablename = "creditnote_details"
        a = 25

        ' The same column list as the SALESDETAILS select. The item-code update earlier in the run
        ' touched only salesdetails, so this table is copied with its item codes as stored.
        MySqlDA23 = New SqlDataAdapter("select slno, invoiceNo, invoicetype, ItemSlno, ItemCode, company, Item, Qty, pcs, UP, Discount, TaxableVal, total, taxPercent, taxvalue, taxamt, wsp, pamt, netvalue, tindetails, nos, rate, rack, mrp,cast(status as int) as status, camt,CONVERT(varchar, CONVERT(datetime,SOP,111),111) as SOP, bcode, ventor, subcategory, barcode, discountper, discountamt, tax_type, comm, wcomm, mrp1, fina_year, Companyname, Uid, macid,cast(OnlineOrderStatus as int) as OnlineOrderStatus, FreeQty, roundoff, extaxper, extax, Battery_SlNo from creditnote_details", dupcon)
        dt23 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA23.Fill(dt23)
        dupcon.Close()
        If dt23.Rows.Count > 0 Then
            If Not IsDBNull(dt23.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw23 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt23.Rows.Count - 1
                    For c = 0 To dt23.Columns.Count - 1
                        sw23.Write(dt23.Rows(rows)(c) & "|")
                    Next
                    sw23.WriteLine(" ")
                Next
                sw23.Close()
            End If
        End If

        If dt23.Rows.Count > 0 Then
            If Not IsDBNull(dt23.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "creditnote_details"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt23.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt23.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)

            End If
        End If

        'AMCRECORD
        Dim cmd26a As New MySqlCommand("truncate table AMCRECORD", mysqlcon)
        cmd26a.ExecuteNonQuery()

        rec = 0
        tablename = "AMCRECORD"
        a = 26

        ' FROMDATE and TODATE are formatted, and STATUS and RENEWSTATUS are cast. AMCSTATUS is
        ' copied without a cast, so it keeps whatever text the & operator gives its type.
        MySqlDA27 = New SqlDataAdapter("select  SLNO, ID, CUSTOMERNAME, ADDRESS, PHONE, WITHSPARE,CONVERT(varchar, CONVERT(datetime,FROMDATE,111),111) as FROMDATE,CONVERT(varchar, CONVERT(datetime,TODATE,111),111) as TODATE, AMCSTATUS, AMCAMOUNT,cast(status as int) as STATUS,cast(RENEWSTATUS as int) as RENEWSTATUS from AMCRECORD", dupcon)
        dt27 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA27.Fill(dt27)
        dupcon.Close()
        If dt27.Rows.Count > 0 Then
            If Not IsDBNull(dt27.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw27 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt27.Rows.Count - 1
                    For c = 0 To dt27.Columns.Count - 1
                        sw27.Write(dt27.Rows(rows)(c) & "|")
                    Next
                    sw27.WriteLine(" ")
                Next
                sw27.Close()

            End If
        End If

        If dt27.Rows.Count > 0 Then
            If Not IsDBNull(dt27.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "AMCRECORD"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt27.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt27.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'SERVICE_HEADER
        Dim cmd28a As New MySqlCommand("truncate table SERVICE_HEADER", mysqlcon)
        cmd28a.ExecuteNonQuery()

        rec = 0
        tablename = "SERVICE_HEADER"
        a = 27

        ' ENTRY_DATE and CH_DATE are formatted, and PASS_CHEQUE and CANCEL_CHEQUE are cast to int.
        ' The money columns from SRV_CHARGE to BANK_AMT keep the listed order that the MySQL table
        ' must match.
        MySqlDA29 = New SqlDataAdapter("select  ID, CMP_NO,CONVERT(varchar, CONVERT(datetime,ENTRY_DATE,111),111) as ENTRY_DATE, NAME, SRV_CHARGE, SRV_TAX, SPARE_COST, SPARE_TAX, COMMISSION, DISCOUNT, TOT_TAX, NET_AMT, MODE, CASH, BANK_AMT, BANK, BRANCH, ACC, CHEQUE,CONVERT(varchar, CONVERT(datetime,CH_DATE,111),111) as CH_DATE,cast(PASS_CHEQUE as int) as PASS_CHEQUE,cast(CANCEL_CHEQUE as int) as CANCEL_CHEQUE, REMARKS from SERVICE_HEADER", dupcon)
        dt29 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA29.Fill(dt29)
        dupcon.Close()
        If dt29.Rows.Count > 0 Then
            If Not IsDBNull(dt29.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw29 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt29.Rows.Count - 1
                    For c = 0 To dt29.Columns.Count - 1
                        sw29.Write(dt29.Rows(rows)(c) & "|")
                    Next
                    sw29.WriteLine(" ")
                Next
                sw29.Close()

            End If
        End If

        If dt29.Rows.Count > 0 Then
            If Not IsDBNull(dt29.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "SERVICE_HEADER"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt29.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt29.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If


        'FX_DRAWINGS
        Dim cmd29a As New MySqlCommand("truncate table FX_DRAWINGS", mysqlcon)
        cmd29a.ExecuteNonQuery()

        rec = 0
        tablename = "FX_DRAWINGS"
        a = 28


        ' A seven-column table: ID, D_DATE, DNO, BUSINESMAN, D_VALUE, CASH_GOOD, REMARKS. Each
        ' line therefore carries seven pipes before the closing space, with D_DATE in
        ' year/month/day form.
        MySqlDA30 = New SqlDataAdapter("select ID,CONVERT(varchar, CONVERT(datetime,D_DATE,111),111) as D_DATE, DNO, BUSINESMAN, D_VALUE, CASH_GOOD, REMARKS from FX_DRAWINGS", dupcon)
        dt30 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA30.Fill(dt30)
        dupcon.Close()
        If dt30.Rows.Count > 0 Then
            If Not IsDBNull(dt30.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw30 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt30.Rows.Count - 1
                    For c = 0 To dt30.Columns.Count - 1
                        sw30.Write(dt30.Rows(rows)(c) & "|")
                    Next
                    sw30.WriteLine(" ")
                Next
                sw30.Close()

            End If
        End If

        If dt30.Rows.Count > 0 Then
            If Not IsDBNull(dt30.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "FX_DRAWINGS"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt30.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt30.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'FX_SALES_HEADER
        Dim cmd40 As New MySqlCommand("truncate table  FX_SALES_HEADER", mysqlcon)
        cmd40.ExecuteNonQuery()

        rec = 0
        tablename = "FX_SALES_HEADER"
        a = 29

        ' This is the same column list as the FX_PURCH_HEADER select that follows, so the two
        ' MySQL tables take lines of the same shape. Only PDATE is converted.
        MySqlDA40 = New SqlDataAdapter("select  ID,CONVERT(varchar, CONVERT(datetime,PDATE,111),111) as PDATE, PNO, INVNO, DIST, PLACE, PHN, TIN, NARRATION, SUBTOTAL, EXTRA, DISCOUNT, NETAMOUNT from  FX_SALES_HEADER", dupcon)
        dt40 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA40.Fill(dt40)
        dupcon.Close()
        If dt40.Rows.Count > 0 Then
            If Not IsDBNull(dt40.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw40 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt40.Rows.Count - 1
                    For c = 0 To dt40.Columns.Count - 1
                        sw40.Write(dt40.Rows(rows)(c) & "|")
                    Next
                    sw40.WriteLine(" ")
                Next
                sw40.Close()

            End If
        End If

        If dt40.Rows.Count > 0 Then
            If Not IsDBNull(dt40.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "FX_SALES_HEADER"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt40.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt40.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'FX_PURCH_HEADER
        Dim cmd39 As New MySqlCommand("truncate table   FX_PURCH_HEADER", mysqlcon)
        cmd39.ExecuteNonQuery()

        rec = 0
        tablename = "FX_PURCH_HEADER"
        a = 30

        ' This is the same column list as FX_SALES_HEADER. The extra spaces before the table name
        ' in the truncate and in the SELECT have no effect on either statement.
        MySqlDA39 = New SqlDataAdapter("select ID,CONVERT(varchar, CONVERT(datetime,PDATE,111),111) as PDATE, PNO, INVNO, DIST, PLACE, PHN, TIN, NARRATION, SUBTOTAL, EXTRA, DISCOUNT, NETAMOUNT from   FX_PURCH_HEADER", dupcon)
        dt39 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA39.Fill(dt39)
        dupcon.Close()
        If dt39.Rows.Count > 0 Then
            If Not IsDBNull(dt39.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw39 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt39.Rows.Count - 1
                    For c = 0 To dt39.Columns.Count - 1
                        sw39.Write(dt39.Rows(rows)(c) & "|")
                    Next
                    sw39.WriteLine(" ")
                Next
                sw39.Close()

            End If
        End If

        If dt39.Rows.Count > 0 Then
            If Not IsDBNull(dt39.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "FX_PURCH_HEADER"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt39.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt39.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'STAFF_SALARY
        Dim cmd36a As New MySqlCommand("truncate table STAFF_SALARY", mysqlcon)
        cmd36a.ExecuteNonQuery()

        rec = 0
        tablename = "STAFF_SALARY"
        a = 31

        ' Four dates are converted here: ENTRY_DATE, CH_DATE, SAL_FROMDATE and SAL_TODATE.
        ' PASS_CHEQUE, CANCEL_CHEQUE and SAL_ADVANCE are cast to int. CH_DATE sits after REMARKS
        ' rather than next to CHEQUE, and the target's column order must follow this list.
        MySqlDA32 = New SqlDataAdapter("select ID, ENTRY_NO,CONVERT(varchar, CONVERT(datetime,ENTRY_DATE,111),111) as ENTRY_DATE, EMP_ID, NOOFDAYS, EXTRA, ADVANCE, PAIDAMT, MODE, BANK, BRANCH, ACC, CHEQUE, CASH, BANK_AMT,cast(PASS_CHEQUE as int) as PASS_CHEQUE,cast(CANCEL_CHEQUE as int) as CANCEL_CHEQUE, REMARKS,CONVERT(varchar, CONVERT(datetime,CH_DATE,111),111) as CH_DATE,cast(SAL_ADVANCE as int) as SAL_ADVANCE,CONVERT(varchar, CONVERT(datetime,SAL_FROMDATE,111),111) as SAL_FROMDATE,CONVERT(varchar, CONVERT(datetime,SAL_TODATE,111),111) as SAL_TODATE from STAFF_SALARY", dupcon)
        dt32 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA32.Fill(dt32)
        dupcon.Close()
        If dt32.Rows.Count > 0 Then
            If Not IsDBNull(dt32.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw32 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt32.Rows.Count - 1
                    For c = 0 To dt32.Columns.Count - 1
                        sw32.Write(dt32.Rows(rows)(c) & "|")
                    Next
                    sw32.WriteLine(" ")
                Next
                sw32.Close()

            End If
        End If

        If dt32.Rows.Count > 0 Then
            If Not IsDBNull(dt32.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "STAFF_SALARY"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt32.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt32.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)

            End If
        End If

        'FX_PAYMENT
        Dim cmd38a As New MySqlCommand("truncate table FX_PAYMENT", mysqlcon)
        cmd38a.ExecuteNonQuery()

        rec = 0
        tablename = "FX_PAYMENT"
        a = 32

        ' A seven-column table whose last column is PNO. D_DATE is the only conversion, and
        ' nothing is cast.
        MySqlDA33 = New SqlDataAdapter("select ID,CONVERT(varchar, CONVERT(datetime,D_DATE,111),111) as D_DATE, PURPOSE, BUSINESMAN, D_VALUE, REMARKS, PNO from FX_PAYMENT", dupcon)
        dt33 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA33.Fill(dt33)
        dupcon.Close()
        If dt33.Rows.Count > 0 Then
            If Not IsDBNull(dt33.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw33 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt33.Rows.Count - 1
                    For c = 0 To dt33.Columns.Count - 1
                        sw33.Write(dt33.Rows(rows)(c) & "|")
                    Next
                    sw33.WriteLine(" ")
                Next
                sw33.Close()

            End If
        End If

        If dt33.Rows.Count > 0 Then
            If Not IsDBNull(dt33.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "FX_PAYMENT"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt33.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt33.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)

            End If
        End If

        'WITHDRAW

        Dim cmd37a As New MySqlCommand("truncate table WITHDRAW", mysqlcon)
        cmd37a.ExecuteNonQuery()

        rec = 0
        tablename = "WITHDRAW"
        a = 33

        ' wdate and chdate are formatted. checkstate, chequestatus, status, bankstate and
        ' cancelstate are cast to int, while state, mode and paymode are copied unchanged.
        MySqlDA31 = New SqlDataAdapter("select slno, id, purpose, incharge, bname, accno,cast(checkstate as int) as checkstate,cast(chequestatus as int) as chequestatus, state, mode,CONVERT(varchar, CONVERT(datetime,wdate,111),111) as wdate, chno,CONVERT(varchar, CONVERT(datetime,chdate,111),111) as chdate, amount,cast(status as int) as status, chamt, place, paymode,cast(bankstate as int) as bankstate,cast(cancelstate as int) as cancelstate, fina_year from WITHDRAW", dupcon)
        dt31 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA31.Fill(dt31)
        dupcon.Close()
        If dt31.Rows.Count > 0 Then
            If Not IsDBNull(dt31.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw31 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt31.Rows.Count - 1
                    For c = 0 To dt31.Columns.Count - 1
                        sw31.Write(dt31.Rows(rows)(c) & "|")
                    Next
                    sw31.WriteLine(" ")
                Next
                sw31.Close()

            End If
        End If

        If dt31.Rows.Count > 0 Then
            If Not IsDBNull(dt31.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "WITHDRAW"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt31.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt31.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'PAYMENT
        Dim cmd35a As New MySqlCommand("truncate table PAYMENT", mysqlcon)
        cmd35a.ExecuteNonQuery()

        rec = 0
        tablename = "PAYMENT"
        a = 34

        ' chdate and pdate are formatted. Six flag columns are cast: checkstate, chequestatus,
        ' status, cashstate, bankstate and cancelstate. This list names no amount besides paidamt
        ' and camt.
        MySqlDA34 = New SqlDataAdapter("select slno, id, stationname, incharge, mode, bankname, chno,CONVERT(varchar, CONVERT(datetime,chdate,111),111) as chdate,CONVERT(varchar, CONVERT(datetime,pdate,111),111) as pdate, paidamt, camt,cast(checkstate as int) as checkstate,cast(chequestatus as int) as chequestatus,cast(status as int) as status,cast(cashstate as int) as cashstate, tobank, accno, place, state,cast(bankstate as int) as bankstate,cast(cancelstate as int) as cancelstate, fina_year from PAYMENT", dupcon)
        dt34 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA34.Fill(dt34)
        dupcon.Close()
        If dt34.Rows.Count > 0 Then
            If Not IsDBNull(dt34.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw34 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt34.Rows.Count - 1
                    For c = 0 To dt34.Columns.Count - 1
                        sw34.Write(dt34.Rows(rows)(c) & "|")
                    Next
                    sw34.WriteLine(" ")
                Next
                sw34.Close()

            End If
        End If

        If dt34.Rows.Count > 0 Then
            If Not IsDBNull(dt34.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "PAYMENT"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt34.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt34.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'FX_DEPRECIATION
        Dim cmd34a As New MySqlCommand("truncate table FX_DEPRECIATION", mysqlcon)
        cmd34a.ExecuteNonQuery()

        rec = 0
        tablename = "FX_DEPRECIATION"
        a = 35

        ' A six-column table: ID, D_DATE, D_PER, D_AMT, REMARKS, D_NO. Each line therefore holds
        ' six pipe-terminated fields and the closing space.
        MySqlDA35 = New SqlDataAdapter("select ID,CONVERT(varchar, CONVERT(datetime,D_DATE,111),111) as D_DATE, D_PER, D_AMT, REMARKS, D_NO from FX_DEPRECIATION", dupcon)
        dt35 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA35.Fill(dt35)
        dupcon.Close()
        If dt35.Rows.Count > 0 Then
            If Not IsDBNull(dt35.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw35 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt35.Rows.Count - 1
                    For c = 0 To dt35.Columns.Count - 1
                        sw35.Write(dt35.Rows(rows)(c) & "|")
                    Next
                    sw35.WriteLine(" ")
                Next
                sw35.Close()
            End If
        End If

        If dt35.Rows.Count > 0 Then
            If Not IsDBNull(dt35.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "FX_DEPRECIATION"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt35.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt35.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)

            End If
        End If

        'FX_PROFITLOSS
        Dim cmd33a As New MySqlCommand("truncate table FX_PROFITLOSS", mysqlcon)
        cmd33a.ExecuteNonQuery()

        rec = 0
        tablename = "FX_PROFITLOSS"
        a = 36

        ' A six-column table: ID, E_DATE, ENTRY_NO, AMT, TYPE, REMARKS. E_DATE goes out as
        ' year/month/day, and AMT is rendered by the current culture.
        MySqlDA36 = New SqlDataAdapter("select  ID,CONVERT(varchar, CONVERT(datetime,E_DATE,111),111) as E_DATE, ENTRY_NO, AMT, TYPE, REMARKS from FX_PROFITLOSS", dupcon)
        dt36 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA36.Fill(dt36)
        dupcon.Close()
        If dt36.Rows.Count > 0 Then
            If Not IsDBNull(dt36.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw36 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt36.Rows.Count - 1
                    For c = 0 To dt36.Columns.Count - 1
                        sw36.Write(dt36.Rows(rows)(c) & "|")
                    Next
                    sw36.WriteLine(" ")
                Next
                sw36.Close()
            End If
        End If

        If dt36.Rows.Count > 0 Then
            If Not IsDBNull(dt36.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "FX_PROFITLOSS"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt36.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt36.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)

            End If
        End If

        'FX_STOCKREPORT
        Dim cmd28 As New MySqlCommand("truncate table  FX_STOCKREPORT", mysqlcon)
        cmd28.ExecuteNonQuery()

        rec = 0
        tablename = "FX_STOCKREPORT"
        a = 37

        ' This is the StockReport column list with one more column, os, at the end. The MySQL
        ' FX_STOCKREPORT must therefore have that column in the last position for positional
        ' loading.
        MySqlDA28 = New SqlDataAdapter("select slno, ItemCode, company, Item, qty, rack,cast(status as int) as status, dupqty, tax, s_price, w_s_price, p_price, ventor, batchcode, category, subcategory, comm, wcomm, discountper, mrp,cast(stockstatus as int) as stockstatus, barcode, fina_year, Uid, macid, CompanyName, id, OnlineOrder,CONVERT(varchar, CONVERT(datetime,expirydate,111),111) as expirydate, PRate, Ex_duty, OrderNo,os from  FX_STOCKREPORT", dupcon)
        dt28 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA28.Fill(dt28)
        dupcon.Close()
        If dt28.Rows.Count > 0 Then
            If Not IsDBNull(dt28.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw28 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt28.Rows.Count - 1
                    For c = 0 To dt28.Columns.Count - 1
                        sw28.Write(dt28.Rows(rows)(c) & "|")
                    Next
                    sw28.WriteLine(" ")
                Next
                sw28.Close()
            End If
        End If

        If dt28.Rows.Count > 0 Then
            If Not IsDBNull(dt28.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "FX_STOCKREPORT"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt28.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt28.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)
            End If
        End If

        'MANUFACTURING_PRODUCT
        Dim cmd30 As New MySqlCommand("truncate table MANUFACTURING_PRODUCT", mysqlcon)
        cmd30.ExecuteNonQuery()

        rec = 0
        tablename = "MANUFACTURING_PRODUCT"
        a = 38

        MySqlDA42 = New SqlDataAdapter("select slno, ID, MFID, ItemCode, Company, Item, SubCategory, Qty, TotalPrice, UnitPrice, MFQty,CONVERT(varchar, CONVERT(datetime,MFDate,111),111) as MFDate,cast(MFStatus as int) as MFStatus,cast(status as int) as Status, OrderNo from MANUFACTURING_PRODUCT", dupcon)
        ' dt42 is first used here. SUNDRY_DETAILS later assigns a new adapter and DataTable to the
        ' same names, so this table's rows are gone before that block writes its file.
        dt42 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA42.Fill(dt42)
        dupcon.Close()
        If dt42.Rows.Count > 0 Then
            If Not IsDBNull(dt42.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw42 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt42.Rows.Count - 1
                    For c = 0 To dt42.Columns.Count - 1
                        sw42.Write(dt42.Rows(rows)(c) & "|")
                    Next
                    sw42.WriteLine(" ")
                Next
                sw42.Close()
            End If
        End If

        If dt42.Rows.Count > 0 Then
            If Not IsDBNull(dt42.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "MANUFACTURING_PRODUCT"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt42.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt42.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)

            End If
        End If

        'FX_BADDEBTS
        Dim cmd31 As New MySqlCommand("truncate table FX_BADDEBTS", mysqlcon)
        cmd31.ExecuteNonQuery()

        rec = 0
        tablename = "FX_BADDEBTS"
        a = 39

        ' A four-column table. A row with ID 7, AMOUNT 150.5 and REMARKS paid is written as 7|,
        ' the date as year/month/day and a pipe, then 150.5|paid| and the closing space, where the
        ' current culture uses a point as decimal separator.
        MySqlDA37 = New SqlDataAdapter("select  ID,CONVERT(varchar, CONVERT(datetime,D_DATE,111),111) as D_DATE, AMOUNT, REMARKS from FX_BADDEBTS", dupcon)
        dt37 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA37.Fill(dt37)
        dupcon.Close()
        If dt37.Rows.Count > 0 Then
            If Not IsDBNull(dt37.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw37 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt37.Rows.Count - 1
                    For c = 0 To dt37.Columns.Count - 1
                        sw37.Write(dt37.Rows(rows)(c) & "|")
                    Next
                    sw37.WriteLine(" ")
                Next
                sw37.Close()
            End If
        End If

        If dt37.Rows.Count > 0 Then
            If Not IsDBNull(dt37.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "FX_BADDEBTS"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt37.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt37.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)

            End If
        End If

        'FX_CAPITAL_INTEREST
        Dim cmd32 As New MySqlCommand("truncate table FX_CAPITAL_INTEREST", mysqlcon)
        cmd32.ExecuteNonQuery()

        rec = 0
        tablename = "FX_CAPITAL_INTEREST"
        a = 40

        ' INC_DATE is formatted. AMT_PER, AMOUNT and ENTRY_NO pass through with the culture's
        ' number formatting, followed by the text columns in the listed order.
        MySqlDA38 = New SqlDataAdapter("select ID,CONVERT(varchar, CONVERT(datetime,INC_DATE,111),111) as INC_DATE, AMT_PER, AMOUNT, BUSINESS_MAN, REMARKS, TRN_TYPE, ENTRY_NO from FX_CAPITAL_INTEREST", dupcon)
        dt38 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA38.Fill(dt38)
        dupcon.Close()
        If dt38.Rows.Count > 0 Then
            If Not IsDBNull(dt38.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw38 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt38.Rows.Count - 1
                    For c = 0 To dt38.Columns.Count - 1
                        sw38.Write(dt38.Rows(rows)(c) & "|")
                    Next
                    sw38.WriteLine(" ")
                Next
                sw38.Close()
            End If
        End If

        If dt38.Rows.Count > 0 Then
            If Not IsDBNull(dt38.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "FX_CAPITAL_INTEREST"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt38.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt38.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

                Label5.Refresh()
                Label5.Text = a & " of " & totaltables & " Added" & tablename
                BackgroundWorker2.ReportProgress(a)

            End If
        End If

        'PURCHASEORDER
        Dim cmd41a As New MySqlCommand("truncate table  Purch_Order_Header", mysqlcon)
        cmd41a.ExecuteNonQuery()

        rec = 0
        tablename = "Purch_Order_Header"
        a = 41

        ' pdate is formatted and status is cast. advance comes last. The guard tests id, the first
        ' column listed.
        MySqlDA41 = New SqlDataAdapter("select id, pno,CONVERT(varchar, CONVERT(datetime,pdate,111),111) as pdate, distributor,cast(status as int) as Status, Narration, typ, refno, orderno, advance from  Purch_Order_Header", dupcon)
        dt41 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA41.Fill(dt41)
        dupcon.Close()
        If dt41.Rows.Count > 0 Then
            If Not IsDBNull(dt41.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw41 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt41.Rows.Count - 1
                    For c = 0 To dt41.Columns.Count - 1
                        sw41.Write(dt41.Rows(rows)(c) & "|")
                    Next
                    sw41.WriteLine(" ")

                Next
                sw41.Close()
            End If
        End If

        If dt41.Rows.Count > 0 Then
            If Not IsDBNull(dt41.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "Purch_Order_Header"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt41.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt41.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

            End If
        End If
        ' From this block on, Label5 and BackgroundWorker2 are updated after the guard closes.
        ' They therefore report 41 even when Purch_Order_Header was empty and nothing was loaded,
        ' while Labelx1 and BackgroundWorker1 still change only after a load.
        Label5.Refresh()
        Label5.Text = a & " of " & totaltables & " Added" & tablename
        BackgroundWorker2.ReportProgress(a)



        'SUNDRY_DETAILS
        Dim cmd42a As New MySqlCommand("truncate table  SUNDRY_DETAILS", mysqlcon)

        cmd42a.ExecuteNonQuery()

        rec = 0

        tablename = "SUNDRY_DETAILS"
        a = 42

        ' A new adapter and DataTable replace the MANUFACTURING_PRODUCT ones held in the same
        ' variables. sstatus and status are cast, and the list has no date column.
        MySqlDA42 = New SqlDataAdapter("select slno, name, bal, creditlimit, type, id,cast(sstatus as int) as sstatus,cast(status as int) as status, clientid, clientname, site, fina_year from  SUNDRY_DETAILS", dupcon)
        dt42 = New DataTable
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        MySqlDA42.Fill(dt42)
        dupcon.Close()
        If dt42.Rows.Count > 0 Then
            If Not IsDBNull(dt42.Rows(0)(0)) Then
                If File.Exists("d:\data_collection.txt") Then
                    File.Delete("d:\data_collection.txt")
                Else
                    File.Create("d:\data_collection.txt").Close()
                End If
                Dim sw42 As New StreamWriter("d:\data_collection.txt")
                For rows = 0 To dt42.Rows.Count - 1
                    For c = 0 To dt42.Columns.Count - 1
                        sw42.Write(dt42.Rows(rows)(c) & "|")
                    Next
                    sw42.WriteLine(" ")

                Next
                sw42.Close()
            End If
        End If

        If dt42.Rows.Count > 0 Then
            If Not IsDBNull(dt42.Rows(0)(0)) Then
                bulk = New MySqlBulkLoader(mysqlcon)
                bulk.TableName = "SUNDRY_DETAILS"
                bulk.FieldTerminator = "|"
                bulk.LineTerminator = "\n"
                bulk.FileName = "d:/data_collection.txt"
                bulk.NumberOfLinesToSkip = 0
                bulk.Local = True
                If mysqlcon.State = ConnectionState.Closed Then
                    mysqlcon.Open()
                End If
                rec += bulk.Load
                pb.Maximum = dt42.Rows.Count
                Labelx1.Refresh()
                Labelx1.Text = rec & " of " & dt42.Rows.Count & " Added to " & tablename
                BackgroundWorker1.ReportProgress(rec)

            End If
        End If
        ' As in the previous block, the final ordinal 42 is reported whether or not SUNDRY_DETAILS
        ' loaded any rows, so Label5 ends at "42 of 42" on every run that reaches this point.
        Label5.Refresh()
        Label5.Text = a & " of " & totaltables & " Added" & tablename
        BackgroundWorker2.ReportProgress(a)
        ' The message appears whenever control reaches this line, including runs where some tables
        ' were left empty because their source had no rows or a null first column. Any exception
        ' earlier ends the handler before this line is reached.
        MsgBox("Inserted Successfully", MsgBoxStyle.Information)

    End Sub

End Class
