' Prints a sales receipt through a Crystal Reports document, and writes activity rows inside a SQL
' transaction that is already open. The print handler picks a paper size from the default printer.
' It then fills named text objects in the report's second section from company details and form
' controls. Finally it prints one page and disposes of the report. The insert function needs con1
' open and trans begun before it is called. A checkbox shows or hides a balance date picker.
Imports System.Data.SqlClient
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports DevComponents.DotNetBar.Controls
Partial Public Class salesaccounts1
    Inherits System.Windows.Forms.Form

    Private Sub btnprint1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint1.Click
        ' Starts at 0 and stays 0 if no paper name matches. That 0 is still assigned to
        ' PrintOptions.PaperSize.
        Dim papersize As Integer
        Dim dttable As New DataTable
        Dim dt As New DataTable
        dttable = co.fetchcompanydetails
        Dim txtamtwords As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtamt As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtbill As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtdate As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtcompany As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtaddress As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtnarrobj As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtname As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txthead As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim txtdue As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim report As CrystalDecisions.CrystalReports.Engine.ReportDocument
        report = New receipt_for_all
        ' On Windows the custom receipt size is registered before the search. Elsewhere the code
        ' only looks for a fixed size that already exists.
        Dim isRunningOnWindows = (PlatformID.Win32NT = Environment.OSVersion.Platform)
        If isRunningOnWindows Then
            Try
                ' Any error while adding the size is swallowed. The loop below then finds the size
                ' only if the default printer already lists it.
                Call ZENROTORCustomPrintForm.ZENROTORCustomPrintForm.AddCustomPaperSizeToDefaultPrinter("ZENROTOR 104mm * Receipt Length", 170, 95)
            Catch ex As Exception
            End Try
            Dim pd2 As New System.Drawing.Printing.PrintDocument
            For i As Integer = 0 To pd2.PrinterSettings.PaperSizes.Count - 1
                If pd2.PrinterSettings.PaperSizes(i).PaperName() = "ZENROTOR 104mm * Receipt Length" Then
                    ' Reads the non-public "kind" field by reflection to get the raw integer for
                    ' this paper entry. That integer is what the report's PaperSize receives. Exit
                    ' For keeps the first match.
                    papersize = CInt(pd2.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(pd2.PrinterSettings.PaperSizes(i)))
                    Exit For
                End If
            Next
        Else
            Dim pd2 As New System.Drawing.Printing.PrintDocument
            For i As Integer = 0 To pd2.PrinterSettings.PaperSizes.Count - 1
                If pd2.PrinterSettings.PaperSizes(i).PaperName() = "5.83x3.94in" Then
                    papersize = CInt(pd2.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(pd2.PrinterSettings.PaperSizes(i)))
                    Exit For
                End If
            Next
        End If
        report.PrintOptions.PaperSize = papersize
        ' Company fields are set only when the fetch returns a row. Columns are read by position:
        ' 0 is the name, 1 the address, 4 the email and 3 the mobile number.
        If dttable.Rows.Count > 0 Then
            txtcompany = report.ReportDefinition.Sections(1).ReportObjects("txtcompany")
            txtcompany.Text = dttable.Rows(0)(0)
            txtaddress = report.ReportDefinition.Sections(1).ReportObjects("txtaddress")
            txtaddress.Text = dttable.Rows(0)(1) & ", Email: " & dttable.Rows(0)(4) & ", Mob: " & dttable.Rows(0)(3)
        End If
        txtbill = report.ReportDefinition.Sections(1).ReportObjects("txtbill")
        txtbill.Text = "Receipt No: " + txtrecno.Text.Trim()
        txtdate = report.ReportDefinition.Sections(1).ReportObjects("txtdate")
        txtdate.Text = "Date : " + dtpPaydate.Text.Trim()
        txtname = report.ReportDefinition.Sections(1).ReportObjects("txtname")
        txtname.Text = cbodistributer.Text.Trim()
        txthead = report.ReportDefinition.Sections(1).ReportObjects("txthead")
        txthead.Text = "Sales Receipt"
        txtamtwords = report.ReportDefinition.Sections(1).ReportObjects("txtamtwords")
        ' The amount is Val(payment) plus Val(camt). For example, "1500" and "250.5" give 1750.5.
        ' Val returns 0 for blank or non-numeric text, so an empty field adds nothing. The same
        ' sum is printed as figures below.
        txtamtwords.Text = Num.ConvertNumberToWords(CStr(Val(txtPayment.Text) + Val(txtcamt.Text))) & " Only/-"
        txtamt = report.ReportDefinition.Sections(1).ReportObjects("txtamt")
        txtamt.Text = CStr(Val(txtPayment.Text) + Val(txtcamt.Text)) & "/-"
        txtnarrobj = report.ReportDefinition.Sections(1).ReportObjects("txtnarr")
        txtnarrobj.Text = txtNarr.Text.Trim
        txtdue = report.ReportDefinition.Sections(1).ReportObjects("txtdue")
        txtdue.Text = txttotalbal.Text.Trim
        ' Prints one copy, uncollated, from page 1 to page 1 only. The report is then closed and
        ' disposed, so it cannot be reused.
        report.PrintToPrinter(1, False, 1, 1)
        report.Refresh()
        report.Close()
        report.Dispose()
    End Sub

    ''' <summary>
    ''' The command is bound to con1 and trans, so the caller must open the connection and begin the
    ''' transaction first. Commit or rollback is also left to the caller. The return value is
    ''' ExecuteNonQuery's affected-row count, which is 1 when the row is inserted.
    ''' </summary>
    Public Function insertactivitydetailsWithTrans(ByVal adate As Date, ByVal atime As String, ByVal who As String, ByVal purpose As String, ByVal activity As String, ByVal code As String, ByVal amount As Double, ByVal company As String) As Integer
        Dim icount As Integer = 0
        Dim str As String = "INSERT INTO activity_details(adate,atime, who, purpose,activity,code,amount,company)VALUES(@adate,@atime, @who, @purpose, @activity,@code,@amount,@company)"
        Dim cmd As New SqlClient.SqlCommand(str, con1, trans)
        cmd.Parameters.Add("@adate", SqlDbType.DateTime, 100).Value = adate
        ' Stores the current clock time at execution, converted for a varchar column.
        cmd.Parameters.Add("@atime", SqlDbType.VarChar, 200).Value = DateTime.Now
        cmd.Parameters.Add("@who", SqlDbType.VarChar, 1200).Value = who
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 1300).Value = purpose
        cmd.Parameters.Add("@activity", SqlDbType.VarChar, 1400).Value = activity
        cmd.Parameters.Add("@code", SqlDbType.VarChar, 500).Value = code
        ' The Double amount goes into a Money parameter, so the database applies its own
        ' precision.
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 1500).Value = company
        icount = cmd.ExecuteNonQuery
        Return icount
    End Function
    Private Sub chkBalance_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBalance.CheckedChanged
        ' The balance date picker is visible only while the box is checked.
        If chkBalance.Checked Then
            dtpBalance.Visible = True
        Else
            dtpBalance.Visible = False
        End If
    End Sub
    Private Sub txtphone_TextChanged(sender As Object, e As EventArgs) Handles txtphone.TextChanged

    End Sub
End Class
