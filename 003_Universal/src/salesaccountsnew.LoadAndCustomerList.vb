' Builds the customer-account entry screen once the form loads, setting user rights, disabling the
' payment, cheque and bank fields, and showing or locking cb1 by user type. The state of cb1 then
' decides which connection supplies the customer autocomplete list, whether the financial year is
' shown, which generator fills lblid, and whether bank autocomplete is attached. LoadDistributer
' and LoadDistributerduplicate run the same distinct-customer query, against con.sqlcon and
' con.dupcon respectively. Each opens its connection only if it is closed and closes it again.
' Pressing Enter in cbodistributer resets the grid and amounts, enables rb1 to rb4 and calls
' loaddetails.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Partial Public Class salesaccountsnew
    Inherits System.Windows.Forms.Form

    Private Sub salesaccounts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        cbodistributer.Focus()
        txtPayment.Enabled = False
        txtcamt.Enabled = False
        dtpcdate.Enabled = False
        txtBalance.Clear()
        ' A Super Administrator gets cb1 checked and locked, so the load always takes the
        ' con.dupcon branches. Staff see cb1 in whatever state it already has, and every other
        ' user type never sees it.
        If login.usertype = "Super Administrator" Then
            cb1.Visible = True
            cb1.Checked = True
            cb1.Enabled = False
        ElseIf login.usertype = "Staff" Then
            cb1.Visible = True
        Else
            cb1.Visible = False
        End If
        txtPayment.Enabled = False
        txtbank.Enabled = False
        txtcno.Enabled = False
        If cb1.Checked = True Then
            LoadDistributerduplicate()
        Else
            LoadDistributer()
        End If
        If cb1.Checked = True Then
            Dim dtfy As New DataTable
            dtfy = fc.fetch_fina_year
            ' Expects the first row to hold two values, which are joined with a slash.
            txtfyear.Text = dtfy.Rows(0).Item(0) & "/" & dtfy.Rows(0).Item(1)
        End If
        If cb1.Checked = True Then
            lblid.Text = sp.gen_id_dup()
        Else
            lblid.Text = sp.gen_id()
        End If

        Dim MyCollection As New AutoCompleteStringCollection
        ' Bank suggestions are attached only when cb1 is unchecked; the checked branch leaves
        ' txtbank without them.
        If cb1.Checked = False Then
            MyCollection = op.autocompletebankoriginal
            txtbank.AutoCompleteCustomSource = MyCollection
            txtbank.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            txtbank.AutoCompleteSource = AutoCompleteSource.CustomSource
        Else

        End If
        ExpandablePanel1.Expanded = False
        ExpandablePanel1.Enabled = False
        btnmodify.Enabled = False
        txtbranch.Enabled = False
        txtaccno.Enabled = False
    End Sub

    Public Sub LoadDistributer()
        cbodistributer.Text = ""
        Dim MyCollection As New AutoCompleteStringCollection
        Dim cmd As New SqlCommand("select distinct(customer) from salesaccounts where status=0", con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim rdr As SqlDataReader = cmd.ExecuteReader()
        ' With no rows the method returns before assigning the collection, so cbodistributer keeps
        ' its earlier autocomplete source even though its text was just cleared.
        If rdr.HasRows Then
            Do While rdr.Read
                ' Null customer values are skipped rather than added to the string collection.
                If rdr(0) Is DBNull.Value Then
                Else
                    MyCollection.Add(rdr(0))
                End If
            Loop
        Else
            rdr.Close()
            con.sqlcon.Close()
            Exit Sub
        End If
        rdr.Close()
        con.sqlcon.Close()
        cbodistributer.AutoCompleteCustomSource = MyCollection
    End Sub
    Public Sub LoadDistributerduplicate()
        Try
            cbodistributer.Text = ""
            Dim MyCollection As New AutoCompleteStringCollection
            Dim cmd As New SqlCommand("select distinct(customer) from salesaccounts where status=0", con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim rdr As SqlDataReader = cmd.ExecuteReader()
            If rdr.HasRows Then
                Do While rdr.Read
                    If rdr(0) Is DBNull.Value Then
                    Else
                        MyCollection.Add(rdr(0))
                    End If
                Loop
            Else
                rdr.Close()
                con.dupcon.Close()
                Exit Sub
            End If
            rdr.Close()
            con.dupcon.Close()
            cbodistributer.AutoCompleteCustomSource = MyCollection
        Catch myerror As SqlException
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()
        End Try
    End Sub
    Private Sub cbodistributer_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbodistributer.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Clearing first keeps the previous customer's rows and amounts from mixing with what
            ' loaddetails fills in.
            dgv1.Rows.Clear()
            txtBalance.Clear()
            txtPayment.Clear()

            rb1.Enabled = True
            rb2.Enabled = True
            rb3.Enabled = True
            rb4.Enabled = True
            loaddetails()
            dtpPaydate.Focus()
        End If
    End Sub
End Class
