' Builds one partner's capital account as a two-sided ledger in a grid and can send it to a print
' preview. On load the form puts the financial year dates into the date pickers, applies user
' rights and fills the partner list. The search handler calls the fetch functions, each running
' one parameterised SUM query on con.dupcon with the selected partner and, for most, the picker
' dates. It writes credits ("By,") in columns 3 to 5 and debits ("To,") in columns 0 to 2, then
' adds a balancing line and totals. Printing copies every grid row, with company details, into a
' table for the preview form.
Imports System.Data.SqlClient
Public Class RptCapitalAcc
    ''' <summary>
    ''' con supplies dupcon, the shared connection that every query in this form uses.
    ''' </summary>
    Dim con As New connection
    Dim con1 As SqlConnection = New SqlConnection(con.dupconstr)
    Dim fc As New Finantialclass
    Dim usr As New clsUserRights

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Replaces the items of cmbMan with each distinct business_man in fx_Capital, opening dupcon
    ''' if it is closed and closing it again afterwards.
    ''' </summary>
    Private Sub AutoCompleteName()
        Dim strcolls As AutoCompleteStringCollection
        strcolls = New AutoCompleteStringCollection()
        strcolls.Clear()
        Dim cmd As New SqlCommand("select distinct(business_man) from  fx_Capital ", con.dupcon)
        Dim rs As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        rs = cmd.ExecuteReader
        cmbMan.Items.Clear()
        While rs.Read
            cmbMan.Items.Add(rs.Item(0))
        End While
        rs.Close()
        con.dupcon.Close()

    End Sub
    Private Sub Clear()
        AutoCompleteName()
    End Sub

    Private Sub RptCapitalAcc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dtfrm As New DataTable
        ' fetch_fina_year is expected to return the start date in column 0 and the end date in
        ' column 1 of its first row.
        dtfrm = fc.fetch_fina_year()

        Try
            dtFrom.Value = dtfrm.Rows(0).Item(0).ToString
            dtTo.Value = dtfrm.Rows(0).Item(1).ToString
        Catch ex As IndexOutOfRangeException
            MsgBox("Please set the financial year", MsgBoxStyle.Information)
            Me.Close()
        End Try
        ''''Rights Checking
        usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        Clear()
    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' A partner must be chosen, because every fetch function filters on the cmbMan text.
        If cmbMan.Text.Trim = "" Then
            MsgBox("Please Select the partner's Name", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Any error stops filling and shows its message, leaving the grid as far as it got.
        Try
            ''''Capital

            dgv.Rows.Clear()
            ' Rows 0 to 2 are created for the credit side first; row 0 never gets a debit entry,
            ' so the debit side starts one row lower.
            dgv.Rows.Add()
            dgv.Rows(0).Cells(3).Value = "By,"
            dgv.Rows(0).Cells(4).Value = "Balance b/d"
            ' Opening and additional capital are not limited to the date range, while the
            ' interest, drawings and payment figures below are.
            dgv.Rows(0).Cells(5).Value = Format(fetchOpeningCapital("OP"), "0.00")
            dgv.Rows.Add()
            dgv.Rows(1).Cells(3).Value = "By,"
            dgv.Rows(1).Cells(4).Value = "Additional Capital"
            dgv.Rows(1).Cells(5).Value = Format(fetchOpeningCapital("ADD"), "0.00")
            dgv.Rows.Add()
            dgv.Rows(2).Cells(3).Value = "By,"
            dgv.Rows(2).Cells(4).Value = "Capital Interest"
            dgv.Rows(2).Cells(5).Value = Format(fetchInterestOnCapital(), "0.00")
            ' The debit entries are written into rows 1 and 2, which were already added for
            ' credits, so both sides share those rows.
            dgv.Rows(1).Cells(0).Value = "To,"
            dgv.Rows(1).Cells(1).Value = "Drawing Interest"
            dgv.Rows(1).Cells(2).Value = Format(fetchInterestOnDrawings(), "0.00")
            dgv.Rows(2).Cells(0).Value = "To,"
            dgv.Rows(2).Cells(1).Value = "Drawings A/c"
            dgv.Rows(2).Cells(2).Value = Format(fetchDrawings("CASH"), "0.00")
            dgv.Rows.Add()
            dgv.Rows(3).Cells(0).Value = "To,"
            dgv.Rows(3).Cells(1).Value = "Stock Drawings A/c"
            dgv.Rows(3).Cells(2).Value = Format(fetchDrawings("GOODS"), "0.00")

            Dim dt As New DataTable
            dt = fetchPartnersPayment()
            Dim r, i As Integer
            ' r starts at 3, so the first payment shares row 3 with Stock Drawings. Because a row
            ' is added after each payment, two payments fill rows 3 and 4 and leave a blank row 5.
            ' With no payments the grid keeps its four rows.
            r = 3
            For i = 0 To dt.Rows.Count - 1
                dgv.Rows(r).Cells(3).Value = "By,"
                dgv.Rows(r).Cells(4).Value = dt.Rows(i).Item(0)
                dgv.Rows(r).Cells(5).Value = Format(dt.Rows(i).Item(1), "0.00")
                dgv.Rows.Add()
                r = r + 1

            Next
            '''Loss Or Profit
            Dim obj1, obj2 As Double
            ' obj2 totals the debit amounts in column 2 and obj1 totals the credit amounts in
            ' column 5. Val turns empty cells into 0 and reads the "0.00" strings, which have no
            ' thousands separators.
            For k As Integer = 0 To dgv.Rows.Count - 1
                obj2 = obj2 + Val(dgv.Rows(k).Cells(2).Value)
                obj1 = obj1 + Val(dgv.Rows(k).Cells(5).Value)
            Next
            ' The smaller side gets the difference as Balance c/d. For example, debits of 500 and
            ' credits of 800 go to the Else branch and put a green "To, Balance c/d 300.00" on the
            ' debit side. Equal totals also go there and show 0.00. Debits larger than credits
            ' give a red line on the credit side instead.
            If obj2 > obj1 Then

                dgv.Rows.Add()
                dgv.Rows(dgv.Rows.Count - 1).Cells(3).Value = "By,"
                dgv.Rows(dgv.Rows.Count - 1).Cells(3).Style.ForeColor = Color.Red
                dgv.Rows(dgv.Rows.Count - 1).Cells(4).Value = "Balance c/d"
                dgv.Rows(dgv.Rows.Count - 1).Cells(4).Style.ForeColor = Color.Red
                dgv.Rows(dgv.Rows.Count - 1).Cells(5).Value = Format(obj2 - obj1, "0.00")
                dgv.Rows(dgv.Rows.Count - 1).Cells(5).Style.ForeColor = Color.Red
            Else
                dgv.Rows.Add()
                dgv.Rows(dgv.Rows.Count - 1).Cells(0).Value = "To,"
                dgv.Rows(dgv.Rows.Count - 1).Cells(0).Style.ForeColor = Color.Green
                dgv.Rows(dgv.Rows.Count - 1).Cells(1).Value = "Balance c/d"
                dgv.Rows(dgv.Rows.Count - 1).Cells(1).Style.ForeColor = Color.Green
                dgv.Rows(dgv.Rows.Count - 1).Cells(2).Value = Format(obj1 - obj2, "0.00")
                dgv.Rows(dgv.Rows.Count - 1).Cells(2).Style.ForeColor = Color.Green
            End If

            dgv.Rows.Add()
            dgv.Rows(dgv.Rows.Count - 1).Cells(5).Value = "----------------"
            dgv.Rows(dgv.Rows.Count - 1).Cells(2).Value = "----------------"
            dgv.Rows.Add()
            ' After balancing, both sides add up to the larger of the two totals, so that figure
            ' is shown under each column.
            dgv.Rows(dgv.Rows.Count - 1).Cells(2).Value = Format(IIf(obj2 > obj1, obj2, obj1), "0.00")
            dgv.Rows(dgv.Rows.Count - 1).Cells(5).Value = Format(IIf(obj2 > obj1, obj2, obj1), "0.00")
            dgv.Rows.Add()
            dgv.Rows(dgv.Rows.Count - 1).Cells(2).Value = "================="
            dgv.Rows(dgv.Rows.Count - 1).Cells(5).Value = "================="

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Sums the 'LESS' rows of fx_capital_interest for the partner within the picker dates. The
    ''' picker text is sent as a DateTime parameter. When SUM finds no rows it returns NULL, which
    ''' becomes 0. If the function value is never assigned, it returns 0, the Double default.
    ''' </summary>
    Public Function fetchInterestOnDrawings() As Double
        Dim tablepur As New DataTable
        Dim dasupplier As New SqlDataAdapter("SELECT SUM(amount) AS amt FROM  fx_capital_interest WHERe (inc_date BETWEEN @from AND @to) and trn_type='LESS' and  business_man=@business_man", con.dupcon)
        dasupplier.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtFrom.Text.Trim
        dasupplier.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtTo.Text.Trim
        dasupplier.SelectCommand.Parameters.Add("@business_man", SqlDbType.VarChar, 500).Value = cmbMan.Text.Trim
        dasupplier.Fill(tablepur)
        If tablepur.Rows.Count > 0 Then
            fetchInterestOnDrawings = IIf(Not IsDBNull(tablepur.Rows(0).Item(0)), tablepur.Rows(0).Item(0), 0)
        End If
    End Function
    ''' <summary>
    ''' TYp picks the cash_good class, which the caller passes as CASH or GOODS. This function opens
    ''' dupcon if it is closed and leaves it open after closing the reader. SUM returns one row, and
    ''' a NULL result keeps a at 0.
    ''' </summary>
    Public Function fetchDrawings(ByVal TYp As String) As Double
        Dim a As Double = 0
        Dim cmd As New SqlCommand("SELECT SUM(d_value) AS amt FROM  fx_Drawings WHERe (cash_good = @cash_good) AND (d_date BETWEEN @from AND @to and businesman=@businesman)", con.dupcon)
        cmd.Parameters.Add("@cash_good", SqlDbType.VarChar, 500).Value = TYp
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtFrom.Text.Trim
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtTo.Text.Trim
        cmd.Parameters.Add("@businesman", SqlDbType.VarChar, 500).Value = cmbMan.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim rs As SqlDataReader
        rs = cmd.ExecuteReader
        While rs.Read
            If Not IsDBNull(rs.Item(0)) Then
                a = rs.Item(0)
            End If
        End While
        rs.Close()
        Return a
    End Function
    ''' <summary>
    ''' Same query as fetchInterestOnDrawings, but for trn_type 'ADD', which gives the interest
    ''' credited on capital.
    ''' </summary>
    Public Function fetchInterestOnCapital() As Double
        Dim tablepur As New DataTable
        Dim dasupplier As New SqlDataAdapter("SELECT SUM(amount) AS amt FROM  fx_capital_interest WHERe (inc_date BETWEEN @from AND @to) and trn_type='ADD' and business_man=@business_man", con.dupcon)
        dasupplier.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtFrom.Text.Trim
        dasupplier.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtTo.Text.Trim
        dasupplier.SelectCommand.Parameters.Add("@business_man", SqlDbType.VarChar, 500).Value = cmbMan.Text.Trim
        dasupplier.Fill(tablepur)
        If tablepur.Rows.Count > 0 Then
            fetchInterestOnCapital = IIf(Not IsDBNull(tablepur.Rows(0).Item(0)), tablepur.Rows(0).Item(0), 0)
        End If
    End Function
    ''' <summary>
    ''' typ selects the capital entries, for example OP for the opening balance or ADD for
    ''' additional capital. The sum covers every date for the partner.
    ''' </summary>
    Public Function fetchOpeningCapital(ByVal typ As String) As Double
        Dim tablepur As New DataTable
        Dim dasupplier As New SqlDataAdapter("SELECT SUM(capital_amt) AS amt FROM  fx_capital WHERe typ=@typ and business_man=@business_man", con.dupcon)
        dasupplier.SelectCommand.Parameters.Add("@typ", SqlDbType.VarChar, 500).Value = typ
        dasupplier.SelectCommand.Parameters.Add("@business_man", SqlDbType.VarChar, 500).Value = cmbMan.Text.Trim
        dasupplier.Fill(tablepur)
        If tablepur.Rows.Count > 0 Then
            fetchOpeningCapital = IIf(Not IsDBNull(tablepur.Rows(0).Item(0)), tablepur.Rows(0).Item(0), 0)
        End If
    End Function

    ''' <summary>
    ''' Gives the same figure as fetchOpeningCapital("ADD").
    ''' </summary>
    Public Function fetchAdditionalCapital() As Double
        Dim tablepur As New DataTable
        Dim dasupplier As New SqlDataAdapter("SELECT SUM(capital_amt) AS amt FROM  fx_capital WHERe typ='ADD' and business_man=@business_man", con.dupcon)
        dasupplier.SelectCommand.Parameters.Add("@business_man", SqlDbType.VarChar, 500).Value = cmbMan.Text.Trim
        dasupplier.Fill(tablepur)
        If tablepur.Rows.Count > 0 Then
            fetchAdditionalCapital = IIf(Not IsDBNull(tablepur.Rows(0).Item(0)), tablepur.Rows(0).Item(0), 0)
        End If
    End Function
    ''' <summary>
    ''' Returns one row per purpose, with the purpose in column 0 and its summed d_value in column
    ''' 1, within the dates and for the partner. The query has no ORDER BY, so the row order is not
    ''' fixed.
    ''' </summary>
    Public Function fetchPartnersPayment() As DataTable
        Dim tablepur As New DataTable
        Dim dasupplier As New SqlDataAdapter("SELECT purpose, SUM(d_value) AS amt FROM  fx_payment WHERe (d_date BETWEEN @from AND @to) and businesman=@businesman  group by purpose", con.dupcon)
        dasupplier.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtFrom.Text.Trim
        dasupplier.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtTo.Text.Trim
        dasupplier.SelectCommand.Parameters.Add("@businesman", SqlDbType.VarChar, 500).Value = cmbMan.Text.Trim
        dasupplier.Fill(tablepur)
        Return tablepur
    End Function
    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub
    ''' <summary>
    ''' Takes company details from the first COMPANYMASTER row with STATUS 0. If there is no such
    ''' row, Rows(0) throws, because this handler has no Try.
    ''' </summary>
    Private Sub Buttonprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonprint.Click
        Dim dtcom As New DataTable
        Dim dacom As New SqlDataAdapter("SELECT  Company, Address, Phone,Mobile, Email, Tin, Cst  FROM COMPANYMASTER   WHERE  (STATUS = 0)", con.dupcon)
        dacom.Fill(dtcom)
        Dim dttrail As New DataTable

        dttrail.Columns.Add("Company")
        dttrail.Columns.Add("Cst")
        dttrail.Columns.Add("Address")
        dttrail.Columns.Add("Ph")
        dttrail.Columns.Add("EmailID")
        dttrail.Columns.Add("Tin")
        dttrail.Columns.Add("Mob")
        dttrail.Columns.Add("Fdate")
        dttrail.Columns.Add("Tdate")
        dttrail.Columns.Add("Particulars")
        dttrail.Columns.Add("Amount")
        dttrail.Columns.Add("Particulars1")
        dttrail.Columns.Add("Amount1")
        dttrail.Columns.Add("Name")

        ' Makes one table row per grid row, in the same order, including the blank, dashed and
        ' total rows, and repeats the company and date fields on every row. Grid cells are read by
        ' column name, not by index.
        For i As Integer = 0 To dgv.Rows.Count - 1
            dttrail.Rows.Add()
            dttrail.Rows(i).Item("Company") = dtcom.Rows(0).Item(0)
            dttrail.Rows(i).Item("Address") = dtcom.Rows(0).Item(1)
            dttrail.Rows(i).Item("Ph") = dtcom.Rows(0).Item(2)
            dttrail.Rows(i).Item("Cst") = dtcom.Rows(0).Item(6)
            dttrail.Rows(i).Item("EmailID") = dtcom.Rows(0).Item(4)
            dttrail.Rows(i).Item("Tin") = dtcom.Rows(0).Item(5)
            dttrail.Rows(i).Item("Mob") = dtcom.Rows(0).Item(3)
            dttrail.Rows(i).Item("Fdate") = dtFrom.Value.ToShortDateString
            dttrail.Rows(i).Item("Tdate") = dtTo.Value.ToShortDateString
            dttrail.Rows(i).Item("Particulars") = Trim(dgv.Rows(i).Cells("Column2").Value)
            dttrail.Rows(i).Item("Amount") = dgv.Rows(i).Cells("Column3").Value
            dttrail.Rows(i).Item("Particulars1") = Trim(dgv.Rows(i).Cells("Column5").Value)
            dttrail.Rows(i).Item("Amount1") = dgv.Rows(i).Cells("Column6").Value
            dttrail.Rows(i).Item("Name") = cmbMan.Text.Trim

        Next

        ' The filled table is passed to FxPrintPriview before the preview form is shown.
        FxPrintPriview.partnersaccountprint(dttrail)
        FxPrintPriview.Show()

    End Sub
End Class
