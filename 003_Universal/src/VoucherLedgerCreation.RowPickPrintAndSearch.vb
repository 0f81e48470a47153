Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.DateTime
Imports System.IO
Partial Public Class VoucherLedgerCreation
    Inherits System.Windows.Forms.Form

    ''''''''''''''''''''''''''''''''''SUNDRY ACCOUNT DEBTORS ENTRY ''''''''''''''''''''''''''''''''''''''''''''''''''' 
    Public Function modifysalesaccounts(ByVal customer As String, ByVal balance As String) As Integer

        Dim cmd As SqlCommand
        Dim k As Object
        Dim qry As Object

        qry = "update fx_salesaccounts set actualamt=@balamt where customer=@customer and status=0"
        cmd = New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = customer
        ' The balance comes in as text and is converted to money when the command runs, so text
        ' that is not numeric fails at ExecuteNonQuery.
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balance

        ' An existing open connection is reused, but it is closed after the update even if the
        ' caller opened it.
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        k = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return k
    End Function
    ''' <summary>
    ''' This matches modifysalesaccounts but works on purchase accounts keyed by dealer.
    ''' </summary>
    Public Function modifypurchaseaccounts(ByVal dealer As String, ByVal balance As String) As Integer

        Dim cmd As SqlCommand
        Dim k As Object
        Dim qry As Object

        qry = "update fx_purchaseaccounts set actualamt=@balamt where dealer=@dealer and status=0"
        cmd = New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balance

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        k = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return k
    End Function
    ''' <summary>
    ''' Column 1 holds the name, 2 the balance and 3 the serial number, in the order the grid
    ''' loaders fill them. "colselect" loads the row into the edit fields and "colEdit" sets a
    ''' credit limit.
    ''' </summary>
    Private Sub dgvdebitor_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvdebitor.CellContentClick
        Dim status As String
        If dgvdebitor.Columns(e.ColumnIndex).Name = "colselect" Then

            Try

                ' A blank name cell, such as the empty new row at the bottom, ends the handler
                ' without touching the form.
                If dgvdebitor.CurrentRow.Cells(1).Value = Nothing Then

                    Exit Sub
                End If
                ' cb1 chooses the duplicate database over the main one. This grid holds purchase
                ' accounts, so the status is looked up there.
                If cb1.Checked = False Then

                    status = sun.fetchsstatuspurchaseaccounts(dgvdebitor.CurrentRow.Cells(1).Value)
                Else
                    status = sun.fetchsstatuspurchaseaccountsduplicate(dgvdebitor.CurrentRow.Cells(1).Value)
                End If
                ' The status comes back as text, and only the exact string "False" blocks editing.
                If status = "False" Then
                    btnmodify.Enabled = False
                    MsgBox("Cannot modify")
                Else
                    btnmodify.Enabled = True
                    txtname.Text = dgvdebitor.CurrentRow.Cells(1).Value
                    txtname.Enabled = False
                    txtBalance.Text = Math.Round(dgvdebitor.CurrentRow.Cells(2).Value, 2)
                    ' The serial number is kept in a hidden label so the later modify can find the
                    ' row after the name box is locked.
                    lblno.Text = dgvdebitor.CurrentRow.Cells(3).Value
                    lblno.Visible = False
                    bnEnter.Enabled = False
                    btnmodify.Enabled = True
                End If

            Catch ex As Exception

            End Try

        End If
        If dgvdebitor.Columns(e.ColumnIndex).Name = "colEdit" Then
            Try
                If dgvdebitor.CurrentRow.Cells(1).Value = "" Then

                    Exit Sub
                End If

                ' Cancelling the input box returns an empty string, which fails IsNumeric and only
                ' shows the message.
                Dim balamt As String = InputBox("Enter Credit Limit of " & dgvdebitor.CurrentRow.Cells("colname").Value)

                If Not IsNumeric(balamt) Then
                    MsgBox("Enter a valid input", MsgBoxStyle.Information)
                Else
                    ' Rows in this grid are saved under "Creditor", and the other grid uses
                    ' "Debtor". The date is sent as a short-date string, so its format follows the
                    ' current culture.
                    Dim dat As Integer = sun.modifyduplicate(dgvdebitor.CurrentRow.Cells("colslno").Value, dgvdebitor.CurrentRow.Cells("colBalance").Value, "Creditor", Convert.ToDouble(balamt), dtpdate.Value.ToShortDateString())
                    If dat > 0 Then
                        MsgBox("Credit limit updated successfully", MsgBoxStyle.Information, "Success")
                        ' After a successful save the form is reset through the clear handler.
                        btnclear_Click(sender, e)
                    End If
                End If

            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' This mirrors the debtor grid but reads sales accounts. Column 1 is the name, 2 the balance
    ''' and 3 the serial number.
    ''' </summary>
    Private Sub dgvcreditor_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvcreditor.CellContentClick
        Dim status As String
        If dgvcreditor.Columns(e.ColumnIndex).Name = "colselect1" Then

            Try
                If dgvcreditor.CurrentRow.Cells(1).Value = Nothing Then

                    Exit Sub
                End If
                If cb1.Checked = False Then

                    status = sun.fetchsstatussalesaccounts(dgvcreditor.CurrentRow.Cells(1).Value)
                Else
                    status = sun.fetchsstatussalesaccountsduplicate(dgvcreditor.CurrentRow.Cells(1).Value)
                End If
                If status = "False" Then
                    btnmodify.Enabled = False
                    MsgBox("Cannot modify")
                Else
                    btnmodify.Enabled = True
                    txtname.Text = dgvcreditor.CurrentRow.Cells(1).Value
                    txtname.Enabled = False
                    txtBalance.Text = Math.Round(dgvcreditor.CurrentRow.Cells(2).Value, 2)
                    lblno.Text = dgvcreditor.CurrentRow.Cells(3).Value
                    lblno.Visible = False
                    bnEnter.Enabled = False
                    btnmodify.Enabled = True
                End If

            Catch ex As Exception

            End Try
        End If
        If dgvcreditor.Columns(e.ColumnIndex).Name = "colBtnEdit" Then
            Try
                If dgvcreditor.CurrentRow.Cells(1).Value = "" Then

                    Exit Sub
                End If

                Dim balamt As String = InputBox("Enter Credit Limit of " & dgvcreditor.CurrentRow.Cells("colName1").Value)

                If Not IsNumeric(balamt) Then
                    MsgBox("Enter a valid input", MsgBoxStyle.Information)
                Else
                    ' Rows from this grid are saved under the "Debtor" type.
                    Dim dat As Integer = sun.modifyduplicate(dgvcreditor.CurrentRow.Cells("colslno1").Value, dgvcreditor.CurrentRow.Cells("colbal1").Value, "Debtor", Convert.ToDouble(balamt), dtpdate.Value.ToShortDateString())
                    If dat > 0 Then
                        MsgBox("Credit limit updated successfully", MsgBoxStyle.Information, "Success")
                        btnclear_Click(sender, e)
                    End If
                End If

            Catch ex As Exception

            End Try
        End If
    End Sub
    
    ''' <summary>
    ''' Loads the exported RTF into stringToPrint for printing. A missing or locked file leaves
    ''' stringToPrint as it was.
    ''' </summary>
    Private Sub ReadFileduplicate()
        Try
            Using sr As StreamReader = New StreamReader(Application.StartupPath & "\sundrydebitorsduplicate.rtf")
                cntng = (File.ReadAllLines(Application.StartupPath & "\sundrydebitorsduplicate.rtf").Length)
                For i = 0 To cntng - 1

                    stringToPrint = sr.ReadToEnd()
                Next
            End Using
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ReadFiledebtorsduplicate()
        Try
            Using sr As StreamReader = New StreamReader(Application.StartupPath & "\sundrycreditorsduplicate.rtf")
                cntng = (File.ReadAllLines(Application.StartupPath & "\sundrycreditorsduplicate.rtf").Length)
                For i = 0 To cntng - 1

                    stringToPrint = sr.ReadToEnd()
                Next
            End Using
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ReadFiledebtors()
        Try
            Using sr As StreamReader = New StreamReader(Application.StartupPath & "\sundrycreditors.rtf")
                cntng = (File.ReadAllLines(Application.StartupPath & "\sundrycreditors.rtf").Length)
                For i = 0 To cntng - 1

                    stringToPrint = sr.ReadToEnd()
                Next
            End Using
        Catch ex As Exception

        End Try
    End Sub
   
    Private Sub ReadFile()
        Try
            Using sr As StreamReader = New StreamReader(Application.StartupPath & "\sundrydebitors.rtf")
                cntng = (File.ReadAllLines(Application.StartupPath & "\sundrydebitors.rtf").Length)
                For i = 0 To cntng - 1

                    stringToPrint = sr.ReadToEnd()
                Next
            End Using
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills the report from open (status 0) purchase accounts, exports it to RTF and opens it with
    ''' the program registered for that file type. Any failure is discarded without a message.
    ''' </summary>
    Sub printdebitors()
        Try
            Dim cn As New connection
            Dim rd As New ReportDocument
            Dim da As New SqlDataAdapter
            Dim StrAppPath As String = Application.StartupPath
            Dim StrReportPath As String = StrAppPath & "\sundrydebitors.rpt"
            rd.Load(StrReportPath)
            rptpath = StrReportPath

            Dim qry As String = "select * from purchaseaccounts where status=0"
            da = New SqlDataAdapter(qry, cn.sqlcon)
            dt = New DataTable
            da.Fill(dt)

            rd.Database.Tables(0).SetDataSource(dt)
            rptpath = rptpath

            rd.Load(rptpath)
            rd.Database.Tables(0).SetDataSource(dt)

            'Creating New Destination Options, Which Will Tell Where the report content will be placed in my case on the disk

            'Creating New Destination Options, Which Will Tell Where the report content will be placed in my case on the disk
            Dim DiskOpt As New DiskFileDestinationOptions

            'Creating New PDF/RTF/RTWord Formate Options
            Dim FrmtOpt As New PdfRtfWordFormatOptions

            'Here you can change the path and the name of the RTF/RTWord file, everytime after exporting it will ovverride existing one
            'If file with the same name not exists it wil be created
            DiskOpt.DiskFileName = Application.StartupPath + "sundrydebitors.rtf"

            'Creating new export options
            With rd.ExportOptions

                'Set export destination as disk
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile

                'Set Export format to rtf/rtword
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.RichText

                'Below you are going to set Destination Options, in our case we set disk options that we made before the with clause
                .DestinationOptions = DiskOpt

                'Set Format Type for given document, in our case rtf/rtword options, created before with clause
                .FormatOptions = FrmtOpt

            End With

            'Export report as above decided
            rd.Export()

            ' The file is opened only after a successful export, because an export error jumps
            ' straight to the catch.
            System.Diagnostics.Process.Start(Application.StartupPath + "sundrydebitors.rtf")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Unlike printdebitors, this reads every row of sundryprinting with no status filter.
    ''' </summary>
    Sub printdebitorsduplicate()
        Try
            Dim cn As New connection
            Dim rd As New ReportDocument
            Dim da As New SqlDataAdapter
            Dim StrAppPath As String = Application.StartupPath
            Dim StrReportPath As String = StrAppPath & "\sundrydebitorsduplicate.rpt"
            rd.Load(StrReportPath)
            rptpath = StrReportPath

            Dim qry As String = "select name,amt from sundryprinting"
            da = New SqlDataAdapter(qry, cn.sqlcon)
            dt = New DataTable
            da.Fill(dt)

            rd.Database.Tables(0).SetDataSource(dt)
            rptpath = rptpath

            rd.Load(rptpath)
            rd.Database.Tables(0).SetDataSource(dt)

            'Creating New Destination Options, Which Will Tell Where the report content will be placed in my case on the disk

            'Creating New Destination Options, Which Will Tell Where the report content will be placed in my case on the disk
            Dim DiskOpt As New DiskFileDestinationOptions

            'Creating New PDF/RTF/RTWord Formate Options
            Dim FrmtOpt As New PdfRtfWordFormatOptions

            'Here you can change the path and the name of the RTF/RTWord file, everytime after exporting it will ovverride existing one
            'If file with the same name not exists it wil be created
            DiskOpt.DiskFileName = Application.StartupPath + "sundrydebitorsduplicate.rtf"

            'Creating new export options
            With rd.ExportOptions

                'Set export destination as disk
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile

                'Set Export format to rtf/rtword
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.RichText

                'Below you are going to set Destination Options, in our case we set disk options that we made before the with clause
                .DestinationOptions = DiskOpt

                'Set Format Type for given document, in our case rtf/rtword options, created before with clause
                .FormatOptions = FrmtOpt

            End With

            'Export report as above decided
            rd.Export()

            System.Diagnostics.Process.Start(Application.StartupPath + "sundrydebitorsduplicate.rtf")
        Catch ex As Exception

        End Try
    End Sub
    Function fetchnoofitemscreditors() As Integer
        Dim i As Integer = 0
        For i = 0 To dgvdebitor.Rows.Count - 2
            i = i + 1
        Next
        Return i - 1
    End Function
    Function fetchnoofitemsdebtors() As Integer
        Dim i As Integer = 0
        For i = 0 To dgvcreditor.Rows.Count - 2
            i = i + 1
        Next
        Return i - 1
    End Function

    ''' <summary>
    ''' Fills the report from open (status 0) sales accounts. Apart from the table and file names,
    ''' this works the same as printdebitors.
    ''' </summary>
    Sub printcreditors()
        Try
            Dim cn As New connection
            Dim rd As New ReportDocument
            Dim da As New SqlDataAdapter
            Dim StrAppPath As String = Application.StartupPath
            Dim StrReportPath As String = StrAppPath & "\sundrycreditors.rpt"
            rd.Load(StrReportPath)
            rptpath = StrReportPath

            Dim qry As String = "select * from salesaccounts where status=0"
            da = New SqlDataAdapter(qry, cn.sqlcon)
            dt = New DataTable
            da.Fill(dt)

            rd.Database.Tables(0).SetDataSource(dt)
            rptpath = rptpath

            rd.Load(rptpath)
            rd.Database.Tables(0).SetDataSource(dt)

            'Creating New Destination Options, Which Will Tell Where the report content will be placed in my case on the disk

            'Creating New Destination Options, Which Will Tell Where the report content will be placed in my case on the disk
            Dim DiskOpt As New DiskFileDestinationOptions

            'Creating New PDF/RTF/RTWord Formate Options
            Dim FrmtOpt As New PdfRtfWordFormatOptions

            'Here you can change the path and the name of the RTF/RTWord file, everytime after exporting it will ovverride existing one
            'If file with the same name not exists it wil be created
            DiskOpt.DiskFileName = Application.StartupPath + "sundrycreditors.rtf"

            'Creating new export options
            With rd.ExportOptions

                'Set export destination as disk
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile

                'Set Export format to rtf/rtword
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.RichText

                'Below you are going to set Destination Options, in our case we set disk options that we made before the with clause
                .DestinationOptions = DiskOpt

                'Set Format Type for given document, in our case rtf/rtword options, created before with clause
                .FormatOptions = FrmtOpt

            End With

            'Export report as above decided
            rd.Export()

            System.Diagnostics.Process.Start(Application.StartupPath + "sundrycreditors.rtf")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' cb1 is forced on and disabled, so the form always starts on the duplicate database and the
    ''' else branches below are not reached from here.
    ''' </summary>
    Private Sub sundrydetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        btnmodify.Enabled = False
        cb1.Visible = True
        cb1.Checked = True
        cb1.Enabled = False
        Dim slnoid As String
        If cb1.Checked = True Then
            slnoid = sun.generete_id_dup_creditor()
            lblid.Text = slnoid
        Else
            slnoid = sun.generete_id_creditor()
            lblid.Text = slnoid
        End If

        If cb1.Checked = True Then
            Dim dtt As New DataTable
            dtt = fc.fetch_fina_year()
            ' An empty financial-year table throws IndexOutOfRangeException at Rows(0). That case
            ' only shows a prompt, and other exception types are not caught here.
            Try
                txtfyear.Text = dtt.Rows(0).Item(0) & "/" & dtt.Rows(0).Item(1)
            Catch ex As IndexOutOfRangeException
                MsgBox("Please enter the financial Year")

            End Try
        End If
        lblid.Visible = False

        Me.WindowState = FormWindowState.Normal

        ' User rights are applied last, after the buttons have been set above, so the rights can
        ' still disable them.
        Call Usr.SetUserRights(Universal.UniversalMaster.lblUser.Text.Trim)
    End Sub

    ''' <summary>
    ''' Income searches fill the sales grid and Expense searches fill the purchase grid. Any other
    ''' cboCD text leaves both grids as they are.
    ''' </summary>
    Private Sub txtsearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsearch.TextChanged


        If cb1.Checked = False Then

            If cboCD.Text = "Income" Then
                dgvcreditor.Rows.Clear()
                txttotaldebtors.Clear()
                LoadGridbyitemcreditors()
            End If

            If cboCD.Text = "Expense" Then
                dgvdebitor.Rows.Clear()
                txttotalcreditors.Clear()
                LoadGridbyitemdebtors()
            End If
        Else

            If cboCD.Text = "Income" Then
                dgvcreditor.Rows.Clear()
                txttotaldebtors.Clear()
                LoadGridbyitemcreditorsduplicate()
            End If

            If cboCD.Text = "Expense" Then
                dgvdebitor.Rows.Clear()
                txttotalcreditors.Clear()
                LoadGridbyitemdebtorsduplicate()
            End If
        End If


    End Sub
    Sub LoadGridbyitemdebtors()
        Dim m As Integer
        Dim balanceTotal As Double = 0
        Try

            Dim dat1 As New DataTable
            dgvdebitor.Rows.Clear()
            ' The trailing "%" turns the search into a prefix match. For example "ab" matches
            ' every name that starts with "ab", and an empty box matches all names.
            dat1 = sun.loaddgvbyitemfrompurchaseaccounts(txtsearch.Text & "%")

            For k = 0 To dat1.Rows.Count - 1
                ' NewRowIndex is read before Add because the added row takes the index of the
                ' placeholder new row.
                m = dgvdebitor.NewRowIndex
                dgvdebitor.Rows.Add()
                dgvdebitor.Rows(m).Cells(1).Value = dat1.Rows(k).Item(0)
                dgvdebitor.Rows(m).Cells(2).Value = dat1.Rows(k).Item(1)
                dgvdebitor.Rows(m).Cells(3).Value = dat1.Rows(k).Item(2)
            Next
            ' This loop also visits the empty new row. Its blank balance adds 0 to the total.
            For k = 0 To dgvdebitor.Rows.Count - 1
                balanceTotal = balanceTotal + dgvdebitor.Rows(k).Cells(2).Value
            Next
            txttotalcreditors.Text = balanceTotal

        Catch ex As Exception

        End Try
    End Sub
    Sub LoadGridbyitemdebtorsduplicate()
        Dim m As Integer
        Dim balanceTotal As Double = 0
        Try

            Dim dat1 As New DataTable
            dat1 = loaddgvbyitemfrompurchaseaccountsduplicate(txtsearch.Text & "%")


            For k = 0 To dat1.Rows.Count - 1
                m = dgvdebitor.NewRowIndex
                dgvdebitor.Rows.Add()
                dgvdebitor.Rows(m).Cells(1).Value = dat1.Rows(k).Item(0)
                dgvdebitor.Rows(m).Cells(2).Value = dat1.Rows(k).Item(1)
                dgvdebitor.Rows(m).Cells(3).Value = dat1.Rows(k).Item(2)
                dgvdebitor.Rows(m).Cells("colCreditLimit").Value = dat1.Rows(k).Item(3)
            Next
            For k = 0 To dgvdebitor.Rows.Count - 1
                balanceTotal = balanceTotal + dgvdebitor.Rows(k).Cells(2).Value
            Next
            txttotalcreditors.Text = balanceTotal

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reads open Expense rows from the duplicate database with a nonzero balance, ordered by name.
    ''' The column order name, bal, slno, creditlimit matches the Item(0) to Item(3) reads in
    ''' LoadGridbyitemdebtorsduplicate.
    ''' </summary>
    Public Function loaddgvbyitemfrompurchaseaccountsduplicate(ByVal name As String) As DataTable
        Dim da2 As SqlDataAdapter
        Dim dt2 As New DataTable
        Dim str2 As String

        str2 = "select name,bal,slno,creditlimit from sundry_details where status=0 and name like @name and type=@type and bal <> 0 order by name asc"
        da2 = New SqlDataAdapter(str2, con.dupcon)

        da2.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name

        ' The type is fixed, so this query never returns Income rows.
        da2.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Expense"
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        da2.Fill(dt2)
        con.dupcon.Close()
        Return dt2
    End Function

End Class
