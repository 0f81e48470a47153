Imports System.Data.SqlClient

''' <summary>
''' The company settings: each option box shows and saves one COMPANYMASTER column of the
''' company (YES/NO boxes of bit columns as True/False); the purchase, sales and software groups
''' save their own columns; the copy group moves the item master or the stock of another company
''' in the list into the chosen one.
''' </summary>
Partial Public Class CompanySettings
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The boxes that OK saves, with their columns.
    ''' </summary>
    Private Function textoptions() As Object(,)
        Return New Object(,) {{cboFormtype, "defaultformtype"}, {cboPrintopt, "printingoption"}, {cboDistype8, "distype8"}, {cboDistype8b, "distype8b"}, {cboDistype8d, "distype8d"}, {cboDistype8h, "distype8h"}, _
            {cboSalesduplicate, "salesentrydup"}, {cboEstimateMrp, "setestimate"}, {cboprintwithspace8, "print8withspace"}, {cboprintwithspace8b, "print8bwithspace"}, {cboprintwith8d, "print8dwithspace"}, {cboprintwith8h, "print8hwithspace"}, _
            {cboEstwithcompany, "estprintwithcompany"}, {cboTprintWithcompany, "Tprintwithcompany"}, {cboEstBillno, "estbillno"}, {cboexpiry, "expirydate"}, {cborecordclear, "ClearDayRecord"}, {cbodutytax, "dutytax"}, _
            {cbo3decimal, "Decimals"}, {cboOneItem, "OneItemEntry"}, {cboSPriceIntax, "includetax"}, {cmbbill_mode, "billing_mode"}, {cmbSetMrp, "SetMrp"}, {cmbClearBatch, "ClearBcode"}, _
            {cmbPricefix, "PriceFix"}, {cmbBatchCode, "BatchCode_InPrint"}, {cmbSrvDiscType, "SERV_DISC_TYPE"}, {cmbDelSal, "delsalwthstk"}, {cmbupchange, "upchange"}, {cmbcompomode, "cpmpo_type"}, _
            {cmbTurnover, "Turnover"}, {cboTermalMrp, "termal_mrp"}, {cmbdscaftertax_sales, "after_tax_sales"}, {cmbgststa, "gst_as"}, {cboestimate_mode, "estimate_mode"}, {cbotermal_pri_estime_mode, "termal_In_estimate"}, _
            {cmbtmr, "tmr"}, {cmbbox, "box_in_print"}, {cmbnegative, "negative_stock"}, {cmbneedbatch, "needbatch"}}
    End Function
    Private Function bitoptions() As Object(,)
        Return New Object(,) {{cmbManu, "for_manufact"}, {cmbABatchcode, "auto_batchcode"}, {cmbFast, "BarCode_fastBilling"}, {cmbTax, "tax_selection"}, {cmbShort8, "form_8_short_print"}, {cmbTaxOnFree, "tax_on_free"}, {cmbAfterTax, "after_tax"}}
    End Function
    Private Function numberoptions() As Object(,)
        Return New Object(,) {{txtform8invoce, "form8invoicestart"}, {txtForm8binvoice, "form8binvoicestart"}, {txtform8dinvoice, "form8dinvoicestart"}, {txtform8hinvoice, "form8hinvoicestart"}, _
            {txtbonusper, "bonusper"}, {txtbonuslimit, "bonuslimit"}, {txtDpIn, "DPN_PER"}, {txtCpIn, "CPIN_PER"}, {txtDrIn, "DRIN_PER"}}
    End Function

    Private Sub CompanySettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        con = New connection
        com = New companyregisteration
        slc = New selectcom_name
        cn = New SqlConnection(slc.cnstr)
        Dim da As New SqlDataAdapter("select * from companymaster where company=@company", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = com.fetch_company
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            Dim r As DataRow = dt.Rows(0)
            showcolumns(textoptions(), r, False)
            showcolumns(numberoptions(), r, False)
            showcolumns(bitoptions(), r, True)
            cbopurDis.Text = r("distypepurchase") & ""
            cbosalesdis.Text = r("distype8") & ""
            cboOnlineSalesUpdate.Text = r("OnlineSales") & ""
            cbosoftwaretype.Text = r("softwaretype") & ""
            txtsetCompany.Text = r("Caption") & ""
        End If
        txtDatasource.Text = connection.readsetting("ConnectionIdentifier.txt")
        Dim dbs As New SqlDataAdapter("select company from dbpath where status=0", cn)
        Dim dtc As New DataTable
        dbs.Fill(dtc)
        cboFromdb.Items.Clear()
        For Each r As DataRow In dtc.Rows
            cboFromdb.Items.Add(r(0))
        Next
        gbxcopystock.Visible = dtc.Rows.Count > 1
    End Sub

    Private Sub showcolumns(ByVal o As Object(,), ByVal r As DataRow, ByVal bit As Boolean)
        For i As Integer = 0 To o.GetLength(0) - 1
            If Not IsDBNull(r(o(i, 1))) Then CType(o(i, 0), Control).Text = If(bit, IIf(r(o(i, 1)), "YES", "NO"), r(o(i, 1)) & "")
        Next
    End Sub

    ''' <summary>
    ''' Saves the given columns of the company's row from their boxes.
    ''' </summary>
    Private Function savecolumns(ByVal texts As Object(,), ByVal bits As Object(,), ByVal numbers As Object(,)) As Integer
        Dim sets As New List(Of String)
        Dim cmd As New SqlCommand("", con.dupcon)
        Dim n As Integer = 0
        Dim groups() As Object = {texts, bits, numbers}
        For g As Integer = 0 To 2
            Dim o As Object(,) = CType(groups(g), Object(,))
            For i As Integer = 0 To o.GetLength(0) - 1
                n += 1
                sets.Add(o(i, 1) & "=@p" & n)
                Dim v As String = CType(o(i, 0), Control).Text.Trim
                If g = 1 Then
                    cmd.Parameters.Add("@p" & n, SqlDbType.Bit).Value = (v.ToUpper = "YES")
                ElseIf g = 2 Then
                    cmd.Parameters.Add("@p" & n, SqlDbType.Float).Value = Val(v)
                Else
                    cmd.Parameters.Add("@p" & n, SqlDbType.VarChar, 500).Value = v
                End If
            Next
        Next
        ' The column names come from the fixed lists above, never from the user.
        cmd.CommandText = "update companymaster set " & String.Join(",", sets.ToArray) & " where company=@company"
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = com.fetch_company
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim rows As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        If rows > 0 Then MsgBox("Settings saved successfully", MsgBoxStyle.Information)
        Return rows
    End Function
    Private ReadOnly Property none() As Object(,)
        Get
            Return New Object(-1, 1) {}
        End Get
    End Property

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        savecolumns(textoptions(), bitoptions(), numberoptions())
    End Sub
    Private Sub btnsubmitp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsubmitp.Click
        savecolumns(New Object(,) {{cbopurDis, "distypepurchase"}}, none, none)
    End Sub
    ''' <summary>
    ''' The sales discount type holds for every bill layout.
    ''' </summary>
    Private Sub btnsubmits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsubmits.Click
        savecolumns(New Object(,) {{cbosalesdis, "distype8"}, {cbosalesdis, "distype8b"}, {cbosalesdis, "distype8d"}, {cbosalesdis, "distype8h"}, {cboOnlineSalesUpdate, "OnlineSales"}}, none, none)
    End Sub
    Private Sub btnSetSoft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetSoft.Click
        If cbosoftwaretype.Text.Trim = "" Then
            MsgBox("Please select the software type", MsgBoxStyle.Information)
            Exit Sub
        End If
        savecolumns(New Object(,) {{cbosoftwaretype, "softwaretype"}}, none, none)
    End Sub
    Private Sub btnUpdateCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateCompany.Click
        savecolumns(New Object(,) {{txtsetCompany, "Caption"}}, none, none)
    End Sub

    ''' <summary>
    ''' The compound layout is chosen only for compound billing.
    ''' </summary>
    Private Sub cmbbill_mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbbill_mode.SelectedIndexChanged
        cmbcompomode.Enabled = (cmbbill_mode.Text = "COMPOUND")
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        PrinterSettingsNew.Show()
        PrinterSettingsNew.BringToFront()
    End Sub
    Private Sub btnstateadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnstateadd.Click
        AddState.ShowDialog()
    End Sub
    Private Sub btnupdatesoftwate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnupdatesoftwate.Click
        alt = New AlterTable
        alt.Show()
    End Sub
    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The server that the company databases are on, as ConnectionIdentifier.txt names it.
    ''' </summary>
    Private Sub btnSubmitDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDB.Click
        If txtDatasource.Text.Trim = "" Then
            MsgBox("Please enter the data source", MsgBoxStyle.Information)
            Exit Sub
        End If
        connection.writesetting("ConnectionIdentifier.txt", txtDatasource.Text.Trim)
        MsgBox("Database settings saved", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' The other companies are the ones that can be copied to.
    ''' </summary>
    Private Sub cboFromdb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromdb.SelectedIndexChanged
        cboTodb.Items.Clear()
        For Each o As Object In cboFromdb.Items
            If o.ToString <> cboFromdb.Text Then cboTodb.Items.Add(o)
        Next
    End Sub
    Private Function copyready() As Boolean
        If cboFromdb.Text = "" Or cboTodb.Text = "" Then
            MsgBox("Please select the companies to copy from and to", MsgBoxStyle.Information)
            Return False
        End If
        Return True
    End Function

    Private Sub btnTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransfer.Click
        If Not copyready() Then Exit Sub
        Dim fy As DataTable = New Finantialclass().fetch_fina_year
        Dim nf As New CompanySettingsInNewFinancialYear
        nf.copyitemmaster(If(fy.Rows.Count > 0, fy.Rows(0)(0) & "/" & fy.Rows(0)(1), ""), New SqlConnection(connection.serverstr(cboFromdb.Text)), New SqlConnection(connection.serverstr(cboTodb.Text)))
    End Sub

    ''' <summary>
    ''' The stock left in the first company becomes the stock of the second: its stock rows with
    ''' quantity in hand replace the second company's.
    ''' </summary>
    Private Sub btnTransferStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransferStock.Click
        If Not copyready() Then Exit Sub
        Dim cn1 As New SqlConnection(connection.serverstr(cboFromdb.Text))
        Dim cn2 As New SqlConnection(connection.serverstr(cboTodb.Text))
        Dim stock As New DataTable
        Dim da As New SqlDataAdapter("select * from stockreport where status=0 and qty>0", cn1)
        da.Fill(stock)
        cn2.Open()
        Dim t As SqlTransaction = cn2.BeginTransaction
        Try
            Dim cmd As New SqlCommand("delete from stockreport", cn2, t)
            cmd.ExecuteNonQuery()
            Dim bulk As New SqlBulkCopy(cn2, SqlBulkCopyOptions.Default, t)
            bulk.DestinationTableName = "stockreport"
            For Each c As DataColumn In stock.Columns
                If c.ColumnName.ToLower <> "slno" Then bulk.ColumnMappings.Add(c.ColumnName, c.ColumnName)
            Next
            bulk.WriteToServer(stock)
            t.Commit()
            MsgBox("Successfully transfered " & stock.Rows.Count & " stock rows", MsgBoxStyle.Information)
        Catch ex As Exception
            t.Rollback()
            MsgBox(ex.Message)
        End Try
        cn2.Close()
    End Sub
End Class
