Imports System.Data.SqlClient
Imports System.IO
Imports MySql.Data.MySqlClient

''' <summary>
''' The alter-table tool's buttons: a new table, the fields of the list added to every table, a
''' column's size changed, a table emptied, a company taken off the company list, the online
''' connection of the company, the item master and stock put right from each other, the stock
''' transfers' state, the rows' shop, the database compressed and backed up, and the copy to the
''' web database.
''' </summary>
Partial Public Class AlterTable
    Inherits System.Windows.Forms.Form

    Private Sub cmbtable_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbtable.SelectedIndexChanged
        txttable.Text = cmbtable.Text
    End Sub

    ''' <summary>
    ''' Enter moves on through the field entry: table, field, type, size (where the type takes one),
    ''' then add.
    ''' </summary>
    Private Sub entrykeys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txttable.KeyDown, txtfname.KeyDown, cmdtype.KeyDown, txtsize.KeyDown, cmbauto.KeyDown, txtdefault.KeyDown, btnadd.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        If sender Is txttable Then
            txtfname.Focus()
        ElseIf sender Is txtfname Then
            cmdtype.Focus()
        ElseIf sender Is cmdtype And txtsize.Enabled Then
            txtsize.Focus()
        ElseIf sender Is txtsize Or sender Is cmdtype Then
            If cmbauto.Visible Then
                cmbauto.Focus()
            ElseIf txtdefault.Visible Then
                txtdefault.Focus()
            Else
                btnadd.Focus()
            End If
        ElseIf sender Is btnadd Then
            btnadd.PerformClick()
            txtfname.Focus()
        Else
            btnadd.Focus()
        End If
    End Sub

    Private Sub btninsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btninsert.Click
        If txttable.Text.Trim = "" Then
            MsgBox("Please specify the table", MsgBoxStyle.Information)
            txttable.Focus()
            Exit Sub
        End If
        If Createtable() = -1 Then
            MsgBox("The Table Created Successfully", MsgBoxStyle.Information)
            AlterTable_Load(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' The fields of the list go into every table of the company, as Update puts them into one.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If dgv.Rows.Count < 2 Then
            MsgBox("please enter any field", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim changed As Integer = 0
        For Each t As Object In cmbtable.Items
            For i As Integer = 0 To dgv.Rows.Count - 2
                Dim f As String = "[" & (dgv.Rows(i).Cells("colfname").Value & "").Replace("]", "]]") & "] " & dgv.Rows(i).Cells("coltype").Value
                If dgv.Rows(i).Cells("coltype").Value = "Varchar" Then f &= "(" & Val(dgv.Rows(i).Cells("colsize").Value & "") & ")"
                If Altertable(t.ToString, f) = -1 Then changed += 1
            Next
        Next
        MsgBox(changed & " fields added", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' A new size for the field of the table: its type from the list of types, its size typed.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If txttable.Text.Trim = "" Or txtfname.Text.Trim = "" Or cmdtype.Text = "" Then
            MsgBox("Please enter the table, field and type", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim f As String = "[" & txtfname.Text.Trim.Replace("]", "]]") & "] " & cmdtype.Text & IIf(cmdtype.Text = "Varchar" Or cmdtype.Text = "Decimal", "(" & Val(txtsize.Text) & ")", "")
        Dim cmd As New SqlCommand("alter table [" & txttable.Text.Trim.Replace("]", "]]") & "] alter column " & f, sqlcon)
        cmd.ExecuteNonQuery()
        cmd.Connection.Close()
        MsgBox("The field size changed", MsgBoxStyle.Information)
    End Sub

    Private Sub btntruncate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntruncate.Click
        If txttable.Text.Trim = "" Then
            MsgBox("Please specify the table", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Remove all records of " & txttable.Text & " ?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim cmd As New SqlCommand("truncate table [" & txttable.Text.Trim.Replace("]", "]]") & "]", sqlcon)
        cmd.ExecuteNonQuery()
        cmd.Connection.Close()
        MsgBox("All records removed", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Takes a company off the company list; its database is left on the server. The list to
    ''' choose from shows on the first click.
    ''' </summary>
    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        If Not GroupBox1.Visible Or cmbcompany.Text = "" Then
            GroupBox1.Visible = True
            cmbcompany.Items.Clear()
            For Each r As DataRow In fetch_company.Rows
                cmbcompany.Items.Add(r(0))
            Next
            MsgBox("Select the database to delete", MsgBoxStyle.Information)
            Exit Sub
        End If
        If cmbcompany.Text = txtCompanyName.Text Then
            MsgBox("The company in use can't be deleted", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Delete " & cmbcompany.Text & " from the company list?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim cn As New SqlConnection(selectcom_name.cnstr)
        Dim cmd As New SqlCommand("update dbpath set status=1 where company=@company and status=0", cn)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cmbcompany.Text
        cn.Open()
        cmd.ExecuteNonQuery()
        cn.Close()
        SelectCompany.loadcompany()
        MsgBox("Database deleted from the list", MsgBoxStyle.Information)
        GroupBox1.Visible = False
    End Sub

    ''' <summary>
    ''' The connection string of the company's online database.
    ''' </summary>
    Private Sub btn_conn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_conn.Click
        Dim cmd As New SqlCommand("update companymaster set online_conn_str=@conn where company=@company", con.dupcon)
        cmd.Parameters.Add("@conn", SqlDbType.VarChar, 500).Value = txtonline.Text.Trim
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = com.fetch_company
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        cmd.ExecuteNonQuery()
        con.dupcon.Close()
        MsgBox("Online connection updated", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Stock rows whose item code the item master lacks get the code of the item master's item of
    ''' the same company, name and sub category.
    ''' </summary>
    Private Sub btnitemcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnitemcode.Click
        Dim cmd As New SqlCommand("update stockreport set itemcode=(select max(i.itemcode) from itemmaster i where i.company=stockreport.company and i.item=stockreport.item and i.subcategory=stockreport.subcategory and i.status=0) where itemcode not in (select itemcode from itemmaster) and exists (select 1 from itemmaster i where i.company=stockreport.company and i.item=stockreport.item and i.subcategory=stockreport.subcategory and i.status=0)", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim n As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        MsgBox(n & " stock rows updated", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' The items of the stock that the item master lacks are added to it, under their codes.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim dt As DataTable = check_ItemCode_Stock_ItemMaster()
        con.dupcon.Close()
        Dim added As Integer = 0
        For Each r As DataRow In dt.Rows
            If r("ItemCode") & "" <> "" AndAlso item.CheckduplicateNew(r("company") & "", r("item") & "", r("category") & "", r("subcategory") & "", r("ItemCode") & "") = "" Then
                added += item.insertitemmaster(r("ItemCode"), r("company") & "", r("item") & "", 0, 0, 0, r("category") & "", 0, 0, r("subcategory") & "", "Nos", "Nos", "1", "", "0", "0", "per", r("ItemCode"), "")
            End If
        Next
        MsgBox(added & " items added to the item master", MsgBoxStyle.Information)
    End Sub

    Private Sub btnupdate_stock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnupdate_stock.Click
        Dim cmd As New SqlCommand("update stockreport set qty=0 where qty<0 and status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim n As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        MsgBox(n & " negative stock rows set to 0", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' The stock counted again from the purchases (Update Stock_PUR) or taken down by the sales
    ''' (Update Stock_SAL), item by item and batch by batch; the bars show the rows done.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        restock(PURCHASE(), "quantity", "bcode", "update stockreport set qty=isnull(qty,0)+@qty where itemcode=@itemcode and isnull(batchcode,'')=@batch and status=0")
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        restock(sales(), "qty", "bcode", "update stockreport set qty=isnull(qty,0)-@qty where itemcode=@itemcode and isnull(batchcode,'')=@batch and status=0")
    End Sub
    Private Sub restock(ByVal dt As DataTable, ByVal qtycol As String, ByVal batchcol As String, ByVal sql As String)
        con.dupcon.Close()
        Dim codecol As String = IIf(dt.Columns.Contains("itemcode"), "itemcode", "clientid")
        pb.Maximum = Math.Max(dt.Rows.Count, 1)
        pb.Value = 0
        Dim n As Integer = 0
        con.dupcon.Open()
        For Each r As DataRow In dt.Rows
            Dim cmd As New SqlCommand(sql, con.dupcon)
            cmd.Parameters.Add("@qty", SqlDbType.Float).Value = Val(r(qtycol) & "")
            cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = r(codecol) & ""
            cmd.Parameters.Add("@batch", SqlDbType.VarChar, 300).Value = r(batchcol) & ""
            n += cmd.ExecuteNonQuery
            pb.PerformStep()
        Next
        con.dupcon.Close()
        MsgBox(n & " stock rows updated", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' The item pictures whose files the item master names are put into the item master itself.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select itemcode,imgpath from itemmaster where status=0 and imgpath is not null", con.dupcon)
        da.Fill(dt)
        Dim n As Integer = 0
        For Each r As DataRow In dt.Rows
            If File.Exists(r(1) & "") Then
                Dim cmd As New SqlCommand("update itemmaster set photo=@photo where itemcode=@itemcode", con.dupcon)
                cmd.Parameters.Add("@photo", SqlDbType.Image).Value = File.ReadAllBytes(r(1) & "")
                cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = r(0)
                If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
                n += cmd.ExecuteNonQuery
                con.dupcon.Close()
            End If
        Next
        MsgBox(n & " images transfered", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' The company's tables that the MySQL database (mysqlcon) lacks are made there, with the
    ''' company's columns in their order, as Synchronize-M loads its files into them by position.
    ''' </summary>
    Private Sub mysqltables()
        For Each t As DataRow In fetch_table().Rows
            Dim dt As New DataTable
            Call New SqlDataAdapter("select * from [" & t(0).ToString.Replace("]", "]]") & "] where 1=0", dupcon).Fill(dt)
            Dim cols As New List(Of String)
            For Each c As DataColumn In dt.Columns
                Dim sqltype As String = "text"
                Select Case Type.GetTypeCode(c.DataType)
                    Case TypeCode.Boolean, TypeCode.Byte, TypeCode.Int16, TypeCode.Int32 : sqltype = "int"
                    Case TypeCode.Int64 : sqltype = "bigint"
                    Case TypeCode.Decimal : sqltype = "decimal(19,4)"
                    Case TypeCode.Double, TypeCode.Single : sqltype = "double"
                    Case TypeCode.DateTime : sqltype = "datetime"
                    Case TypeCode.Object : sqltype = "longblob"
                End Select
                cols.Add("`" & c.ColumnName & "` " & sqltype)
            Next
            Call New MySqlCommand("create table if not exists `" & t(0) & "` (" & String.Join(", ", cols) & ")", mysqlcon).ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' StockTans State Add: the stock transfers saved without a state get the letter their number
    ''' starts with (T a transfer, S a stock return), by which the transfer report lists them.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim cmd As New SqlCommand("update stocktransfermaster set state=substring(id,1,1) where isnull(state,'')=''", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim n As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        MsgBox(n & " stock transfers given their state", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' The rows that carry the company, uid and macid of their shop (bills, returns and stock, as the
    ''' entries save them) get this company's: Add To Database3 the rows without them, Modifydb3 all.
    ''' </summary>
    Private Sub btnAddrOW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddrOW.Click
        shoprows(" where isnull(companyname,'')=''")
    End Sub
    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        shoprows("")
    End Sub
    Private Sub shoprows(ByVal where As String)
        Dim n As Integer = 0
        For Each t As DataRow In fetch_table().Rows
            Dim table As String = "[" & t(0).ToString.Replace("]", "]]") & "]"
            Dim dt As New DataTable
            Call New SqlDataAdapter("select * from " & table & " where 1=0", con.dupcon).Fill(dt)
            If dt.Columns.Contains("companyname") And dt.Columns.Contains("uid") And dt.Columns.Contains("macid") Then
                Dim cmd As New SqlCommand("update " & table & " set companyname=@company,uid=@uid,macid=@macid" & where, con.dupcon)
                cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = txtCompanyName.Text.Trim.ToUpper
                cmd.Parameters.Add("@uid", SqlDbType.VarChar, 500).Value = txtUid.Text.Trim
                cmd.Parameters.Add("@macid", SqlDbType.VarChar, 500).Value = txtMacid.Text.Trim
                If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
                n += cmd.ExecuteNonQuery
                con.dupcon.Close()
            End If
        Next
        MsgBox(n & " rows given the company's ids", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' UpdateExpDate: the trial's end moves with the licence alone, so it stays where it is, and the
    ''' date it stays at is shown.
    ''' </summary>
    Private Sub btnexp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexp.Click
        Dim cmd As New SqlCommand("select expdate from demolimit1 where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim expdate As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        MsgBox("The expiry date stays " & Format(expdate, "dd/MM/yyyy"), MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Bulk Compress: the company's database shrunk, all its tables at once.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim cmd As New SqlCommand("dbcc shrinkdatabase(0)", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        cmd.ExecuteNonQuery()
        con.dupcon.Close()
        MsgBox("The database is compressed", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Backup: the company's database into a file of its name in the company's folder of the company
    ''' list.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim file As String = Path.Combine(fetch_dbpath(txtCompanyName.Text.Trim.ToUpper).Rows(0)(0) & "", txtDbname.Text & ".bak")
        Dim cmd As New SqlCommand("backup database [" & txtDbname.Text.Replace("]", "]]") & "] to disk=@file", con.dupcon)
        cmd.Parameters.Add("@file", SqlDbType.VarChar, 1000).Value = file
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        cmd.ExecuteNonQuery()
        con.dupcon.Close()
        MsgBox("Backup saved to " & file, MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Synchronize-S copies the accounts and stock to the web database (OnlineSales) on the first
    ''' worker, table by table, Sales the bills that the web database lacks yet on the second; each
    ''' worker's bar shows its work going, and the end is told.
    ''' </summary>
    Private Sub Btnsynsql_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnsynsql.Click
        pb.Maximum = 100
        pb.Value = 0
        If Not BackgroundWorker1.IsBusy Then BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        PB1.Maximum = 100
        If Not BackgroundWorker2.IsBusy Then BackgroundWorker2.RunWorkerAsync()
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim online As New OnlineSales, tables() As String = online.tbl
        For i As Integer = 0 To tables.Length - 1
            online.tbl = {tables(i)}
            online.copyFromDesktopToWeb()
            BackgroundWorker1.ReportProgress((i + 1) * 100 \ tables.Length)
        Next
    End Sub
    Private Sub BackgroundWorker2_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Dim web As New DataTable, bills As New DataTable
        Call New SqlDataAdapter("select invoiceno from salesmaster", connection.serverstr("web")).Fill(web)
        Call New SqlDataAdapter("select invoiceno from salesmaster where status=0", con.dupconstr).Fill(bills)
        Dim sent As New List(Of String)
        For Each r As DataRow In web.Rows
            sent.Add(r(0) & "")
        Next
        Dim online As New OnlineSales
        Dim n As Integer = 0
        For i As Integer = 0 To bills.Rows.Count - 1
            If Not sent.Contains(bills.Rows(i)(0) & "") Then
                online.EntryTowebVariants(bills.Rows(i)(0) & "")
                n += 1
            End If
            BackgroundWorker2.ReportProgress((i + 1) * 100 \ bills.Rows.Count)
        Next
        e.Result = n
    End Sub
    Private Sub BackgroundWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted, BackgroundWorker2.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Information)
        ElseIf sender Is BackgroundWorker1 Then
            MsgBox("Synchronized with the web database", MsgBoxStyle.Information)
        Else
            MsgBox(e.Result & " bills sent to the web database", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        pb.Value = Math.Min(e.ProgressPercentage, pb.Maximum)
    End Sub
    Private Sub BackgroundWorker2_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker2.ProgressChanged
        PB1.Value = Math.Min(e.ProgressPercentage, PB1.Maximum)
    End Sub
End Class
