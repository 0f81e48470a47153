' Fills the receipt editor from a clicked payment row in the sales-account grid, or prints that
' row as a receipt through a report. Clicking the select column copies the row's amounts, mode,
' cheque and narration into the form. It also loads cash-in-hand and bank balances, and decides
' whether the modify button is usable. Passed or cancelled cheques lock the cheque fields.
' Clicking the print column fills text objects in the receipt report and sends one page to the
' default printer. Both paths rely on the row's colsid, and a non-numeric colsid or a DBNull cell
' ends up in the single InvalidCastException handler.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports Universal.ZENROTORCustomPrintForm
Partial Public Class salesaccounts1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles clicks in any cell, but only the btnselect and conbtnprint columns trigger work
    ''' beyond loading narration and reference number.
    ''' </summary>
    Private Sub dgv1_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv1.CellContentClick
        Try

            txtNarr.Text = ""
            txtRefNo.Text = ""
            ' Narration and reference number are loaded for every clicked cell, before the column
            ' is checked; a DBNull cell here raises InvalidCastException, which the outer handler
            ' catches.
            txtNarr.Text = dgv1.CurrentRow.Cells("colNarration").Value
            txtRefNo.Text = dgv1.CurrentRow.Cells("colRefNo").Value
            If dgv1.Columns(e.ColumnIndex).Name = "btnselect" Then
                ' A colsid of 0 marks a row that is not a sales account transaction, so the
                ' payment fields are cleared, modify is disabled and the row is not loaded.
                If dgv1.CurrentRow.Cells("colsid").Value = 0 Then
                    txtPayment.Text = ""
                    txtcamt.Clear()
                    txtcheque.Clear()
                    txtbank.Items.Clear()
                    txtbranch.Items.Clear()
                    txtaccno.Items.Clear()
                    txtrecno.Text = ""
                    btnmodify.Enabled = False
                    Exit Sub
                Else
                    Dim maxdate As Date
                    maxdate = fetchmaxdate(cbodistributer.Text.Trim)
                    btnPay.Enabled = False
                    ' The pay button stays disabled while an existing row is loaded, so the form
                    ' edits that row instead of recording a new payment.
                    dtpPaydate.Value = dgv1.CurrentRow.Cells("colPaydate1").Value
                    lblid.Text = dgv1.CurrentRow.Cells("colsid").Value
                    txtNarr.Text = dgv1.CurrentRow.Cells("colNarration").Value
                    txtrecno.Text = dgv1.CurrentRow.Cells("colInvoiceNo").Value
                    ' The mode text must match the stored value exactly, so each branch below
                    ' compares against the literal strings saved with the row.
                    If dgv1.CurrentRow.Cells("colmode").Value = "Cash" Then
                        rb1.Checked = True
                        txtPayment.Text = Math.Round(dgv1.CurrentRow.Cells("colPayment1").Value, 2)
                        txtcamt.Text = 0
                        txtbank.Text = ""
                        txtcno.Text = ""
                        ' The txtmod fields receive a separate copy of the row's stored payment,
                        ' cheque amount, account and cheque number, apart from the editable fields
                        ' above.
                        txtmodpamt.Text = Math.Round(dgv1.CurrentRow.Cells("colPayment1").Value, 2)
                        txtmodchamt.Text = Math.Round(dgv1.CurrentRow.Cells("colcamt").Value, 2)
                        txtmodacno.Text = dgv1.CurrentRow.Cells("colaccno").Value
                        txtcheque.Text = dgv1.CurrentRow.Cells("colchno").Value
                        btnmodify.Enabled = True
                        Dim dt, dt1 As New DataTable
                        dt1 = getcashinhand(com.fetch_company)
                        ' Cash in hand is the first cell of getcashinhand for the current company,
                        ' rounded to a whole number with banker's rounding, e.g. 1234.5 becomes
                        ' 1234 and 1235.5 becomes 1236.
                        txtcashbal.Text = Math.Round(dt1.Rows(0)(0))
                    ElseIf dgv1.CurrentRow.Cells("colmode").Value = "Checque thru bank" Then
                        rb2.Checked = True
                        txtbank.Text = ""
                        txtbranch.Text = ""
                        txtaccno.Text = ""
                        txtPayment.Text = 0
                        txtcamt.Text = Math.Round(dgv1.CurrentRow.Cells("colcamt").Value, 2)
                        txtbank.Text = dgv1.CurrentRow.Cells("colbank").Value
                        txtbranch.Text = dgv1.CurrentRow.Cells("colbranch").Value
                        txtaccno.Text = dgv1.CurrentRow.Cells("colaccno").Value
                        txtcno.Text = dgv1.CurrentRow.Cells("colchno").Value
                        dtpcdate.Value = dgv1.CurrentRow.Cells("colchdate").Value
                        txtmodpamt.Text = Math.Round(dgv1.CurrentRow.Cells("colPayment1").Value, 2)
                        txtmodchamt.Text = Math.Round(dgv1.CurrentRow.Cells("colcamt").Value, 2)
                        txtmodacno.Text = dgv1.CurrentRow.Cells("colaccno").Value
                        txtcheque.Text = dgv1.CurrentRow.Cells("colchno").Value

                        txtNarr.Text = dgv1.CurrentRow.Cells("colNarration").Value
                        txtRefNo.Text = dgv1.CurrentRow.Cells("colRefNo").Value
                        Dim dt, dt1 As New DataTable
                        dt = getbal_dupe(txtbank.Text, txtbranch.Text, txtaccno.Text)
                        ' The bank balance is the first cell returned by getbal_dupe for this
                        ' bank, branch and account, shown without rounding.
                        txtcbal.Text = dt.Rows(0)(0)
                        Dim chst As String = getchequestatus(txtbank.Text.Trim, txtbranch.Text.Trim, txtaccno.Text.Trim, txtcno.Text.Trim)
                        Dim canst As String = getcancelstatus(txtbank.Text.Trim, txtbranch.Text.Trim, txtaccno.Text.Trim, txtcno.Text.Trim)
                        ' The passed-cheque status is checked before the cancelled status, so a
                        ' cheque that is both gets the passed message. Either case locks the
                        ' cheque fields, disables modify and exits before the colsstate check
                        ' below.
                        If chst = "True" Then
                            MsgBox("Passed cheque amount can't be modified!")
                            txtcamt.Enabled = False
                            txtcno.Enabled = False
                            txtbank.Enabled = False
                            txtbranch.Enabled = False
                            txtaccno.Enabled = False
                            GroupBox5.Enabled = False
                            btnmodify.Enabled = False
                            Exit Sub
                        ElseIf canst = "True" Then
                            MsgBox("cancelled cheque amount can't be modified!")
                            txtcamt.Enabled = False
                            txtcno.Enabled = False
                            txtbank.Enabled = False
                            txtbranch.Enabled = False
                            txtaccno.Enabled = False
                            GroupBox5.Enabled = False
                            btnmodify.Enabled = False
                            Exit Sub
                        Else
                            btnmodify.Enabled = True
                            txtcamt.Enabled = True
                            txtcno.Enabled = True
                            txtbank.Enabled = True
                            txtbranch.Enabled = True
                            txtaccno.Enabled = True
                            GroupBox5.Enabled = True
                        End If

                    ElseIf dgv1.CurrentRow.Cells("colmode").Value = "Cash thru bank" Then
                        ' Cash through bank fills both the cash-in-hand and bank balances, and it
                        ' is the only mode that also fills txtmodchno.
                        rb3.Checked = True
                        txtPayment.Text = ""
                        txtbank.Text = ""
                        txtbranch.Text = ""
                        txtaccno.Text = ""
                        txtcamt.Text = Math.Round(dgv1.CurrentRow.Cells("colcamt").Value, 2)
                        txtbank.Text = dgv1.CurrentRow.Cells("colbank").Value
                        txtbranch.Text = dgv1.CurrentRow.Cells("colbranch").Value
                        txtaccno.Text = dgv1.CurrentRow.Cells("colaccno").Value
                        txtcno.Text = dgv1.CurrentRow.Cells("colchno").Value
                        txtmodpamt.Text = Math.Round(dgv1.CurrentRow.Cells("colPayment1").Value, 2)
                        txtmodchamt.Text = Math.Round(dgv1.CurrentRow.Cells("colcamt").Value, 2)
                        txtmodacno.Text = dgv1.CurrentRow.Cells("colaccno").Value
                        txtmodchno.Text = dgv1.CurrentRow.Cells("colchno").Value
                        txtcheque.Text = dgv1.CurrentRow.Cells("colchno").Value
                        txtNarr.Text = dgv1.CurrentRow.Cells("colNarration").Value
                        txtRefNo.Text = dgv1.CurrentRow.Cells("colRefNo").Value
                        btnmodify.Enabled = True
                        Dim dt, dt1 As New DataTable
                        dt1 = getcashinhand(com.fetch_company)
                        txtcashbal.Text = Math.Round(dt1.Rows(0)(0))
                        dt = getbal_dupe(txtbank.Text, txtbranch.Text, txtaccno.Text)
                        txtcbal.Text = dt.Rows(0)(0)
                    ElseIf dgv1.CurrentRow.Cells("colmode").Value = "Both" Then
                        ' In the combined mode, a cheque number of exactly "Nil" or "nill" means
                        ' no cheque was given. That row takes the rb6 path, with no cheque status
                        ' check and no balances loaded.
                        rb4.Checked = True
                        If dgv1.CurrentRow.Cells("colchno").Value = "Nil" Or dgv1.CurrentRow.Cells("colchno").Value = "nill" Then
                            rb5.Checked = False
                            rb6.Checked = True
                            txtcno.Text = dgv1.CurrentRow.Cells("colchno").Value
                            txtPayment.Text = Math.Round(dgv1.CurrentRow.Cells("colPayment1").Value, 2)
                            txtcamt.Text = Math.Round(dgv1.CurrentRow.Cells("colcamt").Value, 2)
                            txtbank.Text = dgv1.CurrentRow.Cells("colbank").Value
                            txtbranch.Text = dgv1.CurrentRow.Cells("colbranch").Value
                            txtaccno.Text = dgv1.CurrentRow.Cells("colaccno").Value
                            txtmodpamt.Text = Math.Round(dgv1.CurrentRow.Cells("colPayment1").Value, 2)
                            txtmodchamt.Text = Math.Round(dgv1.CurrentRow.Cells("colcamt").Value, 2)
                            txtmodacno.Text = dgv1.CurrentRow.Cells("colaccno").Value
                            txtcheque.Text = dgv1.CurrentRow.Cells("colchno").Value
                            txtNarr.Text = dgv1.CurrentRow.Cells("colNarration").Value
                            txtRefNo.Text = dgv1.CurrentRow.Cells("colRefNo").Value
                        Else
                            rb5.Checked = True
                            txtcno.Text = dgv1.CurrentRow.Cells("colchno").Value
                            dtpcdate.Value = dgv1.CurrentRow.Cells("colchdate").Value
                            txtPayment.Text = Math.Round(dgv1.CurrentRow.Cells("colPayment1").Value, 2)
                            txtcamt.Text = Math.Round(dgv1.CurrentRow.Cells("colcamt").Value, 2)
                            txtbank.Text = dgv1.CurrentRow.Cells("colbank").Value
                            txtbranch.Text = dgv1.CurrentRow.Cells("colbranch").Value
                            txtaccno.Text = dgv1.CurrentRow.Cells("colaccno").Value
                            txtmodpamt.Text = Math.Round(dgv1.CurrentRow.Cells("colPayment1").Value, 2)
                            txtmodchamt.Text = Math.Round(dgv1.CurrentRow.Cells("colcamt").Value, 2)
                            txtmodacno.Text = dgv1.CurrentRow.Cells("colaccno").Value
                            txtcheque.Text = dgv1.CurrentRow.Cells("colchno").Value
                            txtNarr.Text = dgv1.CurrentRow.Cells("colNarration").Value
                            txtRefNo.Text = dgv1.CurrentRow.Cells("colRefNo").Value
                            ' Here canst holds getchequestatus and chst holds getcancelstatus, so
                            ' the first test below is the passed-cheque case.
                            Dim canst As String = getchequestatus(txtbank.Text.Trim, txtbranch.Text.Trim, txtaccno.Text.Trim, txtcno.Text.Trim)
                            Dim chst As String = getcancelstatus(txtbank.Text.Trim, txtbranch.Text.Trim, txtaccno.Text.Trim, txtcno.Text.Trim)
                            If canst = "True" Then
                                MsgBox("Passed cheque amount can't be modified!")
                                txtcamt.Enabled = False
                                txtcno.Enabled = False
                                txtbank.Enabled = False
                                txtbranch.Enabled = False
                                txtaccno.Enabled = False
                                GroupBox5.Enabled = False
                                ' Exiting here leaves btnmodify as it was and skips the colsstate
                                ' check.
                                Exit Sub
                            ElseIf chst = "True" Then
                                MsgBox("cancelled cheque amount can't be modified!")
                                txtcamt.Enabled = False
                                txtcno.Enabled = False
                                txtbank.Enabled = False
                                txtbranch.Enabled = False
                                txtaccno.Enabled = False
                                GroupBox5.Enabled = False
                                ' In this cancelled-cheque case modify is set enabled before the
                                ' exit, and the colsstate check below is skipped.
                                btnmodify.Enabled = True
                                Exit Sub
                            Else
                                txtcamt.Enabled = True
                                txtcno.Enabled = True
                                txtbank.Enabled = True
                                txtbranch.Enabled = True
                                txtaccno.Enabled = True
                                GroupBox5.Enabled = True
                                btnmodify.Enabled = True
                            End If
                            Dim dt, dt1 As New DataTable
                            dt1 = getcashinhand(com.fetch_company)
                            txtcashbal.Text = Math.Round(dt1.Rows(0)(0))
                            dt = getbal_dupe(txtbank.Text, txtbranch.Text, txtaccno.Text)
                            txtcbal.Text = dt.Rows(0)(0)
                            ' txtoeid is filled only on this cheque path, from getoeid for the
                            ' selected row's id in lblid.
                            txtoeid.Text = getoeid(lblid.Text.Trim)
                        End If
                        ' Runs after either combined-mode sub-branch that did not exit. A passed
                        ' cheque enables modify here, but the colsstate test further down sets the
                        ' final state.
                        Dim chsta As String = getchequestatus(txtbank.Text.Trim, txtbranch.Text.Trim, txtaccno.Text.Trim, txtcno.Text.Trim)
                        If chsta = "True" Then
                            btnmodify.Enabled = True
                        End If
                    End If

                End If
                ' The actual amount is cheque amount plus cash payment plus the total balance box,
                ' each through Val so that non-numeric text counts as 0. For example, 500 + 1500 +
                ' 2000 gives 4000.
                txtactual.Text = Val(dgv1.CurrentRow.Cells("colcamt").Value) + Val(dgv1.CurrentRow.Cells("colPayment1").Value) + Val(txttotalbal.Text)
                ' Whenever the handler reaches this point, the modify button ends up enabled only
                ' if the row's colsstate reads "True". This overrides the choices made in the mode
                ' branches above.
                If dgv1.CurrentRow.Cells("colsstate").Value = "True" Then
                    btnmodify.Enabled = True
                Else
                    btnmodify.Enabled = False
                End If
            ElseIf dgv1.Columns(e.ColumnIndex).Name = "conbtnprint" Then
                ' The print column applies the same colsid of 0 rule as selection and refuses to
                ' print non-sales rows.
                If dgv1.CurrentRow.Cells("colsid").Value = 0 Then
                    MsgBox("You don't have permission ,it's not a sales account transaction")
                    Exit Sub
                Else
                    Dim dt, dt1 As New DataTable
                    ' The code uses company details columns 0, 1, 3 and 4 for name, address,
                    ' mobile and email in the receipt header.
                    dt = co.fetchcompanydetails()

                    Dim crs As ReportDocument
                    crs = New receipt_for_all
                    ' The Finally block closes and disposes the report even when paper lookup or
                    ' printing throws.
                    Try
                    Dim ispaper As Integer
                    Dim PS As Integer
                    ' On Windows NT the custom receipt paper size is first added to the default
                    ' printer. Any failure there is swallowed, so the lookup below simply finds it
                    ' or not.
                    If PlatformID.Win32NT = Environment.OSVersion.Platform Then
                        Try
                            AddCustomPaperSizeToDefaultPrinter("ZENROTOR 104mm * Receipt Length", 170, 95)
                        Catch ex As Exception

                        End Try
                        Dim pd As New Drawing.Printing.PrintDocument()
                        Dim a4S = 0

                        For a4S = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                            If pd.PrinterSettings.PaperSizes(a4S).PaperName = "ZENROTOR 104mm * Receipt Length" Then
                                ' The paper kind is read from PaperSize's non-public kind field
                                ' through reflection, giving the integer paper id that is assigned
                                ' to the report's PaperSize.
                                ispaper = pd.PrinterSettings.PaperSizes(a4S).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes(a4S))
                                Exit For
                            End If
                        Next
                    Else
                        Dim pd As New System.Drawing.Printing.PrintDocument()
                        For PS = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                            ' On other platforms the code looks for an existing paper named
                            ' "5.83x3.94in" instead of registering one.
                            If pd.PrinterSettings.PaperSizes(PS).PaperName = "5.83x3.94in" Then
                                ispaper = pd.PrinterSettings.PaperSizes(PS).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes(PS))
                                Exit For
                            End If
                        Next
                    End If
                    ' If no matching paper name was found, ispaper keeps its default of 0.
                    crs.PrintOptions.PaperSize = ispaper
                    Dim ts As TextObject
                    ' The company name and address line are set only when company details returned
                    ' a row; otherwise the report keeps its designed text.
                    If dt.Rows.Count > 0 Then
                        Dim txt As CrystalDecisions.CrystalReports.Engine.TextObject
                        txt = crs.ReportDefinition.Sections(1).ReportObjects("txtcompany")
                        txt.Text = dt.Rows(0)(0)
                        Dim txt1 As CrystalDecisions.CrystalReports.Engine.TextObject
                        txt1 = crs.ReportDefinition.Sections(1).ReportObjects("txtaddress")
                        txt1.Text = dt.Rows(0)(1) & ", Email: " & dt.Rows(0)(4) & ", Mob: " & dt.Rows(0)(3)
                    End If
                    ' Every text object is looked up by name in section 1 of the report, so
                    ' renaming an object in the report breaks the lookup here.
                    ts = crs.ReportDefinition.Sections(1).ReportObjects("txtbill")
                    ts.Text = "Receipt No: " & dgv1.CurrentRow.Cells("colInvoiceNo").Value

                    ts = crs.ReportDefinition.Sections(1).ReportObjects("txtdate")
                    ts.Text = "Date : " & dgv1.CurrentRow.Cells("colPaydate1").Value

                    ts = crs.ReportDefinition.Sections(1).ReportObjects("txtname")
                    ts.Text = cbodistributer.Text.Trim
                    ts = crs.ReportDefinition.Sections(1).ReportObjects("txthead")
                    ts.Text = "Sales Receipt"

                    ts = crs.ReportDefinition.Sections(1).ReportObjects("txtamtwords")
                    ' The amount in words is the sum of cash payment and cheque amount. For
                    ' example, 1500 + 500 passes 2000 to ConvertNumberToWords, and " Only/-" is
                    ' appended.
                    ts.Text = Num.ConvertNumberToWords((Val(dgv1.CurrentRow.Cells("colPayment1").Value) + Val(dgv1.CurrentRow.Cells("colcamt").Value))) + " Only/-"
                    ts = crs.ReportDefinition.Sections(1).ReportObjects("txtamt")
                    ' Here the numeric sum is added first and then concatenated, giving text such
                    ' as "2000/-".
                    ts.Text = Val(dgv1.CurrentRow.Cells("colPayment1").Value) + Val(dgv1.CurrentRow.Cells("colcamt").Value) & "/-"
                    ts = crs.ReportDefinition.Sections(1).ReportObjects("txtnarr")
                    ts.Text = dgv1.CurrentRow.Cells("colNarration").Value

                    ts = crs.ReportDefinition.Sections(1).ReportObjects("txtdue")
                    ' The due amount printed is the form's current total balance box, not a value
                    ' stored on the row.
                    ts.Text = txttotalbal.Text.Trim
                    ' This prints one copy, uncollated, of page 1 only, to the report's printer.
                    crs.PrintToPrinter(1, False, 1, 1)
                    crs.Refresh()
                    Finally
                        crs.Close()
                        crs.Dispose()
                    End Try
                End If
            End If
        Catch ex As InvalidCastException
            MsgBox("You don't have permission ,it's not a sales account transaction")
        End Try

    End Sub
End Class
