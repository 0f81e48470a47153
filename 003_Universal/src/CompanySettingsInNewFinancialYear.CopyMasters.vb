' Copies master tables from one company database into another: each copy routine empties the
' target table on cn2, reads source rows from cn1 into a DataTable, then writes them back either
' row by row with parameterised inserts or in one SqlBulkCopy pass. Every routine opens a
' connection only if it is closed and closes it after each phase, so connections handed in open
' come back closed. The form's load and combo events fill the source and target company lists from
' the dbpath table through the shared cn connection. Each routine reports success by putting a
' message in lblMsg and showing it in a message box.
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class CompanySettingsInNewFinancialYear
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents gbxcopystock As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Shared by every copy routine; each overwrites its text with its own success message before
    ''' showing it, so after several copies it holds only the last table's message.
    ''' </summary>
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents btnset As System.Windows.Forms.Button

#Region "Copy data from old DB to new DB with financial year"
    Dim com As New companyregisteration
    ''' <summary>
    ''' Inside copyitemmaster the parameter of the same name hides this field, so that routine never
    ''' reads or writes it.
    ''' </summary>
    Dim fina_year As String
    ''' <summary>
    ''' Filled on load from the ConnectionIdentifier.txt file next to the executable.
    ''' </summary>
    Public servername As String

    ''' <summary>
    ''' Copies productmaster rows whose status is 0, inserting only mfid, product, itemcode, make
    ''' and subcat; any other target columns get their defaults, and status is not copied.
    ''' </summary>
    Public Function copy_productmaster(ByVal cn1 As SqlConnection, ByVal cn2 As SqlConnection) As Integer
        Dim dt As DataTable = New DataTable
        Dim ds As DataTable = New DataTable
        Dim dtgrd As DataTable = New DataTable
        Dim slct As DataTable = New DataTable
        Dim dttblitm As DataTable = New DataTable
        ' The truncate runs before the source is read, so if the read or any insert throws, the
        ' target table is left empty or partly filled.
        Dim deleteproductmaster As New SqlCommand("truncate table  productmaster", cn2)
        If cn2.State = ConnectionState.Closed Then cn2.Open()
        deleteproductmaster.ExecuteNonQuery()
        cn2.Close()
        ' The adapter reads through cn1 while the truncate above used cn2, so the source and
        ' target must be different databases or the rows just removed would be read back as
        ' nothing.
        Dim selectitemmaster As New SqlDataAdapter("SELECT    * FROM  productmaster where status=0", cn1)
        If cn1.State = ConnectionState.Closed Then cn1.Open()
        selectitemmaster.Fill(dtgrd)
        cn1.Close()
        Dim i As Integer
        Dim rowcount1 As Integer
        ' cn2 is opened once for the whole loop and closed after it, rather than per row.
        If cn2.State = ConnectionState.Closed Then cn2.Open()
        For i = 0 To dtgrd.Rows.Count - 1
            'code to insert rows from datatable 
            Dim insertquery As SqlCommand = New SqlCommand("insert into productmaster(mfid,product,itemcode,make,subcat ) values(@mfid,@product,@itemcode,@make,@subcat)", cn2)

            insertquery.Parameters.Add("@mfid", SqlDbType.VarChar, 5000).Value = dtgrd.Rows(i)("mfid")
            insertquery.Parameters.Add("@product", SqlDbType.VarChar, 5000).Value = dtgrd.Rows(i)("product")
            insertquery.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = dtgrd.Rows(i)("itemcode")
            insertquery.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = dtgrd.Rows(i)("subcat")
            insertquery.Parameters.Add("@make", SqlDbType.VarChar, 500).Value = dtgrd.Rows(i)("make")
            ' rowcount1 keeps only the last insert's count; with an empty source the loop never
            ' runs, rowcount1 stays 0 and no message is shown.
            rowcount1 = insertquery.ExecuteNonQuery
        Next
        cn2.Close()
        If rowcount1 > 0 Then
            lblMsg.Text = "Successfully transfered productmaster"
            MsgBox(lblMsg.Text, MsgBoxStyle.Information)
        End If
    End Function
    ''' <summary>
    ''' Same flow as copy_productmaster for productdetails rows with status 0, carrying mfid,
    ''' itmslno, the spare fields, spareqty and itemcode.
    ''' </summary>
    Public Function copy_productdetails(ByVal cn1 As SqlConnection, ByVal cn2 As SqlConnection) As Integer
        Dim dt As DataTable = New DataTable
        Dim ds As DataTable = New DataTable
        Dim dtgrd As DataTable = New DataTable
        Dim slct As DataTable = New DataTable
        Dim dttblitm As DataTable = New DataTable
        Dim deleteproductdetails As New SqlCommand("truncate table  productdetails", cn2)
        If cn2.State = ConnectionState.Closed Then cn2.Open()
        deleteproductdetails.ExecuteNonQuery()
        cn2.Close()
        Dim selectitemmaster As New SqlDataAdapter("SELECT    * FROM  productdetails where status=0", cn1)
        If cn1.State = ConnectionState.Closed Then cn1.Open()
        selectitemmaster.Fill(dtgrd)
        cn1.Close()
        Dim i As Integer
        Dim rowcount1 As Integer
        If cn2.State = ConnectionState.Closed Then cn2.Open()
        For i = 0 To dtgrd.Rows.Count - 1
            'code to insert rows from datatable 
            Dim insertquery As SqlCommand = New SqlCommand("insert into productdetails(mfid,itmslno,sparecomp,spareitem,sparesubcat,spareqty,itemcode ) values(@mfid,@itmslno,@sparecomp,@spareitem,@sparesubcat,@spareqty,@itemcode)", cn2)

            insertquery.Parameters.Add("@mfid", SqlDbType.VarChar, 5000).Value = dtgrd.Rows(i)("mfid")
            insertquery.Parameters.Add("@itmslno", SqlDbType.VarChar, 5000).Value = dtgrd.Rows(i)("itmslno")
            insertquery.Parameters.Add("@sparecomp", SqlDbType.VarChar, 500).Value = dtgrd.Rows(i)("sparecomp")
            insertquery.Parameters.Add("@spareitem", SqlDbType.VarChar, 500).Value = dtgrd.Rows(i)("spareitem")
            insertquery.Parameters.Add("@sparesubcat", SqlDbType.VarChar, 500).Value = dtgrd.Rows(i)("sparesubcat")
            ' spareqty is sent as Float while the other fields go as VarChar; a DBNull in the row
            ' is passed through as a SQL NULL.
            insertquery.Parameters.Add("@spareqty", SqlDbType.Float).Value = dtgrd.Rows(i)("spareqty")
            insertquery.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = dtgrd.Rows(i)("itemcode")
            rowcount1 = insertquery.ExecuteNonQuery
        Next
        cn2.Close()
        If rowcount1 > 0 Then
            lblMsg.Text = "Successfully transfered productdetails"
            MsgBox(lblMsg.Text, MsgBoxStyle.Information)
        End If
    End Function

    ''' <summary>
    ''' Copies service_header rows with status 0 using SqlBulkCopy instead of per-row inserts.
    ''' </summary>
    Public Function copy_ServiceHeader(ByVal cn1 As SqlConnection, ByVal cn2 As SqlConnection) As Integer
        Dim dt As DataTable = New DataTable
        Dim ds As DataTable = New DataTable
        Dim dtgrd As DataTable = New DataTable
        Dim slct As DataTable = New DataTable
        Dim dttblitm As DataTable = New DataTable
        Dim deleteSERVICE_HEADER As New SqlCommand("truncate table  service_header", cn2)
        If cn2.State = ConnectionState.Closed Then cn2.Open()
        deleteSERVICE_HEADER.ExecuteNonQuery()
        cn2.Close()
        ' SELECT * feeds SqlBulkCopy, which with no ColumnMappings maps columns by position, so
        ' the source and target service_header tables need the same column order and compatible
        ' types.
        Dim selectitemmaster As New SqlDataAdapter("SELECT    * FROM  service_header where status=0", cn1)
        If cn1.State = ConnectionState.Closed Then cn1.Open()
        selectitemmaster.Fill(dtgrd)
        cn1.Close()
        Dim i As Integer
        Dim rowcount1 As Integer
        ' With no source rows the bulk copy is skipped, cn2 is not reopened and no message
        ' appears, though the target has still been truncated.
        If dtgrd.Rows.Count > 0 Then
            If cn2.State = ConnectionState.Closed Then cn2.Open()
            ' The bulk copy uses the already open cn2 and no explicit transaction, so rows are
            ' committed as the server receives them.
            Dim bulkCopy As New SqlBulkCopy(cn2)
            bulkCopy.DestinationTableName = "service_header"
            bulkCopy.WriteToServer(dtgrd)
            ' WriteToServer throws if the copy fails, so reaching this point means the rows read
            ' were written and rowcount1 becomes 1.
            If dtgrd.Rows.Count > 0 Then
                rowcount1 = 1
            End If
            bulkCopy.Close()
            cn2.Close()
        End If

        If rowcount1 > 0 Then
            lblMsg.Text = "Successfully transfered Service Header"
            MsgBox(lblMsg.Text, MsgBoxStyle.Information)
        End If
    End Function
    ''' <summary>
    ''' Bulk-copies every BONUS_MASTER row; unlike most routines here there is no status filter, so
    ''' rows of any status move across.
    ''' </summary>
    Public Function copy_BONUS_MASTER(ByVal cn1 As SqlConnection, ByVal cn2 As SqlConnection) As Integer
        Dim dt As DataTable = New DataTable
        Dim ds As DataTable = New DataTable
        Dim dtgrd As DataTable = New DataTable
        Dim slct As DataTable = New DataTable
        Dim dttblitm As DataTable = New DataTable
        Dim deletebonus_master As New SqlCommand("truncate table  BONUS_MASTER", cn2)
        If cn2.State = ConnectionState.Closed Then cn2.Open()
        deletebonus_master.ExecuteNonQuery()
        cn2.Close()
        ' Positional column mapping applies here too, so both BONUS_MASTER tables must share
        ' column order.
        Dim selectbonus_master As New SqlDataAdapter("SELECT    * FROM  BONUS_MASTER ", cn1)
        If cn1.State = ConnectionState.Closed Then cn1.Open()
        selectbonus_master.Fill(dtgrd)
        cn1.Close()
        Dim i As Integer
        Dim rowcount1 As Integer
        If dtgrd.Rows.Count > 0 Then
            If cn2.State = ConnectionState.Closed Then cn2.Open()
            Dim bulkCopy As New SqlBulkCopy(cn2)
            bulkCopy.DestinationTableName = "BONUS_MASTER"
            bulkCopy.WriteToServer(dtgrd)
            If dtgrd.Rows.Count > 0 Then
                rowcount1 = 1
            End If
            bulkCopy.Close()
            cn2.Close()
        End If
        If rowcount1 > 0 Then
            lblMsg.Text = "Successfully transfered BONUS_MASTER"
            MsgBox(lblMsg.Text, MsgBoxStyle.Information)
        End If
    End Function
    ''' <summary>
    ''' Bulk-copies SERVICE_MASTER rows whose STATUS is 0, with the same truncate, read, write order
    ''' as the other bulk routines.
    ''' </summary>
    Public Function copy_service_MASTER(ByVal cn1 As SqlConnection, ByVal cn2 As SqlConnection) As Integer
        Dim dt As DataTable = New DataTable
        Dim ds As DataTable = New DataTable
        Dim dtgrd As DataTable = New DataTable
        Dim slct As DataTable = New DataTable
        Dim dttblitm As DataTable = New DataTable
        Dim deleteSERVICE_MASTER As New SqlCommand("truncate table  SERVICE_MASTER", cn2)
        If cn2.State = ConnectionState.Closed Then cn2.Open()
        deleteSERVICE_MASTER.ExecuteNonQuery()
        cn2.Close()
        Dim selectSERVICE_MASTER As New SqlDataAdapter("SELECT    * FROM  SERVICE_MASTER WHERE STATUS=0 ", cn1)
        If cn1.State = ConnectionState.Closed Then cn1.Open()
        selectSERVICE_MASTER.Fill(dtgrd)
        cn1.Close()
        Dim i As Integer
        Dim rowcount1 As Integer
        If dtgrd.Rows.Count > 0 Then
            If cn2.State = ConnectionState.Closed Then cn2.Open()
            Dim bulkCopy As New SqlBulkCopy(cn2)
            bulkCopy.DestinationTableName = "SERVICE_MASTER"
            bulkCopy.WriteToServer(dtgrd)
            If dtgrd.Rows.Count > 0 Then
                rowcount1 = 1
            End If
            bulkCopy.Close()
            cn2.Close()
        End If
        If rowcount1 > 0 Then
            lblMsg.Text = "Successfully transfered SERVICE MASTER"
            MsgBox(lblMsg.Text, MsgBoxStyle.Information)
        End If
    End Function
    ''' <summary>
    ''' Bulk-copies all SERVICE_DETAILS rows with no status filter, so detail rows are copied even
    ''' where their SERVICE_MASTER header was filtered out above.
    ''' </summary>
    Public Function copy_service_DETAILS(ByVal cn1 As SqlConnection, ByVal cn2 As SqlConnection) As Integer
        Dim dt As DataTable = New DataTable
        Dim ds As DataTable = New DataTable
        Dim dtgrd As DataTable = New DataTable
        Dim slct As DataTable = New DataTable
        Dim dttblitm As DataTable = New DataTable
        Dim deleteSERVICE_DETAILS As New SqlCommand("truncate table  SERVICE_DETAILS", cn2)
        If cn2.State = ConnectionState.Closed Then cn2.Open()
        deleteSERVICE_DETAILS.ExecuteNonQuery()
        cn2.Close()
        Dim selectSERVICE_DETAILS As New SqlDataAdapter("SELECT    * FROM  SERVICE_DETAILS ", cn1)
        If cn1.State = ConnectionState.Closed Then cn1.Open()
        selectSERVICE_DETAILS.Fill(dtgrd)
        cn1.Close()
        Dim i As Integer
        Dim rowcount1 As Integer
        If dtgrd.Rows.Count > 0 Then
            If cn2.State = ConnectionState.Closed Then cn2.Open()
            Dim bulkCopy As New SqlBulkCopy(cn2)
            bulkCopy.DestinationTableName = "SERVICE_DETAILS"
            bulkCopy.WriteToServer(dtgrd)
            If dtgrd.Rows.Count > 0 Then
                rowcount1 = 1
            End If
            bulkCopy.Close()
            cn2.Close()
        End If
        If rowcount1 > 0 Then
            lblMsg.Text = "Successfully transfered SERVICE DETAILS"
            MsgBox(lblMsg.Text, MsgBoxStyle.Information)
        End If
    End Function

    ''' <summary>
    ''' Copies stateMaster rows with status 0, carrying only state, state_code and statein.
    ''' </summary>
    Public Function copystates(ByVal cn1 As SqlConnection, ByVal cn2 As SqlConnection) As Integer
        Dim dt As DataTable = New DataTable
        Dim ds As DataTable = New DataTable
        Dim dtgrd As DataTable = New DataTable
        Dim slct As DataTable = New DataTable
        Dim dttblitm As DataTable = New DataTable
        Dim deleteproductmaster As New SqlCommand("truncate table  stateMaster", cn2)
        If cn2.State = ConnectionState.Closed Then cn2.Open()
        deleteproductmaster.ExecuteNonQuery()
        cn2.Close()
        ' Only three columns are selected, so target columns such as status take their defaults.
        Dim selectitemmaster As New SqlDataAdapter("SELECT    state,state_code,statein FROM  stateMaster where status=0", cn1)
        If cn1.State = ConnectionState.Closed Then cn1.Open()
        selectitemmaster.Fill(dtgrd)
        cn1.Close()
        Dim i As Integer
        Dim rowcount1 As Integer
        If cn2.State = ConnectionState.Closed Then cn2.Open()
        For i = 0 To dtgrd.Rows.Count - 1
            'code to insert rows from datatable 
            Dim insertquery As SqlCommand = New SqlCommand("insert into stateMaster(state,state_code,statein ) values(@state,@state_code,@statein)", cn2)

            insertquery.Parameters.Add("@state", SqlDbType.VarChar, 5000).Value = dtgrd.Rows(i)("state")
            insertquery.Parameters.Add("@state_code", SqlDbType.VarChar, 5000).Value = dtgrd.Rows(i)("state_code")
            insertquery.Parameters.Add("@statein", SqlDbType.VarChar, 500).Value = dtgrd.Rows(i)("statein")
            rowcount1 = insertquery.ExecuteNonQuery
        Next
        cn2.Close()
        If rowcount1 > 0 Then
            lblMsg.Text = "Successfully transfered States"
            MsgBox(lblMsg.Text, MsgBoxStyle.Information)
        End If
    End Function

    ''' <summary>
    ''' Copies every ITEMMASTER row into the target, stamping each with the fina_year passed in and
    ''' clearing three flag columns; no status filter is applied.
    ''' </summary>
    Public Function copyitemmaster(ByVal fina_year As String, ByVal cn1 As SqlConnection, ByVal cn2 As SqlConnection) As Integer
        Dim dt As DataTable = New DataTable
        Dim ds As DataTable = New DataTable
        Dim dtgrd As DataTable = New DataTable
        Dim slct As DataTable = New DataTable
        Dim dttblitm As DataTable = New DataTable
        Dim deleteitemmaster As New SqlCommand("truncate table  itemmaster", cn2)
        If cn2.State = ConnectionState.Closed Then cn2.Open()
        deleteitemmaster.ExecuteNonQuery()
        cn2.Close()
        ' Items 0 to 25 below are read by position, so the order of this column list must match
        ' the parameter order; adding or moving a column here shifts every later index.
        Dim selectitemmaster As New SqlDataAdapter("SELECT   ItemCode, company, item, up, Sp, Tax, status, category, fdate, tdate, barcode, barstatus, commission, bcode, stockstatus, nameStatus, barcode1, wcommission,equatingunit,punit,sunit , fina_year,subcategory,imgpath,photo_name,hsncode,wsper,rsper,sp_mode FROM  ITEMMASTER", cn1)
        If cn1.State = ConnectionState.Closed Then cn1.Open()
        selectitemmaster.Fill(dtgrd)
        cn1.Close()
        Dim i As Integer
        Dim rowcount1 As Integer
        If cn2.State = ConnectionState.Closed Then cn2.Open()
        For i = 0 To dtgrd.Rows.Count - 1
            'code to insert rows from datatable 
            Dim insertquery As SqlCommand = New SqlCommand("insert into ITEMMASTER(ItemCode, company, item, up, Sp, Tax, status, category, fdate, tdate, barcode, barstatus, commission, bcode, stockstatus, nameStatus, barcode1, wcommission,equatingunit,punit,sunit,  fina_year,subcategory,imgpath,photo_name,hsncode,wsper,rsper,sp_mode) values(@ItemCode, @company, @item, @up, @Sp, @Tax, @status, @category, @fdate, @tdate, @barcode, @barstatus, @commission, @bcode, @stockstatus, @nameStatus, @barcode1, @wcommission,@equatingunit,@punit,@sunit,  @fina_year,@subcategory,@photo,@photo_name,@hsncode,@wsper,@rsper,@sp_mode)", cn2)
            ' Example: Item(3) is up and Item(4) is Sp, matching the fourth and fifth names in the
            ' SELECT; a size argument on Money, Float, Bit or DateTime has no effect on those
            ' fixed types.
            insertquery.Parameters.Add("@ItemCode", SqlDbType.VarChar, 250).Value = dtgrd.Rows(i).Item(0)
            insertquery.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = dtgrd.Rows(i).Item(1)
            insertquery.Parameters.Add("@item", SqlDbType.VarChar, 250).Value = dtgrd.Rows(i).Item(2)
            insertquery.Parameters.Add("@up", SqlDbType.Money, 250).Value = dtgrd.Rows(i).Item(3)
            insertquery.Parameters.Add("@Sp", SqlDbType.Money, 250).Value = dtgrd.Rows(i).Item(4)
            insertquery.Parameters.Add("@Tax", SqlDbType.Float, 250).Value = dtgrd.Rows(i).Item(5)
            insertquery.Parameters.Add("@status", SqlDbType.Bit, 250).Value = dtgrd.Rows(i).Item(6)
            insertquery.Parameters.Add("@category", SqlDbType.VarChar, 250).Value = dtgrd.Rows(i).Item(7)
            insertquery.Parameters.Add("@fdate", SqlDbType.DateTime, 250).Value = dtgrd.Rows(i).Item(8)
            insertquery.Parameters.Add("@tdate", SqlDbType.DateTime, 250).Value = dtgrd.Rows(i).Item(9)
            insertquery.Parameters.Add("@barcode", SqlDbType.VarChar, 250).Value = dtgrd.Rows(i).Item(10)
            ' Item(11), the source barstatus, is skipped; every copied item starts with barstatus
            ' 0.
            insertquery.Parameters.Add("@barstatus", SqlDbType.Bit, 250).Value = 0
            insertquery.Parameters.Add("@commission", SqlDbType.Float, 250).Value = dtgrd.Rows(i).Item(12)
            insertquery.Parameters.Add("@bcode", SqlDbType.VarChar, 250).Value = dtgrd.Rows(i).Item(13)
            ' Items 14 and 15, stockstatus and nameStatus, are likewise ignored and reset to 0 in
            ' the new database.
            insertquery.Parameters.Add("@stockstatus", SqlDbType.Bit, 250).Value = 0
            insertquery.Parameters.Add("@nameStatus", SqlDbType.Bit, 250).Value = 0
            insertquery.Parameters.Add("@barcode1", SqlDbType.VarChar, 250).Value = dtgrd.Rows(i).Item(16)
            insertquery.Parameters.Add("@wcommission", SqlDbType.Float, 250).Value = dtgrd.Rows(i).Item(17)
            insertquery.Parameters.Add("@equatingunit", SqlDbType.Float, 250).Value = dtgrd.Rows(i).Item(18)
            insertquery.Parameters.Add("@punit", SqlDbType.VarChar, 250).Value = dtgrd.Rows(i).Item(19)
            insertquery.Parameters.Add("@sunit", SqlDbType.VarChar, 250).Value = dtgrd.Rows(i).Item(20)
            ' Item(21), the source fina_year, is replaced by the parameter, so every copied row
            ' carries the year being set up.
            insertquery.Parameters.Add("@fina_year", SqlDbType.VarChar, 250).Value = fina_year
            insertquery.Parameters.Add("@subcategory", SqlDbType.VarChar, 250).Value = dtgrd.Rows(i).Item(22)
            ' The @photo parameter fills the imgpath column in the insert list, fed from Item(23),
            ' which is imgpath in the SELECT.
            insertquery.Parameters.Add("@photo", SqlDbType.VarChar, 500).Value = dtgrd.Rows(i).Item(23)
            insertquery.Parameters.Add("@photo_name", SqlDbType.VarChar, 500).Value = dtgrd.Rows(i).Item(24)
            insertquery.Parameters.Add("@hsncode", SqlDbType.VarChar, 500).Value = dtgrd.Rows(i).Item(25)
            ' The last three columns are read by name rather than index, so they keep working even
            ' if the positional list above changes.
            insertquery.Parameters.Add("@wsper", SqlDbType.Float, 250).Value = dtgrd.Rows(i)("wsper")
            insertquery.Parameters.Add("@rsper", SqlDbType.Float, 250).Value = dtgrd.Rows(i)("rsper")
            insertquery.Parameters.Add("@sp_mode", SqlDbType.VarChar, 250).Value = dtgrd.Rows(i)("sp_mode")
            rowcount1 = insertquery.ExecuteNonQuery
        Next
        cn2.Close()
        If rowcount1 > 0 Then
            lblMsg.Text = "Successfully transfered Itemmaster"
            MsgBox(lblMsg.Text, MsgBoxStyle.Information)
        End If
    End Function
    ''' <summary>
    ''' Returns the dbpath and company rows for the given company with status 0; an unknown company
    ''' gives an empty table rather than an error.
    ''' </summary>
    Public Function fetch_dbpath(ByVal company As String) As DataTable
        Dim dbpathAdapter As New SqlDataAdapter("Select dbpath,company from dbpath where  company=@company and  status=0 ", cn)
        dbpathAdapter.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        If cn.State = ConnectionState.Closed Then cn.Open()
        Dim fetch_dbpath1 As New DataTable
        dbpathAdapter.Fill(fetch_dbpath1)
        cn.Close()
        Return fetch_dbpath1
    End Function
    ''' <summary>
    ''' Fills the source combo with every company in dbpath.
    ''' </summary>
    Sub selectdatabase()
        Dim seldb As New SqlDataAdapter("select company from dbpath", cn)
        Dim db As New DataTable
        Dim i As Integer
        If cn.State = ConnectionState.Closed Then cn.Open()
        seldb.Fill(db)
        cn.Close()
        cboFromdb.Items.Clear()
        ' Copying needs a source and a different target, so with fewer than two companies the copy
        ' group box is hidden.
        If db.Rows.Count < 2 Then
            gbxcopystock.Visible = False
        End If
        For i = 0 To db.Rows.Count - 1
            cboFromdb.Items.Add(db.Rows(i).Item(0))
        Next
    End Sub
    ''' <summary>
    ''' Returns the whole file text unchanged, including any trailing newline; a missing file throws
    ''' from the StreamReader constructor.
    ''' </summary>
    Public Function getSErvername() As String
        Dim sr As StreamReader = New StreamReader(Application.StartupPath + "\\ConnectionIdentifier.txt")
        Dim line As String = sr.ReadToEnd()
        sr.Close()
        Return line
    End Function
    ''' <summary>
    ''' Runs on form load: reads the server identifier, lists companies, then puts the current
    ''' database name into the source combo.
    ''' </summary>
    Private Sub CompanySettingsInNewFinancialYear_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' These three tables are created but the load handler does not fill or read them.
        Dim dt As DataTable = New DataTable
        Dim ds As DataTable = New DataTable
        Dim dtgrd As DataTable = New DataTable
        servername = getSErvername()
        selectdatabase()
        ' Setting SelectedText replaces the selected part of the combo's edit text rather than
        ' choosing a list entry by index.
        cboFromdb.SelectedText = com.fetch_dbname()
        ' Both action buttons start disabled when the form opens.
        btnset.Enabled = False
        btnUpdate.Enabled = False
    End Sub
    ''' <summary>
    ''' Fills the target combo with every company except the chosen source, so a database cannot be
    ''' copied onto itself.
    ''' </summary>
    Sub selectdatabase1()
        Dim seldb As New SqlDataAdapter("select company from dbpath where company<>@company", cn)
        ' The source name is trimmed and uppercased before comparison, so whether differently
        ' cased names count as equal depends on the database collation.
        seldb.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = cboFromdb.Text.Trim.ToUpper
        Dim db As New DataTable
        Dim i As Integer
        If cn.State = ConnectionState.Closed Then cn.Open()
        seldb.Fill(db)
        cn.Close()
        cboTodb.Items.Clear()
        For i = 0 To db.Rows.Count - 1
            cboTodb.Items.Add(db.Rows(i).Item(0))
        Next
    End Sub
    ''' <summary>
    ''' Rebuilding the target list on each source change keeps the source name out of the targets.
    ''' </summary>
    Private Sub cboFromdb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFromdb.SelectedIndexChanged
        selectdatabase1()
    End Sub
#End Region
End Class
