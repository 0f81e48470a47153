Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Imports SolneRel
Partial Public Class AlterTable
    Inherits System.Windows.Forms.Form

    Public Function fetch_mac_uid(ByVal company As String) As DataTable
        Dim dt As New DataTable
        Dim sl As New selectcom_name
        Dim con As New SqlConnection(sl.cnstr)
        Dim da As New SqlDataAdapter("SELECT   macid, uid, company FROM    dbpath  WHERE  (company = @company) and status=0", con)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        If con.State = ConnectionState.Closed Then con.Open()


        da.Fill(dt)
        con.Close()
        Return dt
    End Function
    Public Function sqlcon() As SqlConnection
        Dim sr As New StreamReader(Application.StartupPath + "\\connectionduplicate.txt")
        Dim cs As String
        cs = sr.ReadToEnd()
        sr.Close()
        Dim con As New SqlConnection(cs)
        con.Open()
        Return con
    End Function
    Private Sub cmbcompany_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbcompany.SelectedIndexChanged

    End Sub
    Public Function fetch_table() As DataTable
        Dim cn As SqlConnection = sqlcon()
        Dim da As New SqlDataAdapter("Select distinct(TABLE_NAME) from INFORMATION_SCHEMA.tables where TABLE_NAME not in('dtproperties','sysconstraints','syssegments') ", cn)
        Dim dt As New DataTable
        da.Fill(dt)
        cn.Close()
        Return dt
    End Function

    Public Function fetch_dbpath(ByVal company As String) As DataTable

        Dim con As New SqlConnection(selectcom_name.cnstr)
        Dim da As New SqlDataAdapter("Select dbpath,company from dbpath where  company=@company and  status=0 ", con)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        If con.State = ConnectionState.Closed Then con.Open()
        Dim dt As New DataTable
        da.Fill(dt)
        con.Close()
        con.Dispose()

        Return dt
    End Function
    Public Function fetch_company() As DataTable

        Dim con As New SqlConnection(selectcom_name.cnstr)
        Dim da As New SqlDataAdapter("Select company from dbpath where status=0 ", con)

        If con.State = ConnectionState.Closed Then con.Open()
        Dim dt As New DataTable
        da.Fill(dt)
        con.Close()
        con.Dispose()

        Return dt
    End Function
    Public Function check_ItemCode_Stock_ItemMaster() As DataTable
        Dim check As Boolean = False
        Dim dt As New DataTable
        Dim str As String = "SELECT ItemCode, company, item,subcategory,category FROM STOCKREPORT WHERE (ItemCode NOT IN (SELECT ItemCode FROM ITEMMASTER))"
        Dim da As New SqlDataAdapter(str, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        da.Fill(dt)
        Return dt
    End Function
    Public Function PURCHASE() As DataTable
        Dim check As Boolean = False
        Dim dt As New DataTable
        Dim str As String = "select itemslno,company,item,quantity,up,tax,taxamt,cess,total,rack,category,free_qty,bcode,sp,ventor,wsp,discountper,discountamt,comm,wcomm,mrp1,subcategory,ExpiryDate,DutyTaxPer,DutyTaxAmt,NetDutyTax,prate,CGSTper,CGSTamt,SGSTper,SGSTamt,clientid,landing_cost,cprice,bcess,FINA_YEAR,BARCODE from purchasedetails where  status=0 "
        Dim da As New SqlDataAdapter(str, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        da.Fill(dt)
        Return dt
    End Function
    Public Function sales() As DataTable
        Dim check As Boolean = False
        Dim dt As New DataTable
        Dim str As String = "select itemslno,company,item,qty,rack,up,taxpercent,netvalue,taxamt,total,bcode,ventor,tax_type,mrp1,Discount,barcode,subcategory,nos,pcs,FreeQty,taxableval,extaxper,extax,battery_slno,CGSTper,CGSTamt,SGSTper,SGSTamt,itemcode,s_qty,s_unit,cess from salesdetails where  status=0 "
        Dim da As New SqlDataAdapter(str, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        da.Fill(dt)
        Return dt
    End Function

    Private Sub AlterTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlcon().Close()

        Dim dt As New DataTable


        dt = fetch_table()
        cmbtable.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            cmbtable.Items.Add(dt.Rows(i).Item(0))
        Next
        cmbauto.Visible = False
        txtdefault.Visible = False
        lbllabel.Visible = False
        txtCompanyName.Text = com.fetch_company
        txtDbname.Text = com.fetch_dbname
        Dim dt2 As New DataTable
        dt2 = fetch_mac_uid(txtCompanyName.Text.Trim.ToUpper)
        If dt2.Rows.Count > 0 Then
            txtMacid.Text = dt2.Rows(0).Item(0)
            txtUid.Text = dt2.Rows(0).Item(1)
        End If

    End Sub

    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        If txtfname.Text.Trim = "" Then
            MsgBox("Please enter the field name", MsgBoxStyle.Information)
            Exit Sub
        End If
        If cmdtype.Text.Trim = "" Then
            MsgBox("Please select the data type", MsgBoxStyle.Information)
            Exit Sub
        End If
        For i As Integer = 0 To dgv.Rows.Count - 1
            If dgv.Rows(i).Cells("colfname").Value = txtfname.Text Then
                MsgBox("This field already entered ! Please enter another one", MsgBoxStyle.Information)
                txtfname.Clear()
                txtfname.Focus()

                Exit Sub
            End If
        Next
        Dim iresult As Integer

        iresult = dgv.NewRowIndex
        dgv.Rows.Add()
        dgv.Rows(iresult).Cells("colfname").Value = txtfname.Text
        dgv.Rows(iresult).Cells("coltype").Value = cmdtype.Text
        dgv.Rows(iresult).Cells("colsize").Value = txtsize.Text
        dgv.Rows(iresult).Cells("colauto").Value = cmbauto.Text
        dgv.Rows(iresult).Cells("coldefau").Value = txtdefault.Text

    End Sub

    Private Sub cmdtype_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdtype.SelectedIndexChanged
        txtsize.Enabled = True
        txtsize.Clear()

        cmbauto.Visible = False
        txtdefault.Visible = False
        lbllabel.Visible = False

        cmbauto.SelectedIndex = 0
        txtdefault.Text = ""

        If cmdtype.Text = "Bigint" Then
            txtsize.Text = 8
            lbllabel.Visible = True
            lbllabel.Text = "Auto No.:"

            cmbauto.Visible = True
            txtdefault.Visible = False


        ElseIf cmdtype.Text = "Bit" Then
            txtsize.Enabled = False
            txtsize.Text = 1

            lbllabel.Visible = True
            lbllabel.Text = "Default Value:"

            cmbauto.Visible = False
            txtdefault.Visible = True

        ElseIf cmdtype.Text = "Int" Then
            txtsize.Enabled = False
            txtsize.Text = 4
        ElseIf cmdtype.Text = "Money" Then
            txtsize.Text = 10
        End If

    End Sub
    Public Function Altertable(ByVal tname As String, ByVal fname As String) As Integer


        Try

            Dim c As Integer
            Dim str As String
            str = "alter  table [" & tname.Replace("]", "]]") & "] add " & fname
            Dim cn As SqlConnection = sqlcon()
            Dim cmd As New SqlCommand(str, cn)

            cmd.Parameters.Add("@tablename", SqlDbType.VarChar, 1000).Value = tname
            cmd.Parameters.Add("@fname", SqlDbType.VarChar, 1000).Value = fname

            If cn.State = ConnectionState.Closed Then cn.Open()
            c = cmd.ExecuteNonQuery
            cn.Close()
            Return c
        Catch ex As SqlException

        End Try
    End Function
    Public Function Altertable1(ByVal tname As String, ByVal fname As String) As Integer

            Dim c As Integer
            Dim str As String
            str = "alter  table [" & tname.Replace("]", "]]") & "] add " & fname
            Dim cn As SqlConnection = sqlcon()
            Dim cmd As New SqlCommand(str, cn)

            cmd.Parameters.Add("@tablename", SqlDbType.VarChar, 1000).Value = tname
            cmd.Parameters.Add("@fname", SqlDbType.VarChar, 1000).Value = fname

            If cn.State = ConnectionState.Closed Then cn.Open()
            c = cmd.ExecuteNonQuery
            cn.Close()
            Return c

    End Function
    Function Createtable() As Integer
        Try
            Dim insert As Integer = 0
            Dim cn As SqlConnection = sqlcon()
            Dim com As New SqlCommand("CREATE TABLE [dbo].[" & txttable.Text.Trim.ToUpper.Replace("]", "]]") & "]([slno] [bigint] NULL)", cn)

            insert = com.ExecuteNonQuery
            cn.Close()
            Return insert

        Catch ex As SqlException
            MsgBox("This table already exist", MsgBoxStyle.Information)

        End Try

    End Function
    Private Sub btnupdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnupdate.Click


        If dgv.Rows(0).Cells("colfname").Value = "" Then
            MsgBox("please enter any field", MsgBoxStyle.Information)
            Exit Sub
        End If
        If txttable.Text = "" Then
            MsgBox("Please specify the table", MsgBoxStyle.Information)
            txttable.Focus()
            Exit Sub
        End If
        Dim i As Integer
        Dim str As String
        Dim chk As Integer
        For i = 0 To dgv.Rows.Count - 2
            Dim rawName As String = Convert.ToString(dgv.Rows(i).Cells("colfname").Value)
            Dim colname As String = QuoteIdentifier(rawName)
            Dim constraintName As String = QuoteIdentifier("DF_" & txttable.Text & "_" & rawName)
            Dim colsize As String = ""
            If dgv.Rows(i).Cells("coltype").Value = "Varchar" Then
                If Not TryFormatColumnSize(dgv.Rows(i).Cells("colsize").Value, colsize) Then
                    MsgBox("Please enter a valid size for the field " & rawName, MsgBoxStyle.Information)
                    Exit Sub
                End If
                str = colname & " " & dgv.Rows(i).Cells("coltype").Value & "(" & colsize & ")"
            ElseIf dgv.Rows(i).Cells("coltype").Value <> "Varchar" Then
                If dgv.Rows(i).Cells("colauto").Value = "No" And dgv.Rows(i).Cells("coldefau").Value = "" Then
                    str = colname & " " & dgv.Rows(i).Cells("coltype").Value
                ElseIf dgv.Rows(i).Cells("colauto").Value = "Yes" Then
                    str = colname & " " & dgv.Rows(i).Cells("coltype").Value & " " & "IDENTITY(1,1) NOT FOR REPLICATION NOT NULL"
                ElseIf dgv.Rows(i).Cells("coldefau").Value = "" And dgv.Rows(i).Cells("colauto").Value = "No" Then
                    If Not TryFormatColumnSize(dgv.Rows(i).Cells("colsize").Value, colsize) Then
                        MsgBox("Please enter a valid size for the field " & rawName, MsgBoxStyle.Information)
                        Exit Sub
                    End If
                    str = colname & " " & dgv.Rows(i).Cells("coltype").Value & "(" & colsize & ")"
                ElseIf dgv.Rows(i).Cells("coldefau").Value = 0 Then
                    str = colname & " " & dgv.Rows(i).Cells("coltype").Value & " " & "NULL CONSTRAINT " & constraintName & "  DEFAULT (0)"
                ElseIf dgv.Rows(i).Cells("coldefau").Value = 1 Then
                    str = colname & " " & dgv.Rows(i).Cells("coltype").Value & " " & "NULL CONSTRAINT " & constraintName & "  DEFAULT (1)"
                Else
                    str = colname & " " & dgv.Rows(i).Cells("coltype").Value & " " & "NULL CONSTRAINT " & constraintName & "  DEFAULT (" & CDbl(dgv.Rows(i).Cells("coldefau").Value).ToString(CultureInfo.InvariantCulture) & ")"
                End If
            End If
            chk = Altertable1(txttable.Text.Trim.ToUpper, str)

        Next

        If chk = -1 Then
            MsgBox("The Table Altered Successfully", MsgBoxStyle.Information)
        End If
    End Sub

    Private Shared Function QuoteIdentifier(ByVal name As String) As String
        Return "[" & name.Replace("]", "]]") & "]"
    End Function

    Private Shared Function TryFormatColumnSize(ByVal size As Object, ByRef result As String) As Boolean
        Dim text As String = Convert.ToString(size).Trim()
        Dim n As Integer
        If Integer.TryParse(text, NumberStyles.None, CultureInfo.InvariantCulture, n) Then
            result = n.ToString(CultureInfo.InvariantCulture)
            Return True
        End If
        If String.Equals(text, "max", StringComparison.OrdinalIgnoreCase) Then
            result = "max"
            Return True
        End If
        Return False
    End Function

    Private Sub lbldbpath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbldbpath.Click

    End Sub

    Private Sub lbldbpath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbldbpath.TextChanged
        Dim newconnection As New SqlConnection(selectcom_name.cnstr)
        newconnection.Dispose()

    End Sub


End Class
