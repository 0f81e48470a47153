' Supports a mango purchase entry form: it prepares the form on load, resets the entry fields,
' recalculates expense and balance totals, and checks for empty inputs. On load the form shows the
' next purchase number, sets only Add as enabled, and fills autocomplete lists for phone, party
' and item fields. Those lists are read from the database through the shared con.dupcon
' connection. clear and clearParty_Lease write the same zero and empty defaults that addExp later
' reads back through Val.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports OnBarcode.Barcode.WinForms
Partial Public Class MangoPurchase
    Inherits System.Windows.Forms.Form

    Public WithEvents Party As System.Windows.Forms.TextBox
    Public WithEvents PartyAddress As System.Windows.Forms.TextBox
    Public WithEvents Phone As System.Windows.Forms.TextBox
    Public WithEvents txtOldBal As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtremarks As System.Windows.Forms.TextBox
    Public WithEvents lblPurchaseno As System.Windows.Forms.Label
    Public WithEvents Search As System.Windows.Forms.TextBox
    Public WithEvents lblMessage As System.Windows.Forms.Label
    Public WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Public WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents lblVendorType As System.Windows.Forms.Label
    Public WithEvents lblVendorDescription As System.Windows.Forms.Label
    Public WithEvents lblPartyId As System.Windows.Forms.Label

    Private Sub MangoPurchase_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        username = UniversalMaster.UserName

        action = ""

        ' The purchase number is fetched on load, and clear fetches it again whenever the form is
        ' reset.
        lblPurchaseno.Text = fetchpnoduplicate()

        Dim Phone_No As New AutoCompleteStringCollection()
        Dim Party As New AutoCompleteStringCollection()

        Dim Item_Desc As New AutoCompleteStringCollection()

        Dim Purchase_Party As New AutoCompleteStringCollection()

        Dim Bill_series As New AutoCompleteStringCollection()
        Dim vo_no As New AutoCompleteStringCollection()


        ' autocompleteCustomer reads both the phone and party columns, and its argument picks
        ' which one fills the list, so one query serves both text boxes.
        Phone_No = autocompleteCustomer("Phone")
        Me.Phone.AutoCompleteCustomSource = Phone_No
        Me.Phone.AutoCompleteMode = AutoCompleteMode.Suggest
        Me.Phone.AutoCompleteSource = AutoCompleteSource.CustomSource

        Party = autocompleteCustomer("party")
        Me.Party.AutoCompleteCustomSource = Party
        Me.Party.AutoCompleteMode = AutoCompleteMode.Suggest
        Me.Party.AutoCompleteSource = AutoCompleteSource.CustomSource

        Item_Desc = autocompleteItem()
        Me.Item_Description.AutoCompleteCustomSource = Item_Desc
        Me.Item_Description.AutoCompleteMode = AutoCompleteMode.Suggest
        Me.Item_Description.AutoCompleteSource = AutoCompleteSource.CustomSource

        ' Cash paid starts at zero, so the balance formula in addExp has a numeric value to
        ' subtract.
        txtCashpaid.Text = 0
        btnAdd.Enabled = True
        btnModify.Enabled = False
        btnDelete.Enabled = False

        Try

            ' FINA joins the first two columns of the first row with a slash, so values A and B
            ' become "A/B". If there are no rows, the IndexOutOfRangeException is swallowed and
            ' FINA keeps its earlier value.
            FINA = fc.fetch_fina_year().Rows(0).Item(0) & "/" & fc.fetch_fina_year().Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException

        End Try


    End Sub

    ''' <summary>
    ''' Resets every entry field to zero or empty, loads a fresh purchase number and makes cash paid
    ''' editable again. An ArgumentException stops the reset partway and is shown to the user.
    ''' </summary>
    Public Sub clear()
        Try
            action = ""

            cashpaid = 0
            lblTotalQty.Text = 0
            Phone.Clear()
            Party.Clear()
            PartyAddress.Clear()

            dgv.Rows.Clear()
            txtmt1.Clear()
            txtMTV1.Clear()
            txtmt2.Clear()
            txtMTV2.Clear()
            txtmt3.Clear()
            txtMTV3.Clear()
            txtmt4.Clear()
            txtMTV4.Clear()
            txtmt5.Clear()
            txtMTV5.Clear()
            txtmt6.Clear()
            txtMTV6.Clear()

            txtNetamt.Text = 0
            txtDis.Text = 0
            txtExpense.Text = 0
            txtTotal.Text = 0
            txtOldBal.Text = 0
            txtCashpaid.Text = 0

            txtTotalBal.Text = 0
            lblPurchaseno.Text = fetchpnoduplicate()
            lblPurchase.Text = ""

            txtremarks.Text = ""
            txtCashpaid.ReadOnly = False

            ' The short date string converts back to a Date, so the picker shows today at
            ' midnight.
            dtp.Value = Date.Today.ToShortDateString

            lblVendorType.Text = ""


        Catch ex As ArgumentException
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Does the same reset as clear, but also blanks the status label. Unlike clear, it keeps the
    ''' current purchase number, the cash-paid ReadOnly state and the vendor type label.
    ''' </summary>
    Public Sub clearParty_Lease()
        Try
            action = ""
            ToolStripStatusLabel1.Text = ""

            cashpaid = 0
            lblTotalQty.Text = 0
            Phone.Clear()
            Party.Clear()
            PartyAddress.Clear()

            dgv.Rows.Clear()
            txtmt1.Clear()
            txtMTV1.Clear()
            txtmt2.Clear()
            txtMTV2.Clear()
            txtmt3.Clear()
            txtMTV3.Clear()
            txtmt4.Clear()
            txtMTV4.Clear()
            txtmt5.Clear()
            txtMTV5.Clear()
            txtmt6.Clear()
            txtMTV6.Clear()

            txtNetamt.Text = 0
            txtDis.Text = 0
            txtExpense.Text = 0
            txtTotal.Text = 0
            txtOldBal.Text = 0
            txtCashpaid.Text = 0

            txtTotalBal.Text = 0
            lblPurchase.Text = ""

            txtremarks.Text = ""

            dtp.Value = Date.Today.ToShortDateString


        Catch ex As ArgumentException
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sums the six expense values into txtMTV7 and the expense box, then rebuilds the total and
    ''' the balance. The checkbox decides whether expenses are added to the net amount or subtracted
    ''' from it.
    ''' </summary>
    Public Sub addExp()
        Dim sTotal As Double = 0
        Dim exp As Double = 0
        Dim totalExp As Double = 0

        If chkExpChecker.Checked = True Then

            ' Val reads empty or non-numeric text as 0, so "10", "" and "5" sum to 15.
            txtMTV7.Text = Val(txtMTV1.Text) + Val(txtMTV2.Text) + Val(txtMTV3.Text) + Val(txtMTV4.Text) + Val(txtMTV5.Text) + Val(txtMTV6.Text)
            txtExpense.Text = Val(txtMTV7.Text)
            ' With expenses added, a net of 1000, expenses of 50 and a discount of 20 give 1030.
            txtTotal.Text = Val(txtNetamt.Text) + Val(txtExpense.Text) - Val(txtDis.Text)

            ' An empty balance box is only set to 0 and not computed on this call. The balance is
            ' recalculated only when the box already holds text, which clear makes sure of.
            If txtTotalBal.Text = "" Then
                txtTotalBal.Text = 0
            Else
                ' Balance is total plus old balance minus cash paid, so 1030 + 200 - 500 gives
                ' 730.
                txtTotalBal.Text = Val(txtTotal.Text) + Val(txtOldBal.Text) - Val(txtCashpaid.Text)
            End If

        Else
            txtMTV7.Text = Val(txtMTV1.Text) + Val(txtMTV2.Text) + Val(txtMTV3.Text) + Val(txtMTV4.Text) + Val(txtMTV5.Text) + Val(txtMTV6.Text)
            txtExpense.Text = Val(txtMTV7.Text)
            ' With expenses deducted, the same figures give 1000 - (20 + 50) = 930.
            txtTotal.Text = Val(txtNetamt.Text) - (Val(txtDis.Text) + Val(txtExpense.Text))

            If txtTotalBal.Text = "" Then
                txtTotalBal.Text = 0
            Else
                txtTotalBal.Text = Val(txtTotal.Text) + Val(txtOldBal.Text) - Val(txtCashpaid.Text)
            End If
        End If


    End Sub


    ''' <summary>
    ''' The args value must name a column returned by the query, "Phone" or "party". On a
    ''' SqlException the rows read so far are returned.
    ''' </summary>
    Public Function autocompleteCustomer(Optional ByVal args As String = "") As AutoCompleteStringCollection
        autocompleteCustomer = New AutoCompleteStringCollection()
        autocompleteCustomer.Clear()
        Dim da As SqlDataReader
        Try
            ' DISTINCT applies to the phone and party pair, so the same phone can appear several
            ' times in the list. Only rows with status 0 are read.
            Dim cmd As New SqlClient.SqlCommand("select distinct phone,party from  PurchaseMasterMango where status=0 ", con.dupcon)
            ' The shared connection is opened only when closed and is left open afterwards.
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            da = cmd.ExecuteReader

            Do While da.Read
                autocompleteCustomer.Add(da.Item(args).ToString)
            Loop
            da.Close()
        Catch ex As SqlException
        End Try

    End Function


    Public Function autocompleteItem() As AutoCompleteStringCollection
        autocompleteItem = New AutoCompleteStringCollection()
        autocompleteItem.Clear()
        Dim da As SqlDataReader
        Try
            ' UNION ALL keeps duplicates, so a particular found in both tables is added twice.
            Dim cmd As New SqlClient.SqlCommand("select distinct PARTICULARS from  MANGO_PURCHASEDETAILS where status=0 union all  select distinct PARTICULARS from  PREMANGO_SALESDETAILS where status=0", con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            da = cmd.ExecuteReader

            Do While da.Read
                autocompleteItem.Add(da.Item("PARTICULARS").ToString)
            Loop
            da.Close()
        Catch ex As SqlException
        End Try

    End Function


    ''' <summary>
    ''' Shows one message for each empty TextBox placed directly in Panel1, naming the control.
    ''' Nothing is returned, so callers cannot tell whether any field was empty.
    ''' </summary>
    Public Sub checknullPanel()
        Try
            For Each field As Control In Panel1.Controls
                If TypeOf field Is TextBox Then
                    If DirectCast(field, TextBox).Text.Equals(String.Empty) Or (DirectCast(field, TextBox).Text = "") Then
                        MessageBox.Show("Please enter value in " + field.Name)
                    End If
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub


End Class
