' Copies sales bills from one company database into another as new bills in the destination. The
' form lists companies from the dbpath table, and a search opens a pair of connections to each
' side. It then lists the source bills of the chosen form type and date range whose invoice number
' is not yet stored as a refno in the destination. Selecting a bill loads its lines. The transfer
' runs in one destination transaction: it inserts the master row under a fresh invoice number,
' then the checked lines, then reduces destination stock for each line. It rolls back if any stock
' row is missing or anything throws.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing.Printing
Imports DevComponents

Public Class SecAccountSales
    ''' <summary>
    ''' Holds the rows from fetch_dbpath loaded at form load; the first row supplies the default
    ''' path in txtOriginal.
    ''' </summary>
    Dim dt As New DataTable
    ''' <summary>
    ''' con1 and con1Dup point at the source company and con2 and con2Dup at the destination; they
    ''' are only created by btnSearch_Click, so every other database routine depends on a search
    ''' having been run first.
    ''' </summary>
    Dim con1 As SqlConnection
    Dim con1Dup As SqlConnection
    ''' <summary>
    ''' con2 carries the transfer transaction, while con2Dup is used for the numbering and duplicate
    ''' checks that are opened and closed outside that transaction.
    ''' </summary>
    Dim con2 As SqlConnection
    Dim con2Dup As SqlConnection
    Dim slc As New selectcom_name
    Dim cn As New SqlConnection(slc.cnstr)
    ''' <summary>
    ''' Transaction begun on con2 in btnTransfer_Click and passed to every insert and stock update
    ''' so they commit or roll back together.
    ''' </summary>
    Dim trans As SqlTransaction
    Dim com As New companyregisteration
    Dim sc As New SelectCompany
    Dim fc As New Finantialclass
    ''' <summary>
    ''' Financial year written as start/end from the first row of fc.fetch_fina_year; it is stored
    ''' on each copied detail line.
    ''' </summary>
    Dim FinYear As String
    ''' <summary>
    ''' Prefix and Inno together form the new destination invoice number, for example "B" and 42
    ''' give "B42"; both are set at the start of btnTransfer_Click and read directly by both insert
    ''' routines.
    ''' </summary>
    Dim Prefix As String
    Dim Inno As Integer
    ''' <summary>
    ''' Bill row whose lines are currently shown in dgviewitem; the transfer refuses to run unless
    ''' it is still the current row.
    ''' </summary>
    Dim LoadedRow As DataGridViewRow
    Dim op As New operations
    ''' <summary>
    ''' Read from a text file while the form is being constructed, so the file must exist before the
    ''' form can be created.
    ''' </summary>
    Public servername As String = getSErvername()

    ''' <summary>
    ''' When the form is disposed, it deletes the file whose path was chosen into txtDuplicate, if
    ''' one was chosen.
    ''' </summary>
    Private Sub SecAccountSales_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Dim file As String = txtDuplicate.Text
        If file <> "" Then Kill(file)
    End Sub

    ''' <summary>
    ''' Returns the whole content of ConnectionIdentifier.txt in the application folder; an empty
    ''' result selects the first branch in btnSearch_Click.
    ''' </summary>
    Public Function getSErvername() As String
        Dim reader As New StreamReader(Application.StartupPath & "\\ConnectionIdentifier.txt")
        getSErvername = reader.ReadToEnd()
        reader.Close()
    End Function

    ''' <summary>
    ''' Fills the source combo with every company name in dbpath; cn is opened here if needed and
    ''' left open.
    ''' </summary>
    Public Sub selectdatabase()
        Dim da As New SqlDataAdapter("select company from dbpath", cn)
        Dim dt As New DataTable
        If cn.State = ConnectionState.Closed Then cn.Open()
        da.Fill(dt)
        cboFromdb.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            cboFromdb.Items.Add(dt.Rows(i).Item(0))
        Next
    End Sub

    ''' <summary>
    ''' Fills the destination combo with every company except the one picked as source, comparing
    ''' against the trimmed, upper-cased source text so a company cannot be copied onto itself.
    ''' </summary>
    Public Sub selectdatabase1()
        Dim da As New SqlDataAdapter("select company from dbpath where company<>@company", cn)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = cboFromdb.Text.Trim.ToUpper()
        Dim dt As New DataTable
        If cn.State = ConnectionState.Closed Then cn.Open()
        da.Fill(dt)
        cboTodb.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            cboTodb.Items.Add(dt.Rows(i).Item(0))
        Next
    End Sub

    ''' <summary>
    ''' Any failure while listing companies or reading the first dbpath row is swallowed, so the
    ''' form still opens with an empty path.
    ''' </summary>
    Private Sub SecAccountSales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dt = fetch_dbpath()
        Try
            selectdatabase()
            txtOriginal.Text = dt.Rows(0).Item(0) & "\" & dt.Rows(0).Item(1) & ".mdf"
        Catch ex As Exception
        End Try
        ' Assumes fetch_fina_year returns at least one row; its first two columns are joined with
        ' "/".
        Dim dt1 As New DataTable
        dt1 = fc.fetch_fina_year()
        FinYear = dt1.Rows(0).Item(0) & "/" & dt1.Rows(0).Item(1)
    End Sub

    ''' <summary>
    ''' Returns dbpath, company and machinetype for all active (status 0) companies and closes cn
    ''' afterwards.
    ''' </summary>
    Public Function fetch_dbpath() As DataTable
        Dim da As New SqlDataAdapter("Select dbpath,company,machinetype from dbpath where status=0 ", cn)
        If cn.State = ConnectionState.Closed Then cn.Open()
        Dim dt As New DataTable
        da.Fill(dt)
        cn.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Lists source bills of one invoice type whose bill date falls between the two pickers, both
    ''' ends inclusive. ToShortDateString drops the time of day, so the range runs from midnight to
    ''' midnight.
    ''' </summary>
    Private Sub fetchSales(ByVal FormType As String)
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        da = New SqlDataAdapter("SELECT billdate, invoiceno, custname FROM salesMASTER WHERE (status = 0) AND (billdate BETWEEN @sdate AND @edate) and invoicetype=@invoicetype", con1)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.ToShortDateString
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.ToShortDateString
        da.SelectCommand.Parameters.Add("@invoicetype", SqlDbType.VarChar, 50).Value = FormType
        If con1.State = ConnectionState.Closed Then con1.Open()
        da.Fill(dt)
        con1.Close()
        dgv.Rows.Clear()
        Dim a As Integer = 0
        For i = 0 To dt.Rows.Count - 1
            ' Bills whose invoice number already appears as a refno in the destination are
            ' skipped. The serial in cell 0 keeps the source position, so with bills 1, 2 and 3
            ' where 2 was moved, the grid shows 1 and 3.
            If SalesExistBillWise(dt.Rows(i).Item(1)) = False Then
                dgv.Rows.Add()
                a = dgv.Rows.Count - 1
                dgv.Rows(a).Cells(0).Value = i + 1
                ' Cell 1 is the "Select" button column that dgv_CellContentClick reacts to; cells
                ' 2 to 4 hold bill date, invoice number and customer.
                dgv.Rows(a).Cells(1).Value = "Select"
                dgv.Rows(a).Cells(2).Value = dt.Rows(i).Item(0)
                dgv.Rows(a).Cells(3).Value = dt.Rows(i).Item(1)
                dgv.Rows(a).Cells(4).Value = dt.Rows(i).Item(2)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Overload that returns the path and name of one active company, matched exactly on the
    ''' upper-cased name passed in.
    ''' </summary>
    Public Function fetch_dbpath(ByVal company As String) As DataTable
        Dim da As New SqlDataAdapter("Select dbpath,company from dbpath where  company=@company and  status=0 ", cn)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        If cn.State = ConnectionState.Closed Then cn.Open()
        Dim dt As New DataTable
        da.Fill(dt)
        cn.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Validates both company choices, builds the four connections, then lists bills for the form
    ''' type chosen by the radio buttons: "8", "8B", "8D" or "8H".
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If cboFromdb.Text.Trim = "" Then
            MsgBox("Please Select Original Database ", MsgBoxStyle.Information)
            txtOriginal.Focus()
        ElseIf cboTodb.Text.Trim = "" Then
            MsgBox("Please Select Duplicate Database ", MsgBoxStyle.Information)
            txtDuplicate.Focus()
        Else
            Dim dbo As New DataTable
            Dim dbd As New DataTable
            Dim dbnamesource As String
            Dim dbnamedest As String

            ' Both lookups assume the company still has an active dbpath row; Rows(0) throws if it
            ' has none.
            dbd = fetch_dbpath(cboTodb.Text.Trim.ToUpper())
            dbo = fetch_dbpath(cboFromdb.Text.Trim.ToUpper())

            If servername = "" Then
                dbnamesource = dbd.Rows(0).Item(0) & "\" & cboTodb.Text

                dbnamedest = dbo.Rows(0).Item(0) & "\" & cboFromdb.Text


                ' Each side gets two separate connections so that reads made during a transfer do
                ' not run on con2, which holds the open transaction.
                con1 = New SqlConnection(connection.serverstr(cboFromdb.Text))
                con1Dup = New SqlConnection(connection.serverstr(cboFromdb.Text))
                con2 = New SqlConnection(connection.serverstr(cboTodb.Text))
                con2Dup = New SqlConnection(connection.serverstr(cboTodb.Text))
            Else
                con1 = New SqlConnection(connection.serverstr(cboFromdb.Text))
                con1Dup = New SqlConnection(connection.serverstr(cboFromdb.Text))
                con2 = New SqlConnection(connection.serverstr(cboTodb.Text))
                con2Dup = New SqlConnection(connection.serverstr(cboTodb.Text))
            End If

            ' Both grids are cleared before listing, so lines from an earlier bill cannot stay on
            ' screen under a new list.
            dgv.Rows.Clear()
            dgviewitem.Rows.Clear()

            If rb8.Checked Then
                fetchSales("8")
            ElseIf rb8b.Checked Then
                fetchSales("8B")
            ElseIf rb8d.Checked Then
                fetchSales("8D")
            ElseIf rb8h.Checked Then
                fetchSales("8H")
            Else
                MsgBox("Please select the form type", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the form type empties the listed bills and their lines, so a bill of one type
    ''' cannot be transferred under another type's prefix.
    ''' </summary>
    Private Sub rb8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb8.CheckedChanged
        dgv.Rows.Clear()
        dgviewitem.Rows.Clear()
    End Sub
    Private Sub rb8b_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb8b.CheckedChanged
        dgv.Rows.Clear()
        dgviewitem.Rows.Clear()
    End Sub

    Private Sub rb8d_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb8d.CheckedChanged
        dgv.Rows.Clear()
        dgviewitem.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Changing to this form type clears only the bill list.
    ''' </summary>
    Private Sub rb8h_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb8h.CheckedChanged
        dgv.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Clicking the Select button in column 1 loads the lines of that bill from the source into
    ''' dgviewitem, in slno order, each ticked for transfer by default.
    ''' </summary>
    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.ColumnIndex = 1 Then
            If con1Dup.State = ConnectionState.Closed Then con1Dup.Open()
            ' The selected column order fixes the reader ordinals used below; for example, ordinal
            ' 10 is bcode and ordinal 23 is battery_slno.
            Dim cmd As New SqlCommand("select itemslno,company,item,qty,rack,up,taxpercent,netvalue,taxamt,total,bcode,ventor,tax_type,mrp1,Discount,barcode,subcategory,nos,pcs,FreeQty,extaxper,extax,taxableval,battery_slno,CGSTPER,CGSTAMT,SGSTPER,SGSTAMT,ITEMCODE from salesdetails where invoiceno=@invoiceno and status=0 order by slno", con1Dup)
            cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 500).Value = Convert.ToString(dgv.CurrentRow.Cells(3).Value)
            Dim cmdrd As SqlDataReader = cmd.ExecuteReader()
            dgviewitem.Rows.Clear()
            Dim i As Integer
            dgv.Focus()
            While cmdrd.Read
                dgviewitem.Rows.Add()
                i = dgviewitem.Rows.Count - 1
                dgviewitem.Rows(i).Cells(0).Value = True
                dgviewitem.Rows(i).Cells(1).Value = cmdrd(0)
                dgviewitem.Rows(i).Cells(2).Value = cmdrd(1)
                dgviewitem.Rows(i).Cells(3).Value = cmdrd(2)
                dgviewitem.Rows(i).Cells(4).Value = cmdrd(3)
                dgviewitem.Rows(i).Cells(5).Value = cmdrd(4)
                dgviewitem.Rows(i).Cells(6).Value = cmdrd(5)
                dgviewitem.Rows(i).Cells(7).Value = cmdrd(6)
                dgviewitem.Rows(i).Cells(8).Value = cmdrd(7)
                dgviewitem.Rows(i).Cells(9).Value = cmdrd(8)
                dgviewitem.Rows(i).Cells(10).Value = cmdrd(9)
                ' Null batch codes and barcodes become empty strings, and null excise and taxable
                ' values become empty text; Val later turns that text into 0 when the line is
                ' inserted.
                If IsDBNull(cmdrd(10)) Then
                    dgviewitem.Rows(i).Cells("colbcode").Value = ""
                Else
                    dgviewitem.Rows(i).Cells("colbcode").Value = cmdrd(10)
                End If

                dgviewitem.Rows(i).Cells("colventor").Value = cmdrd(11)
                dgviewitem.Rows(i).Cells("coltax_type").Value = cmdrd(12)
                dgviewitem.Rows(i).Cells("colmrp").Value = cmdrd(13)
                dgviewitem.Rows(i).Cells("coldis").Value = cmdrd(14)
                dgviewitem.Rows(i).Cells("colItemCode").Value = cmdrd("ITEMCODE").ToString
                dgviewitem.Rows(i).Cells("colCgstPer").Value = cmdrd("CGSTPER").ToString
                dgviewitem.Rows(i).Cells("colCgstAmt").Value = cmdrd("CGSTAMT").ToString
                dgviewitem.Rows(i).Cells("colSgstPer").Value = cmdrd("SGSTPER").ToString
                dgviewitem.Rows(i).Cells("colSGSTAmt").Value = cmdrd("SGSTAMT").ToString
                If IsDBNull(cmdrd(15)) Then
                    dgviewitem.Rows(i).Cells("colbarcode").Value = ""
                Else
                    dgviewitem.Rows(i).Cells("colbarcode").Value = cmdrd(15)
                End If


                dgviewitem.Rows(i).Cells("colsubcategory").Value = cmdrd(16)
                dgviewitem.Rows(i).Cells("colQty").Value = cmdrd(17)
                dgviewitem.Rows(i).Cells("colPcs").Value = cmdrd(18)
                dgviewitem.Rows(i).Cells("colfreeqty").Value = cmdrd(19)
                dgviewitem.Rows(i).Cells("colExPer").Value = IIf(IsDBNull(cmdrd(20)), "", cmdrd(20))
                dgviewitem.Rows(i).Cells("colEx").Value = IIf(IsDBNull(cmdrd(21)), "", cmdrd(21))
                dgviewitem.Rows(i).Cells("colTaxable").Value = IIf(IsDBNull(cmdrd(22)), "", cmdrd(22))
                ' A missing battery serial is shown as "nill", the same placeholder
                ' InsertSalesdetails writes for an empty one.
                If Not IsDBNull(cmdrd(23)) Then
                    dgviewitem.Rows(i).Cells("colBatterySlNo").Value = cmdrd(23)
                Else
                    dgviewitem.Rows(i).Cells("colBatterySlNo").Value = "nill"
                End If

            End While
            cmdrd.Close()
            con1Dup.Close()
            ' Records which bill these lines came from, so btnTransfer_Click can detect that the
            ' user moved to another bill without reloading.
            LoadedRow = dgv.CurrentRow
        End If
    End Sub

    ''' <summary>
    ''' Moves the current bill: it picks the prefix and next number for the form type, checks that
    ''' lines are loaded and ticked, asks for confirmation and checks for duplicates. Master, detail
    ''' and stock changes then go through one transaction on con2.
    ''' </summary>
    Private Sub btnTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransfer.Click
        ' Form types map to prefixes A, B, C and D; the next number comes from the destination's
        ' highest inno for that type.
        If rb8.Checked = True Then
            Prefix = "A"
            Inno = fetchinno("8")
        ElseIf rb8b.Checked = True Then
            Prefix = "B"
            Inno = fetchinno("8B")
        ElseIf rb8d.Checked = True Then
            Prefix = "C"
            Inno = fetchinno("8D")
        ElseIf rb8h.Checked = True Then
            Prefix = "D"
            Inno = fetchinno("8H")
        End If
        ' At least one line must be ticked; a bill whose lines were all unticked is not moved.
        If dgv.Rows.Count = 0 Then
            MsgBox("No more records to transfer", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim a As Integer = 0
        For i = 0 To dgviewitem.Rows.Count - 1
            If dgviewitem.Rows(i).Cells(0).Value = True Then
                a = a + 1
            End If
        Next
        If a = 0 Then
            MsgBox("Please select aleast one record", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Compared by reference: reselecting the same bill without clicking Select again still
        ' fails here, because LoadedRow is only set by the Select click.
        If dgv.CurrentRow IsNot LoadedRow Then
            MsgBox("Please select the bill again", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim v As Integer
        If MsgBox("Do you want to transfer?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' Checks again, just before writing, that the destination has no active bill with this
        ' refno; SalesExist shows its own message when it finds one.
        If SalesExist(dgv.CurrentRow.Cells(3).Value) = True Then Exit Sub
        Dim q As Integer
        If con2.State = ConnectionState.Closed Then con2.Open()
        trans = con2.BeginTransaction


        Try

            ' The master is inserted first; the detail loop runs only when it reports at least one
            ' row. q keeps the result of the last ticked line only.
            v = InsertSalesMaster(dgv.CurrentRow.Cells(3).Value, con2, trans)
            If v > 0 Then
                q = 0
                For i = 0 To dgviewitem.Rows.Count - 1
                    If dgviewitem.Rows(i).Cells(0).Value = True Then
                        q = 0
                        q = InsertSalesdetails(dgv.CurrentRow.Cells(3).Value, dgviewitem.Rows(i).Cells(1).Value, dgviewitem.Rows(i).Cells(2).Value.ToString, dgviewitem.Rows(i).Cells(3).Value, dgviewitem.Rows(i).Cells(4).Value, dgviewitem.Rows(i).Cells(5).Value, dgviewitem.Rows(i).Cells(6).Value, dgviewitem.Rows(i).Cells(7).Value, dgviewitem.Rows(i).Cells(8).Value, dgviewitem.Rows(i).Cells(9).Value, dgviewitem.Rows(i).Cells(10).Value, dgv.CurrentRow.Cells(2).Value.ToShortDateString, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colventor").Value, FinYear, dgviewitem.Rows(i).Cells("colbarcode").Value, dgviewitem.Rows(i).Cells("coltax_type").Value, dgviewitem.Rows(i).Cells("colmrp").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colQty").Value, dgviewitem.Rows(i).Cells("colpcs").Value, dgviewitem.Rows(i).Cells("coldis").Value, com.fetch_company(), sc.fetch_uid(com.fetch_company()), sc.fetch_macid(com.fetch_company()), dgviewitem.Rows(i).Cells("colfreeqty").Value, Val(dgviewitem.Rows(i).Cells("colTaxable").Value), Val(dgviewitem.Rows(i).Cells("colExper").Value), Val(dgviewitem.Rows(i).Cells("colEx").Value), dgviewitem.Rows(i).Cells("colBatterySlNo").Value, dgviewitem.Rows(i).Cells("colItemCode").Value.ToString, dgviewitem.Rows(i).Cells("colCgstPer").Value, dgviewitem.Rows(i).Cells("colCgstAmt").Value, dgviewitem.Rows(i).Cells("colSgstPer").Value, dgviewitem.Rows(i).Cells("colSGSTAmt").Value, con2, trans)
                    End If
                Next
            End If

            Dim s As Integer
            If q > 0 Then
                For j = 0 To dgviewitem.Rows.Count - 1
                    If dgviewitem.Rows(j).Cells(0).Value = True Then
                        s = 0
                        ' Each ticked line reduces destination stock by company, item, quantity,
                        ' rack, batch code and subcategory. The first line whose update matches no
                        ' stock row is highlighted, and control jumps to the rollback.
                        s = StockReduction(dgviewitem.Rows(j).Cells(2).Value, dgviewitem.Rows(j).Cells(3).Value, dgviewitem.Rows(j).Cells("colQuantity").Value, dgviewitem.Rows(j).Cells(5).Value, dgviewitem.Rows(j).Cells("colbcode").Value, dgviewitem.Rows(j).Cells("colsubcategory").Value, con2, trans)
                        If s = 0 Then
                            dgviewitem.Rows(j).Selected = True
                            MsgBox("Such Item/ Stock does not exist ", MsgBoxStyle.Information)
                            GoTo nxt
                        End If
                    End If
                Next
            End If
            ' Commits only when the last stock update touched a row. After the commit, the grids
            ' are cleared and the search is rerun, and the moved bill drops out because its refno
            ' now exists.
            If s > 0 Then
                trans.Commit()
                con2.Close()
                MsgBox("Moved", MsgBoxStyle.Information)
                rb8_CheckedChanged(sender, e)
                btnSearch_Click(sender, e)
            Else
nxt:
                trans.Rollback()
                con2.Close()
                MsgBox("Failed", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            trans.Rollback()
            con2.Close()
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the highest inno stored in the destination for the type plus one, or 1 when the type
    ''' has no bills yet; for example, a maximum of 41 gives 42.
    ''' </summary>
    Public Function fetchinno(ByVal invoicetype As String) As Integer
        Dim sql As String = "select max(inno) from salesmaster  where invoicetype=@invoicetype"
        Dim cmd As SqlCommand
        Dim value As String
        cmd = New SqlCommand(sql, con2Dup)
        cmd.Parameters.Add("@invoicetype", SqlDbType.VarChar, 500).Value = invoicetype
        Dim obj As Object
        If con2Dup.State = ConnectionState.Closed Then con2Dup.Open()
        obj = cmd.ExecuteScalar()
        If obj Is DBNull.Value Then
            value = 1
        Else
            value = obj + 1
        End If
        con2Dup.Close()
        Return value
    End Function

    ''' <summary>
    ''' True when the destination holds an active bill whose refno equals the source invoice number;
    ''' it also tells the user the bill was already moved.
    ''' </summary>
    Private Function SalesExist(ByVal InvoiceNo As String) As Boolean

        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("SELECT * FROM salesMASTER WHERE (status = 0) and refno=@invoiceNo", con2Dup)
        da.SelectCommand.Parameters.Add("@invoiceNo", SqlDbType.VarChar, 100).Value = InvoiceNo
        If con2Dup.State = ConnectionState.Closed Then con2Dup.Open()
        da.Fill(dt)
        con2Dup.Close()
        If dt.Rows.Count > 0 Then
            MsgBox("This Sales Bill (" & InvoiceNo & ") Already Moved", MsgBoxStyle.Information)
            Return True
        End If
    End Function

    ''' <summary>
    ''' Same refno test as SalesExist but silent, used while listing bills.
    ''' </summary>
    Private Function SalesExistBillWise(ByVal InvoiceNo As String) As Boolean
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("SELECT * FROM salesMASTER WHERE (status = 0) and refno=@invoiceNo", con2Dup)
        da.SelectCommand.Parameters.Add("@invoiceNo", SqlDbType.VarChar, 100).Value = InvoiceNo
        If con2Dup.State = ConnectionState.Closed Then con2Dup.Open()
        da.Fill(dt)
        con2Dup.Close()
        If dt.Rows.Count > 0 Then
            Return True
        End If
    End Function

    ''' <summary>
    ''' Reads the source master row through con1Dup and inserts a copy into the destination through
    ''' the given connection and transaction. It returns the number of rows inserted.
    ''' </summary>
    Private Function InsertSalesMaster(ByVal InvoiceNo As String, ByVal con As SqlConnection, ByVal trans As SqlTransaction) As Integer
        If con1Dup.State = ConnectionState.Closed Then con1Dup.Open()
        Dim da As New SqlDataAdapter("SELECT invoiceNo, invoicetype, BillDate, SubTotal, CessAmt, TaxAmt, discount, GrantTotal, custname, address, cst, paidamt, balamt, tin, mode, cno, camt, chdate,oldbalance, status, bankname, sid, checkstate, fright, branch, accno, inno, fina_year, cashreceived, change, Companyname, Uid, macid, OnlineOrderStatus, orderno,RoundOff, ex_dutytax, morderno, return_status, estno, disc_per, emp_id,cu_state,cu_st_code,cu_gst,cgst,sgst,route,cessamt,upi,totbonus,incentive_per,incentive_amt FROM SALESMASTER WHERE (invoiceNo = @invoiceNo) AND STATUS=0", con1Dup)
        da.SelectCommand.Parameters.Add("@InvoiceNo", SqlDbType.VarChar, 500).Value = InvoiceNo
        Dim dt As New DataTable
        da.Fill(dt)
        ' Most values are copied by ordinal position from the select list above, so the two column
        ' lists must stay in matching order when either is edited.
        Dim cmd As New SqlCommand("insert into salesmaster (invoiceNo, invoicetype, BillDate, SubTotal, CessAmt, TaxAmt, discount, GrantTotal, custname, address, cst, paidamt, balamt, tin, mode, cno, camt, chdate,oldbalance, status, bankname, sid, checkstate, fright, branch, accno, inno, fina_year, cashreceived, change, Companyname, Uid, macid, OnlineOrderStatus, orderno,RoundOff, ex_dutytax, morderno, return_status, estno, disc_per, emp_id, refno,cu_state,cu_st_code,cu_gst,cgst,sgst,route,upi,totbonus,incentive_per,incentive_amt) values(@invoiceNo, @invoicetype, @BillDate, @SubTotal, @CessAmt, @TaxAmt, @discount, @GrantTotal, @custname, @address, @cst, @paidamt, @balamt, @tin, @mode, @cno, @camt, @chdate,@oldbalance, @status, @bankname, @sid, @checkstate, @fright, @branch, @accno, @inno, @fina_year, @cashreceived, @change, @Companyname, @Uid, @macid, @OnlineOrderStatus, @orderno,@RoundOff, @ex_dutytax, @morderno, @return_status, @estno, @disc_per, @emp_id, @refno,@cu_state,@cu_st_code,@cu_gst,@cgst,@sgst,@route,@upi,@totbonus,@incentive_per,@incentive_amt)", con, trans)
        ' The invoice number is replaced with the new prefix and number, and refno below keeps the
        ' original source number, which is what the duplicate checks look up.
        cmd.Parameters.Add("@invoiceNo", SqlDbType.VarChar, 500).Value = Prefix & Inno
        cmd.Parameters.Add("@invoicetype", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(1)
        cmd.Parameters.Add("@BillDate", SqlDbType.DateTime).Value = dt.Rows(0).Item(2)
        cmd.Parameters.Add("@SubTotal", SqlDbType.Float).Value = dt.Rows(0).Item(3)
        cmd.Parameters.Add("@CessAmt", SqlDbType.Float).Value = dt.Rows(0).Item(4)
        cmd.Parameters.Add("@TaxAmt", SqlDbType.Float).Value = dt.Rows(0).Item(5)
        cmd.Parameters.Add("@discount", SqlDbType.Float).Value = dt.Rows(0).Item(6)
        cmd.Parameters.Add("@GrantTotal", SqlDbType.Float).Value = dt.Rows(0).Item(7)
        cmd.Parameters.Add("@custname", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(8)
        cmd.Parameters.Add("@address", SqlDbType.VarChar, 1000).Value = dt.Rows(0).Item(9)
        cmd.Parameters.Add("@cst", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(10)
        cmd.Parameters.Add("@paidamt", SqlDbType.Float).Value = dt.Rows(0).Item(11)
        cmd.Parameters.Add("@balamt", SqlDbType.Float).Value = dt.Rows(0).Item(12)
        cmd.Parameters.Add("@tin", SqlDbType.VarChar, 200).Value = dt.Rows(0).Item(13)
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 200).Value = dt.Rows(0).Item(14)
        cmd.Parameters.Add("@cno", SqlDbType.VarChar, 200).Value = dt.Rows(0).Item(15)
        cmd.Parameters.Add("@camt", SqlDbType.Float).Value = dt.Rows(0).Item(16)
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime).Value = dt.Rows(0).Item(17)
        cmd.Parameters.Add("@oldbalance", SqlDbType.Float).Value = dt.Rows(0).Item(18)
        cmd.Parameters.Add("@status", SqlDbType.Bit).Value = dt.Rows(0).Item(19)
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 200).Value = dt.Rows(0).Item(20)
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 200).Value = dt.Rows(0).Item(21)
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit).Value = dt.Rows(0).Item(22)
        cmd.Parameters.Add("@fright", SqlDbType.Float).Value = dt.Rows(0).Item(23)
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(24)
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(25)
        ' inno is set to the freshly computed number, and fina_year is copied unchanged from the
        ' source row.
        cmd.Parameters.Add("@inno", SqlDbType.VarChar, 500).Value = Inno
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(27)
        cmd.Parameters.Add("@cashreceived", SqlDbType.Float).Value = dt.Rows(0).Item(28)
        cmd.Parameters.Add("@change", SqlDbType.Float).Value = dt.Rows(0).Item(29)
        cmd.Parameters.Add("@Companyname", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(30)
        cmd.Parameters.Add("@Uid", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(31)
        cmd.Parameters.Add("@macid", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(32)
        cmd.Parameters.Add("@OnlineOrderStatus", SqlDbType.Bit).Value = dt.Rows(0).Item(33)
        cmd.Parameters.Add("@orderno", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(34)
        cmd.Parameters.Add("@RoundOff", SqlDbType.Float).Value = dt.Rows(0).Item(35)
        cmd.Parameters.Add("@ex_dutytax", SqlDbType.Float).Value = dt.Rows(0).Item(36)
        cmd.Parameters.Add("@morderno", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(37)
        cmd.Parameters.Add("@return_status", SqlDbType.Bit).Value = dt.Rows(0).Item(38)
        cmd.Parameters.Add("@estno", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(39)
        cmd.Parameters.Add("@disc_per", SqlDbType.Float).Value = dt.Rows(0).Item(40)
        cmd.Parameters.Add("@emp_id", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(41)
        cmd.Parameters.Add("@refno", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item(0)
        cmd.Parameters.Add("@cu_state", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item("cu_state")
        cmd.Parameters.Add("@cu_st_code", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item("cu_st_code")
        cmd.Parameters.Add("@cu_gst", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item("cu_gst")
        cmd.Parameters.Add("@cgst", SqlDbType.Float).Value = dt.Rows(0).Item("cgst")
        cmd.Parameters.Add("@sgst", SqlDbType.Float).Value = dt.Rows(0).Item("sgst")
        cmd.Parameters.Add("@route", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item("route")
        cmd.Parameters.Add("@upi", SqlDbType.VarChar, 500).Value = dt.Rows(0).Item("upi")
        cmd.Parameters.Add("@totbonus", SqlDbType.Float).Value = dt.Rows(0).Item("totbonus")
        cmd.Parameters.Add("@incentive_per", SqlDbType.Float).Value = dt.Rows(0).Item("incentive_per")
        cmd.Parameters.Add("@incentive_amt", SqlDbType.Float).Value = dt.Rows(0).Item("incentive_amt")
        Dim n As Integer = cmd.ExecuteNonQuery
        Return n
    End Function

    ''' <summary>
    ''' Inserts one detail line into the destination within the transfer transaction and returns the
    ''' rows affected.
    ''' </summary>
    Public Function InsertSalesdetails(ByVal invoiceno As String, ByVal itemslno As Integer, ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal up As Double, ByVal taxpercent As Double, ByVal netvalue As Double, ByVal taxamt As Double, ByVal total As Double, ByVal sop As Date, ByVal bcode As String, ByVal ventor As String, ByVal fyear As String, ByVal barcode As String, ByVal tax_type As String, ByVal mrp As Double, ByVal subcategory As String, ByVal nos As Double, ByVal pcs As Double, ByVal discount As Double, ByVal companyname As String, ByVal uid As String, ByVal macid As String, ByVal freeqty As String, ByVal taxableval As Double, ByVal Extaxper As Double, ByVal ExTax As Double, ByVal SlNo As String, ByVal ITEMCODE As String, ByVal CGSTPER As Double, ByVal CGSTAMT As Double, ByVal SGSTPER As Double, ByVal SGSTAMT As Double, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        ' s_qty is filled from the same @qty parameter as qty, and s_unit is always "QTY".
        Dim cmd As New SqlCommand("insert into salesdetails(invoiceno,itemslno,company,item,qty,rack,up,taxpercent,netvalue,taxamt,total,SOP,bcode,ventor,fina_year,barcode,tax_type,mrp1,subcategory,nos,pcs,discount,companyname,uid,macid,FreeQty,taxableval,ExTaxper,ExTax,battery_slno,s_qty,s_unit,ITEMCODE,CGSTPER,CGSTAMT,SGSTPER,SGSTAMT)values(@invoiceno,@itemslno,@company,@item,@qty,@rack,@up,@taxpercent,@netvalue,@taxamt,@total,@SOP,@bcode,@ventor,@fina_year,@barcode,@tax_type,@mrp1,@subcategory,@nos,@pcs,@discount,@companyname,@uid,@macid,@FreeQty,@taxableval,@ExTaxper,@ExTax,@battery_slno,@qty,@sunit,@ITEMCODE,@CGSTPER,@CGSTAMT,@SGSTPER,@SGSTAMT)", con1, trans)
        ' The invoice number written is Prefix & Inno, the same value used for the master row, so
        ' both tables link under the new number.
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50).Value = Prefix & Inno
        cmd.Parameters.Add("@itemslno", SqlDbType.BigInt, 300).Value = itemslno
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300).Value = rack
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        cmd.Parameters.Add("@qty", SqlDbType.Float, 300).Value = qty
        cmd.Parameters.Add("@up", SqlDbType.Money, 300).Value = up
        cmd.Parameters.Add("@total", SqlDbType.Money, 300).Value = total
        cmd.Parameters.Add("@netvalue", SqlDbType.Money, 100).Value = netvalue
        cmd.Parameters.Add("@taxamt", SqlDbType.Money, 300).Value = taxamt
        cmd.Parameters.Add("@taxpercent", SqlDbType.Money, 300).Value = taxpercent
        cmd.Parameters.Add("@SOP", SqlDbType.DateTime, 100).Value = sop
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        cmd.Parameters.Add("@nos", SqlDbType.Float, 50).Value = nos
        cmd.Parameters.Add("@pcs", SqlDbType.Float, 50).Value = pcs
        cmd.Parameters.Add("@ventor", SqlDbType.VarChar, 500).Value = ventor
        cmd.Parameters.Add("@barcode", SqlDbType.VarChar, 500).Value = barcode
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        cmd.Parameters.Add("@companyname", SqlDbType.VarChar, 500).Value = companyname
        ' A uid or macid of Nothing or empty text is stored as an empty string.
        cmd.Parameters.Add("@uid", SqlDbType.VarChar, 500).Value = IIf(uid = Nothing, "", uid)
        cmd.Parameters.Add("@macid", SqlDbType.VarChar, 500).Value = IIf(macid = Nothing, "", macid)
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
        cmd.Parameters.Add("@tax_type", SqlDbType.VarChar, 500).Value = tax_type
        cmd.Parameters.Add("@mrp1", SqlDbType.Money, 300).Value = mrp
        cmd.Parameters.Add("@discount", SqlDbType.Money, 300).Value = discount
        cmd.Parameters.Add("@FreeQty", SqlDbType.VarChar, 200).Value = freeqty
        cmd.Parameters.Add("@taxableval", SqlDbType.Money).Value = taxableval
        cmd.Parameters.Add("@ExTaxper", SqlDbType.Money).Value = Extaxper
        cmd.Parameters.Add("@ExTax", SqlDbType.Money).Value = ExTax
        ' An empty battery serial is stored as "nill".
        cmd.Parameters.Add("@battery_slno", SqlDbType.VarChar, 500).Value = IIf(SlNo = "", "nill", SlNo)
        cmd.Parameters.Add("@sunit", SqlDbType.VarChar, 500).Value = "QTY"
        cmd.Parameters.Add("@ITEMCODE", SqlDbType.VarChar, 50).Value = ITEMCODE
        cmd.Parameters.Add("@CGSTPER", SqlDbType.Float).Value = CGSTPER
        cmd.Parameters.Add("@CGSTAMT", SqlDbType.Float).Value = CGSTAMT
        cmd.Parameters.Add("@SGSTPER", SqlDbType.Float).Value = SGSTPER
        cmd.Parameters.Add("@SGSTAMT", SqlDbType.Float).Value = SGSTAMT
        Dim n As Integer = cmd.ExecuteNonQuery
        Return n
    End Function

    ''' <summary>
    ''' Subtracts the sold quantity from every active stockreport row matching company, item, rack,
    ''' subcategory and batch code. It returns the rows changed, so 0 means no matching stock.
    ''' </summary>
    Public Function StockReduction(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal bcode As String, ByVal subcategory As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("update stockreport set qty=(qty-@qty) where item=@item and company=@company and rack=@rack and  REPLACE(batchcode, 'OP', '') =@batchcode and status=0 and subcategory=@subcategory", con1, trans)
        cmd.Parameters.Add("@qty", SqlDbType.Float, 300).Value = qty
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 500).Value = rack
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        ' "OP" is removed from both the stored and the given batch code before comparing, so a
        ' line batch "OP123" matches a stock row with batch "123" or "OP123".
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode.Replace("OP", "")
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        Dim n As Integer = cmd.ExecuteNonQuery
        Return n
    End Function

    ''' <summary>
    ''' Lets the user pick a database file for the source path box.
    ''' </summary>
    Private Sub btnbrows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbrows.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtOriginal.Text = OpenFileDialog1.FileName.ToString
        End If
    End Sub

    ''' <summary>
    ''' Picks the file shown in txtDuplicate; that file is deleted when the form is disposed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtDuplicate.Text = OpenFileDialog1.FileName.ToString
        End If
    End Sub

    ''' <summary>
    ''' Each new source choice rebuilds the destination list without the chosen company.
    ''' </summary>
    Private Sub cboFromdb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromdb.SelectedIndexChanged
        selectdatabase1()
    End Sub
End Class
