' Builds the filter and output side of a GST item-wise report form whose behaviour depends on
' Trn_Type: "PUR" draws on purchase tables, and any other value draws on sales tables. On load it
' shows the financial year, reads the company state, and fills the state, tax-rate, party and
' item-attribute combo boxes, each starting with an "all" entry. Search shows either the purchase
' grid dgv or the sales grid dgv1. For dgv it then hides columns according to company settings.
' dgv is exported to Excel, and dgv1 can be written out as pipe-separated text.
Imports System.IO
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Microsoft.Office.Interop

Partial Public Class gstUtemwiseRep
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills cmbTax with "&lt; All&gt;" and then each distinct active tax rate, read from
    ''' purchasedetails.tax or salesdetails.taxpercent. Values are added as returned, not
    ''' upper-cased.
    ''' </summary>
    Private Sub FillPercentage()
        Dim query As String
        If Trn_Type = "PUR" Then
            query = "select distinct tax from purchasedetails where status=0 "
        Else
            query = "select distinct taxpercent from salesdetails where status=0 "
        End If

        Dim da As SqlDataAdapter
        Dim dt As DataTable
        dt = New DataTable
        da = New SqlDataAdapter(query, con.dupcon())
        da.Fill(dt)
        cmbTax.Items.Clear()
        cmbTax.Items.Add("< All>")
        cmbTax.Text = cmbTax.Items(0)

        For i As Integer = 0 To dt.Rows.Count - 1
            cmbTax.Items.Add(dt.Rows(i)(0))
        Next
    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Only "PUR" takes this branch, so any other Trn_Type loads sales.
        If Trn_Type = "PUR" Then
            dgv.Visible = True
            dgv1.Visible = False
            btnprint.Visible = True
            btnpri1.Visible = False
            LoadPurchase()

            Dim dt As New DataTable
            Dim ob As New operations
            dt = ob.selecttype(com.fetch_company())
            ' Reads only the first company-type row and assumes one exists. These columns are only
            ' ever hidden here, never shown again, so they stay hidden for the rest of the form's
            ' life.
            If dt.Rows(0)("DutyTax") = "NO" Then
                dgv.Columns("Column16").Visible = False
                dgv.Columns("Column17").Visible = False
            End If

            If dt.Rows(0)("for_manufact") = False Then
                dgv.Columns("Column20").Visible = False
                dgv.Columns("Column21").Visible = False
                dgv.Columns("Column22").Visible = False
                dgv.Columns("Column23").Visible = False

            End If
        Else
            dgv.Visible = False
            dgv1.Visible = True
            btnprint.Visible = False
            LoadSales()
        End If
    End Sub


    ''' <summary>
    ''' If the financial-year table has no row, Rows(0) throws IndexOutOfRangeException and the
    ''' message is shown. Every step after it is then skipped, so the filter combos stay unfilled.
    ''' </summary>
    Private Sub GSTtaxpurchasere_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        dt = fc.fetch_fina_year
        Try
            txtfyear.Text = dt.Rows(0)(0) & "/" & dt.Rows(0)(1)
            state = fetchcompanystate()
            fetchstate()
            FillPercentage()

            cmbinvty.SelectedIndex = 0
            cmbTin.SelectedIndex = 0
            Clear()
            ' This is a shared setting, so it turns off cross-thread checking for every control in
            ' the process, not just this form.
            Control.CheckForIllegalCrossThreadCalls = False

        Catch ex As IndexOutOfRangeException
            MsgBox("Financial year is not set", MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Puts "All" first and then the active states. Only the first row is tested for DBNull, and if
    ''' it is null no states are added.
    ''' </summary>
    Public Function fetchstate()
        Dim dt As New DataTable
        dt = fetch_stateall()
        cmbstate.Items.Clear()
        cmbstate.Items.Add("All")
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0)(0)) Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    cmbstate.Items.Add(dt.Rows(i)(0))
                Next
            End If
        End If
        cmbstate.Text = "All"
    End Function
    ''' <summary>
    ''' The connection is opened only if closed and is closed after the fill. A SqlException is
    ''' swallowed, so the caller gets an empty table and cmbstate ends up holding just "All".
    ''' </summary>
    Public Function fetch_stateall() As DataTable
        Dim dt As New DataTable
        Dim da As SqlDataAdapter
        Try
            da = New SqlDataAdapter("select distinct(state) from  StateMaster where status=0", con.sqlcon())
            If con.sqlcon().State = ConnectionState.Closed Then
                con.sqlcon().Open()
            End If
            da.Fill(dt)
            con.sqlcon().Close()
        Catch ex As SqlException
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Reads every active companymaster row and returns the state of the last one. If any row's
    ''' state is null, it shows the message and exits with Nothing. With no rows, it also returns
    ''' Nothing.
    ''' </summary>
    Public Function fetchcompanystate() As String
        Dim cmd As New SqlCommand("select state from companymaster where status=0", con.dupcon())
        Dim dr As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        dr = cmd.ExecuteReader
        Dim gstNo1 As String
        While dr.Read
            If dr(0) Is DBNull.Value Then
                MsgBox("Company GST No is not inserted", MsgBoxStyle.Information)
                dr.Close()
                con.dupcon().Close()
                Exit Function
            End If
            gstNo1 = dr(0)
        End While
        dr.Close()

        con.dupcon().Close()

        Return gstNo1
    End Function

    ''' <summary>
    ''' Reloads the party and item filters and resets both dates to the current moment.
    ''' btnSaletaxPrint ends up visible whatever Trn_Type is.
    ''' </summary>
    Private Sub Clear()

        FillName()
        FillCategory("category", cmbCat)
        FillCategory("company", cmbCompany)
        FillCategory("item", cmbItem)
        FillCategory("subcategory", cmbSubcat)

        dtfrom.Value = Now
        dtTo.Value = Now
        If Trn_Type = "SAL" Then
            dgv.Visible = False
            btnSaletaxPrint.Visible = True
        Else
        End If
        btnSaletaxPrint.Visible = True
        cmbTin.SelectedIndex = 0
    End Sub

    Private Sub FillCategory(ByVal SelectType As String, ByVal cmbBox As ComboBox)
        Dim query As String
        ' SelectType is concatenated into the SQL as a column name, so it must be an itemmaster
        ' column such as those passed from Clear.
        query = "select distinct " & SelectType & " from itemmaster where status=0 "
        Dim da As SqlDataAdapter
        Dim dt As DataTable
        dt = New DataTable
        da = New SqlDataAdapter(query, con.dupcon())
        da.Fill(dt)
        cmbBox.Items.Clear()
        cmbBox.Items.Add("< All>")
        cmbBox.Text = cmbBox.Items(0)
        For i As Integer = 0 To dt.Rows.Count - 1
            cmbBox.Items.Add(UCase(dt.Rows(i)(0)))
        Next
    End Sub
    ''' <summary>
    ''' Same pattern as FillCategory, but the party list comes from purchasemaster.dealer for "PUR"
    ''' and from salesmaster.custname otherwise, upper-cased.
    ''' </summary>
    Private Sub FillName()
        Dim query As String
        If Trn_Type = "PUR" Then
            query = "select distinct dealer from purchasemaster where status=0 "
        Else
            query = "select distinct custname from salesmaster where status=0 "
        End If

        Dim da As SqlDataAdapter
        Dim dt As DataTable
        dt = New DataTable
        da = New SqlDataAdapter(query, con.dupcon())
        da.Fill(dt)
        cmbDist.Items.Clear()
        cmbDist.Items.Add("< All>")
        cmbDist.Text = cmbDist.Items(0)

        For i As Integer = 0 To dt.Rows.Count - 1
            cmbDist.Items.Add(UCase(dt.Rows(i)(0)))
        Next
    End Sub

    Private Sub dtfrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtfrom.ValueChanged

    End Sub

    Private Sub dtTo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtTo.ValueChanged


    End Sub

    Private Sub btnprint_Click(sender As Object, e As EventArgs) Handles btnprint.Click

        SaveFileDialog1.Filter = "(Excel)|*.xls|All files (*.*)|*.*"
        Dim filePath As String
        ' The file is chosen before the grid is checked, so cancelling ends here without a
        ' message.
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            filePath = SaveFileDialog1.FileName.Trim()
        Else
            Exit Sub
        End If
        ' Needs dgv to have at least one row. Under VB string comparison, a Nothing value also
        ' equals "", so an empty cell counts as no record.
        If dgv.Rows(0).Cells(1).Value = "" Then

            MsgBox("There is no record to print", MsgBoxStyle.Information)
        Else
            printxlsnew(filePath)
        End If

    End Sub
    ''' <summary>
    ''' Writes dgv1 as text: one header line of "HeaderText | " pairs, then one line per grid row
    ''' except the last. The file is flushed after each line.
    ''' </summary>
    Public Sub print_filestream(ByVal filePath As String)

        ' File.Create overwrites any existing file at filePath.
        Dim outputFile As New StreamWriter(File.Create(filePath))
        Dim textRecord As String = String.Empty
        Try

        For i As Integer = 0 To dgv1.ColumnCount - 1
            textRecord += dgv1.Columns(i).HeaderText & " | "
        Next
        textRecord += vbNewLine
        outputFile.Write(textRecord)
        outputFile.Flush()

        For i As Integer = 0 To dgv1.RowCount - 2
            textRecord = ""
            For J As Integer = 0 To dgv1.ColumnCount - 1
                Dim word As String = ""
                Dim c As Char = " "
                Dim val As Char() = " "
                ' Each cell is split on spaces, then CR, LF, tab and "|" are turned into spaces so
                ' cell text cannot break the line or column layout. For example, "A|B" gives "A B
                ' ", then "A B | ".
                Dim values As String() = dgv1.Item(J, i).Value.ToString().Split(val)

                For k As Integer = 0 To values.Length - 1
                    Dim newVal As String = values(k).ToString().Replace(" ", " ").Replace(vbCr, " ").Replace(vbLf, " ").Replace(vbTab, " ").Replace("|", " ")
                    word &= newVal & " "
                Next
                textRecord &= word & "| "
            Next
            textRecord += vbNewLine
            outputFile.Write(textRecord)
            outputFile.Flush()
        Next
        Finally
            ' Runs even if writing throws, so the file is always released. The success message
            ' after it appears only when no exception escaped.
            outputFile.Close()
        End Try
        MsgBox("Data Exported Successfully.")
    End Sub

End Class
