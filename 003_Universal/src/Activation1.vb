' Compares the package stored in the local companymaster row with the package registered online in
' regtable, and lets the user bring the local row into line with it. Both package strings are
' comma-separated: element 0 is the main package and element 1, when present, the sub package. The
' load handler splits both strings and shows an activation button where they differ. Activating
' writes the new package, empties user_roles and refills it from user_menus, all in one
' transaction on con1. Other handlers save the GST flag and cess rates, and the next button makes
' sure an activation row exists before moving on to printer settings.
Imports System.Data.SqlClient

Friend Class Activation1
    Dim con As New connection
    Dim fy As New Finantialclass
    Dim com As New companyregisteration
    Dim macadd As New MacAddress
    Dim sc As New SelectCompany
    ''' <summary>
    ''' Transaction begun in btnActivatepackage_Click and passed to UpdatePackage, DeleteUserMenus
    ''' and Insert_Superadmin_Menus, so all three commit or roll back together.
    ''' </summary>
    Dim trans As SqlTransaction
    ''' <summary>
    ''' A connection separate from con.dupcon, used only for the activation transaction.
    ''' </summary>
    Dim con1 As New SqlConnection(con.dupconstr)
    ''' <summary>
    ''' Returns the raw package column for the current company, which may include a sub package
    ''' after a comma. Returns an empty string when no row matches, and the last row read when
    ''' several match.
    ''' </summary>
    Function selectpackage() As String
        Dim Package As String = ""
        Dim cmd As New SqlCommand("Select package from companymaster where company=@company ", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = com.fetch_company
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr3 As SqlDataReader = cmd.ExecuteReader
        If dr3.HasRows Then
            Do While dr3.Read
                Package = dr3(0)
            Loop
            dr3.Close()
        Else
        End If
        con.dupcon.Close()
        Return Package
    End Function
    ''' <summary>
    ''' Same lookup as selectpackage, but for the subpackage column, with a database null turned
    ''' into an empty string.
    ''' </summary>
    Function selectSubpackage() As String
        Dim returnval As String = ""
        Dim cmd As New SqlCommand("Select subpackage from companymaster where company=@company ", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = com.fetch_company
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr3 As SqlDataReader = cmd.ExecuteReader
        If dr3.HasRows Then
            Do While dr3.Read
                returnval = IIf(IsDBNull(dr3(0)), "", dr3(0))
            Loop
            dr3.Close()
        Else
        End If
        con.dupcon.Close()
        Return returnval
    End Function
    ''' <summary>
    ''' Runs on the caller's connection and transaction and returns the number of rows updated; the
    ''' caller treats any value above zero as success.
    ''' </summary>
    Function UpdatePackage(ByVal package As String, ByVal SubPackage As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("update companymaster set package=@package , subpackage=@subpackage where company=@company", con1, trans)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = com.fetch_company
        ' The package column keeps the combined form that IsAddAnySubPackageSystem later splits:
        ' "GOLD" with sub package "SERVICE" is stored as "GOLD,SERVICE", and with an empty sub
        ' package as just "GOLD".
        cmd.Parameters.Add("@package", SqlDbType.VarChar, 250).Value = package & IIf(SubPackage <> "", "," + SubPackage, "")
        cmd.Parameters.Add("@subpackage", SqlDbType.VarChar, 250).Value = SubPackage
        Return cmd.ExecuteNonQuery
    End Function

    Private Sub Activation1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim SystemPackageList As New ArrayList
        Dim OnlineSPackageList As New ArrayList
        ' Split of an empty string yields one empty element, so index 0 exists in both lists even
        ' when no package is found.
        SystemPackageList = IsAddAnySubPackageSystem()
        OnlineSPackageList = IsAddAnySubPackageOnline()
        GroupBox1.Visible = False
        lblMsg.Text = "Your Current Package is " & SystemPackageList(0)
        lblSubPackage.Text = ""
        If SystemPackageList.Count > 1 Then
            lblSubPackage.Text = SystemPackageList(1)
        End If
        ' With only a main package the list has one element, and the label shows the
        ' no-sub-package text instead.
        lblSubPackage.Text = IIf(SystemPackageList.Count > 1, "Your Current Sub Package is " & lblSubPackage.Text, "You Have No Any Sub Packages")
        ' OnlineStatus returns an empty string when the lookup fails or finds nothing, and a VB
        ' string compares equal to Nothing when empty, so both cases take the message branch.
        If OnlineStatus() <> Nothing Then
            ' The activation button appears only when the main packages differ, for example local
            ' "SILVER" against online "GOLD".
            If SystemPackageList(0) <> OnlineSPackageList(0) Then
                btnActivatepackage.Visible = True
            End If
            ' The sub package button is considered only when the online record has a sub package:
            ' it appears if the local sub package differs or the local record has none.
            If OnlineSPackageList.Count > 1 Then
                If SystemPackageList.Count > 1 Then
                    If SystemPackageList(1) <> OnlineSPackageList(1) Then
                        BtnAddSubPack.Visible = True
                    End If
                Else
                    If OnlineSPackageList.Count > 1 Then
                        If OnlineSPackageList.Count = 1 Then
                            BtnAddSubPack.Visible = True
                        End If
                        If SystemPackageList.Count = 1 Then
                            BtnAddSubPack.Visible = True
                        End If
                    End If
                End If
            End If
        Else
            MsgBox("Can't Find the Online Status. Please Check The Internet Connection ", MsgBoxStyle.Critical)
        End If
        If UniversalMaster.Visible = False Then
            btnnext.Enabled = True
        Else
            btnnext.Visible = False
        End If
        ' Sets a default selection first; loadexistingsettings then overwrites the text from the
        ' stored gst_status.
        Cbogst.SelectedIndex = 0
        loadexistingsettings()
    End Sub
    ''' <summary>
    ''' Returns the whole settings row for the current company; callers read columns both by name
    ''' and by position in this select list.
    ''' </summary>
    Function fetchsettings() As System.Data.DataTable
        Dim dt As New System.Data.DataTable
        Dim da As New SqlDataAdapter("select softwaretype,defaultformtype, distype8, distype8b, distype8d, distype8h, printingoption,salesentrydup,setestimate,distypepurchase,form8invoicestart,form8binvoicestart,form8dinvoicestart,form8hinvoicestart,print8withspace,print8bwithspace,print8dwithspace,print8hwithspace,freeqty,ExpiryDate,ClearDayRecord,DutyTax,Decimals,roundoff,BatchCode_InPrint,pricefix,clearbcode,setmrp,for_manufact,auto_batchcode,BarCode_fastBilling,DPN_per,CPIN_per,DRIN_per,tax_selection,form_8_short_print,tax_on_free,after_tax,OneItemEntry,IncludeTax,OnlineSales,gst_status,cess0,cess5,cess12,cess18,cess28 from COMPANYMASTER WHERE (Company = @company)", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = com.fetch_company
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Expects at least one companymaster row for the company, since it reads Rows(0) directly.
    ''' </summary>
    Function loadexistingsettings()
        Dim dt As New Data.DataTable
        dt = fetchsettings()
        If Cbogst.Enabled = True Then
            ' Index 41 is gst_status by its position in fetchsettings' select list, so adding or
            ' removing a column before it shifts this index.
            If IsDBNull(dt.Rows(0).Item(41)) Then
                Cbogst.Text = "NO"
            Else
                ' Any stored value other than "YES" is shown as "NO".
                If dt.Rows(0).Item(41) <> "YES" Then
                    Cbogst.Text = "NO"
                Else
                    Cbogst.Text = "YES"
                End If
            End If
        Else
            Cbogst.Text = "NO"
        End If
        ' Only cess0 is tested for null; when it has a value all five boxes are filled, each
        ' rounded to two places, so 1.237 shows as 1.24.
        If IsDBNull(dt.Rows(0).Item("cess0")) Then
        Else
            txto.Text = Math.Round(dt.Rows(0).Item("cess0"), 2)
            txt5.Text = Math.Round(dt.Rows(0).Item("cess5"), 2)
            txt12.Text = Math.Round(dt.Rows(0).Item("cess12"), 2)
            txt18.Text = Math.Round(dt.Rows(0).Item("cess18"), 2)
            txt28.Text = Math.Round(dt.Rows(0).Item("cess28"), 2)
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Reads the dbpath rows with status 0 for the given company, over its own connection built
    ''' from selectcom_name's cnstr.
    ''' </summary>
    Function fetch_mac_uid(ByVal company As String) As System.Data.DataTable
        Dim dt As New System.Data.DataTable
        Dim sc As New selectcom_name
        Dim con1 As New SqlConnection(sc.cnstr)
        Dim da As New SqlDataAdapter("SELECT   macid, uid, company FROM    dbpath  WHERE  (company = @company) and status=0", con1)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        If con1.State = ConnectionState.Closed Then
            con1.Open()
        End If
        da.Fill(dt)
        Return dt
    End Function
    ''' <summary>
    ''' Returns the online gst value for the selected company's uid: an empty string when no row
    ''' matches, "NO" when the value is null, and an empty string after a message when the query
    ''' throws.
    ''' </summary>
    Function loadgst_online() As String
        Dim retstr As String = ""
        Try
            Dim comp As String = SelectCompany.cmbcompany.Text.Trim.ToUpper
            Dim uid As String = sc.fetch_uid(comp)
            Dim da As New SqlDataAdapter("select gst from regtable where UID=@UID ", con.onlinecon)
            da.SelectCommand.Parameters.Add("@UID", SqlDbType.VarChar, 500).Value = uid
            If con.onlinecon.State = ConnectionState.Closed Then
                con.onlinecon.Open()
            End If
            Dim dt As New DataTable
            da.Fill(dt)
            If dt.Rows.Count > 0 Then
                If Not IsDBNull(dt.Rows(0).Item(0)) Then
                    retstr = dt.Rows(0).Item(0)
                Else
                    retstr = "NO"
                End If
            End If
            con.onlinecon.Close()

        Catch ex As Exception
            MsgBox("check internet connection")
        End Try
        Return retstr
    End Function


    ''' <summary>
    ''' Splits the local package string into a list, so "GOLD,BOTH" becomes ["GOLD", "BOTH"].
    ''' </summary>
    Function IsAddAnySubPackageSystem() As ArrayList
        Dim OnlinePackage As String = selectpackage()
        Dim ss() As String
        ss = Split(OnlinePackage, ",")
        Dim SystemPackageList As New ArrayList
        For Each MemStr As String In ss
            SystemPackageList.Add(MemStr)
        Next
        Return SystemPackageList
    End Function
    ''' <summary>
    ''' Same split applied to the online package string, giving lists that Activation1_Load can
    ''' compare element by element.
    ''' </summary>
    Private Function IsAddAnySubPackageOnline() As ArrayList
        Dim OnlinePackage As String = OnlineStatus()
        Dim ss() As String
        ss = Split(OnlinePackage, ",")
        Dim SystemPackageList As New ArrayList
        For Each MemStr As String In ss
            SystemPackageList.Add(MemStr)
        Next
        Return SystemPackageList
    End Function
    ''' <summary>
    ''' Looks up the online package row that matches company, address and uid together. Returns an
    ''' empty string when no row matches or when the query throws, in which case a message is shown
    ''' first.
    ''' </summary>
    Function OnlineStatus() As String
        Dim UpMember As String = ""
        Try
            Dim comp As String = SelectCompany.cmbcompany.Text.Trim.ToUpper
            Dim uid As String = sc.fetch_uid(comp)
            Dim cmd2 As New SqlCommand("select package from regtable where Company=@company and Address=@address and UID=@UID ", con.onlinecon)
            cmd2.Parameters.Add("@UID", SqlDbType.VarChar, 150).Value = uid
            cmd2.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = com.fetch_company
            cmd2.Parameters.Add("@address", SqlDbType.VarChar, 500).Value = com.fetch_address
            If con.onlinecon.State = ConnectionState.Closed Then
                con.onlinecon.Open()
            End If
            Dim dr3User As SqlDataReader = cmd2.ExecuteReader
            If dr3User.HasRows Then
                Do While dr3User.Read
                    UpMember = dr3User(0)
                Loop
            End If
            dr3User.Close()
            con.onlinecon.Close()
        Catch ex As Exception
            MsgBox("check internet connection")
        End Try
        Return UpMember
    End Function
    Function DeleteUserMenus(ByVal Con1 As SqlConnection, ByVal Trans As SqlTransaction) As Integer
        Dim retval As Integer = 0
        ' TRUNCATE is not an insert, update or delete, so ExecuteNonQuery returns -1; the caller
        ' relies on that value to continue.
        Dim cmd As New SqlCommand("truncate table user_roles", Con1, Trans)
        retval = cmd.ExecuteNonQuery()
        Return retval
    End Function
    Private Sub btnActivatepackage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivatepackage.Click
        Dim OnlineFullpackage As ArrayList = IsAddAnySubPackageOnline()
        Dim tempdt As New DataTable
        Dim package As String
        Dim subPackage As String
        Try
            package = OnlineFullpackage(0)
            ' With a single-element online list this index throws, and the catch branch retries
            ' with an empty sub package. That makes the catch the normal path for package-only
            ' accounts.
            subPackage = OnlineFullpackage(1)
            tempdt = SelectUserMenusPackage(OnlineFullpackage(0), IIf(OnlineFullpackage.Count > 1, OnlineFullpackage(1), ""))
        Catch ex As Exception
            tempdt = SelectUserMenusPackage(OnlineFullpackage(0), "")
            package = OnlineFullpackage(0)
            subPackage = ""
        End Try
        If con1.State = ConnectionState.Closed Then con1.Open()
        ' The transaction opens only after the menu rows are read on con.dupcon, so the reads stay
        ' outside it.
        trans = con1.BeginTransaction
        Try
            If UpdatePackage(package, subPackage, con1, trans) > 0 Then
                ' The order matters: the package is updated, then user_roles is emptied, then
                ' refilled. Commit follows the -1 from the truncate, while the success message
                ' depends only on the last insert's count.
                If DeleteUserMenus(con1, trans) = -1 Then
                    If Insert_Superadmin_Menus(tempdt, con1, trans) > 0 Then
                        MsgBox("Package Updated Successfully", MsgBoxStyle.Information)
                    End If
                    trans.Commit()
                    con1.Close()
                    ' Reloading refreshes the labels and button visibility from the values just
                    ' committed.
                    Activation1_Load(sender, e)
                    If UniversalMaster.Visible = False Then
                        btnnext.Visible = True
                        btnnext.Enabled = True
                    End If
                Else
                    MsgBox("An Error Occured Please Try again After some Time", MsgBoxStyle.Critical, "Sorry")
                    trans.Rollback()
                    con1.Close()
                End If
            End If
        Catch ex As Exception
            ' Any exception in the three steps undoes all of them, including the truncate.
            trans.Rollback()
            con1.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Builds the menu query from the package: BRONZE, SILVER, GOLD and DIAMOND pick their own flag
    ''' column, and any other value falls back to gold. The package is matched exactly, while the
    ''' sub package is matched after upper-casing.
    ''' </summary>
    Function SelectUserMenusPackage(ByVal Package As String, ByVal SubPackage As String) As DataTable
        Dim dt As New DataTable
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim whr As String
        If Package = "BRONZE" Then
            whr = " bronze=1 "
        ElseIf Package = "SILVER" Then
            whr = " silver=1 "
        ElseIf Package = "GOLD" Then
            whr = " gold=1 "
        ElseIf Package = "DIAMOND" Then
            whr = " diamond=1 "
        Else
            whr = " gold=1 "
        End If

        Dim Sel1 As String = "select master_form,menu_id from user_menus where " & whr
        Dim sel2 As String = ""
        ' An empty sub package compares equal to Nothing, so no union is added.
        If SubPackage <> Nothing Then
            If SubPackage.ToUpper = "BOTH" Then
                ' BOTH appends the manufacturing and service menus with UNION ALL, so a menu
                ' flagged in several sets appears once per set.
                sel2 = " union all select master_form,menu_id from user_menus where manufacturing=1 union all select master_form,menu_id from user_menus where  service=1 "
            ElseIf SubPackage.ToUpper = "SERVICE" Then
                sel2 = " union all select master_form,menu_id from user_menus where service=1 "
            ElseIf SubPackage.ToUpper = "MANUFACT" Then
                sel2 = " union all select master_form,menu_id from user_menus where manufacturing=1 "
            End If
        End If

        Dim Da As New SqlDataAdapter(Sel1 & sel2, con.dupcon)
        Da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Inserts one user_roles row per menu row, with user_id -1. The returned count is the row
    ''' count of the last insert only, not a total, so three inserted rows give 1.
    ''' </summary>
    Function Insert_Superadmin_Menus(ByVal dt As DataTable, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim count As Integer = 0
        If dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1
                Dim cmd As New SqlCommand("insert into USER_ROLES(user_id,form_no,menu_id) " & " values(@user_id,@form_no,@menu_id)   ", con1, trans)
                cmd.Parameters.AddWithValue("@user_id", -1)
                cmd.Parameters.AddWithValue("@form_no", dt.Rows(i).Item(0))
                cmd.Parameters.AddWithValue("@menu_id", dt.Rows(i).Item(1))
                count = cmd.ExecuteNonQuery
            Next
        End If
        Return count
    End Function

    Private Sub BtnAddSubPack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddSubPack.Click
        ' The sub package button reuses the full activation, which rewrites both package and sub
        ' package from the online record.
        btnActivatepackage_Click(sender, e)
    End Sub

    Private Sub btnnext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnext.Click
        ' The activation row must exist before printer settings opens; this form then closes.
        InsertActivation()
        PrinterSettingsNew.Show()
        Me.Close()
    End Sub
    Private Sub InsertActivation()
        Dim cmd As New SqlCommand("select * from activation", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        Dim hasRows As Boolean = dr.HasRows
        dr.Close()
        ' The row is added only when the table is empty, so repeated clicks never create a second
        ' activation row.
        If Not hasRows Then
            Dim cmd1 As New SqlCommand("insert into Activation (bankcreation) values('No')", con.dupcon)
            Dim cntr As Integer = 0
            cntr = cmd1.ExecuteNonQuery
            If cntr > 0 Then
            End If
        End If
        con.dupcon.Close()
    End Sub

    Private Sub btnupdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnupdate.Click
        Dim cmd As New SqlCommand("UPDATE  COMPANYMASTER SET gst_status=@gst_status WHERE (Company = @company)", con.dupcon)
        ' Stored upper-cased, and the success message appears only when exactly one companymaster
        ' row was updated.
        cmd.Parameters.Add("@gst_status", SqlDbType.VarChar, 100).Value = Cbogst.Text.Trim.ToUpper
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = com.fetch_company
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim cntr As Integer = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        If cntr = 1 Then
            MsgBox("The Tax settings Updated successfully")
        End If
    End Sub

    Private Sub btn_cess_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cess_save.Click
        ' Updates all five cess rates in one statement for the current company.
        Dim cmd As New SqlCommand("UPDATE  COMPANYMASTER SET cess0=@cess0,cess5=@cess5,cess12=@cess12,cess18=@cess18,cess28=@cess28 WHERE (Company = @company)", con.dupcon)
        ' The text is converted to float only when the command executes. An empty or non-numeric
        ' box makes ExecuteNonQuery throw, which is caught below and reported to the user.
        cmd.Parameters.Add("@cess0", SqlDbType.Float, 100).Value = txto.Text.Trim
        cmd.Parameters.Add("@cess5", SqlDbType.Float, 100).Value = txt5.Text.Trim
        cmd.Parameters.Add("@cess12", SqlDbType.Float, 100).Value = txt12.Text.Trim
        cmd.Parameters.Add("@cess18", SqlDbType.Float, 100).Value = txt18.Text.Trim
        cmd.Parameters.Add("@cess28", SqlDbType.Float, 100).Value = txt28.Text.Trim
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = com.fetch_company
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim cntr As Integer = 0
        Try
            cntr = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("The Cess settings could not be saved. Please enter numeric values.", MsgBoxStyle.Critical)
        End Try
        con.dupcon.Close()
        ' Stays 0 when the update throws, so the success message appears only after exactly one
        ' row was written.
        If cntr = 1 Then
            MsgBox("The Cess settings Updated successfully")
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' GroupBox1 is hidden on load and shown only while this box is checked.
        If CheckBox1.Checked Then
            GroupBox1.Visible = True
        Else
            GroupBox1.Visible = False
        End If
    End Sub
End Class
