' Saves the printer layout and print options for a company from a settings form. The save handler
' checks that at least one form type is ticked. For each ticked type it checks the paper width and
' four margins, then passes them to that type's width and margin update methods. When the last
' such pair of calls both return positive results, one SQL update writes the shared print options
' to companymaster for the current company, and the form reloads through FetchSettings. A second
' button hands over to the company settings form, and a checkbox handler enables or disables the
' Form8E inputs.
Imports System.Data.SqlClient
Partial Public Class PrinterSettingsNew
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Save Setting"
    ''' <summary>
    ''' Validation failures for one form type show a message and move focus, but the handler does
    ''' not exit. It goes on to check the remaining ticked types, so several messages can appear in
    ''' one click.
    ''' </summary>
    Private Sub bntset_Click(sender As System.Object, e As System.EventArgs) Handles bntset.Click
        ' All six form checkboxes must be unticked for the handler to stop here. Ticking any one
        ' of them lets processing continue.
        If cboForm8.Checked = False And cboForm8b.Checked = False And cboForm8d.Checked = False And cboFormH.Checked = False And cbxEstimate.Checked = False And cboForm8E.Checked = False Then
            MsgBox("Please select a form type to set printer settings", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' s8 and m8 start at 0. Each form type that passes validation overwrites them, so they
        ' hold the results of the last passing type in this order: Form8, Form8b, Form8d, FormH,
        ' Form8E, Estimate.
        Dim s8 As Integer
        Dim m8 As Integer
        ' The checks run in a fixed order (width, top, bottom, left, right), and only the first
        ' failing field is reported. Width only has to be non-blank, while the margins must pass
        ' IsNumeric. For example, "10" and "2.5" pass, but blank or "abc" fail.
        If cboForm8.Checked Then
            If cbowidth8.Text.Trim = "" Then
                MsgBox("please select paper width of form8", MsgBoxStyle.Information, "width")
                cbowidth8.Focus()
            ElseIf Not IsNumeric(txttop8.Text) Then
                MsgBox("please select Top Margin of form8", MsgBoxStyle.Information, "width")
                txttop8.Focus()
            ElseIf Not IsNumeric(txtBottom8.Text) Then
                MsgBox("please select Bottom Margin of form8", MsgBoxStyle.Information, "width")
                txtBottom8.Focus()
            ElseIf Not IsNumeric(txtLeft8.Text) Then
                MsgBox("please select Left Margin of form8", MsgBoxStyle.Information, "width")
                txtLeft8.Focus()
            ElseIf Not IsNumeric(txtRight8.Text) Then
                MsgBox("please select Right Margin of form8", MsgBoxStyle.Information, "width")
                txtRight8.Focus()
            Else
                ' Margins are passed as top, left, right, bottom, which is not the order they were
                ' validated in. The last argument is the form key string.
                s8 = Me.updatecompanymaster8(cbowidth8.Text.Trim)
                m8 = Me.updatecompanymastermargin8(txttop8.Text.Trim, txtLeft8.Text.Trim, txtRight8.Text.Trim, txtBottom8.Text.Trim, "Form8")
            End If
        End If

        ' Same check-and-save sequence as Form8, using the 8b controls and the "Form8b" key.
        If cboForm8b.Checked = True Then
            If cbowidth8b.Text.Trim = "" Then
                MsgBox("please select paper width of form8b", MsgBoxStyle.Information, "width")
                cbowidth8b.Focus()
            ElseIf Not IsNumeric(txttop8b.Text) Then
                MsgBox("please select Top Margin of form8b", MsgBoxStyle.Information, "Top")
                txttop8b.Focus()
            ElseIf Not IsNumeric(txtBottom8b.Text) Then
                MsgBox("please select Bottom Margin of form8b", MsgBoxStyle.Information, "Bottom")
                txtBottom8b.Focus()
            ElseIf Not IsNumeric(txtLeft8b.Text) Then
                MsgBox("please select Left Margin of form8b", MsgBoxStyle.Information, "Left")
                txtLeft8b.Focus()
            ElseIf Not IsNumeric(txtRight8b.Text) Then
                MsgBox("please select Right Margin of form8b", MsgBoxStyle.Information, "Right")
                txtRight8b.Focus()
            Else
                s8 = Me.updatecompanymaster8b(cbowidth8b.Text.Trim)
                m8 = Me.updatecompanymastermargin8b(txttop8b.Text.Trim, txtLeft8b.Text.Trim, txtRight8b.Text.Trim, txtBottom8b.Text.Trim, "Form8b")
            End If
        End If

        ' Same sequence for Form8d, with its own controls and the "Form8d" key.
        If cboForm8d.Checked = True Then
            If cbowidth8d.Text.Trim = "" Then
                MsgBox("please select paper width of form8d", MsgBoxStyle.Information, "width")
                cbowidth8d.Focus()
            ElseIf Not IsNumeric(txttop8d.Text) Then
                MsgBox("please select Top Margin of form8d", MsgBoxStyle.Information, "Top")
                txttop8d.Focus()
            ElseIf Not IsNumeric(txtBottom8d.Text) Then
                MsgBox("please select Bottom Margin of form8d", MsgBoxStyle.Information, "Bottom")
                txtBottom8d.Focus()
            ElseIf Not IsNumeric(txtLeft8d.Text) Then
                MsgBox("please select Left Margin of form8d", MsgBoxStyle.Information, "Left")
                txtLeft8d.Focus()
            ElseIf Not IsNumeric(txtRight8d.Text) Then
                MsgBox("please select Right Margin of form8d", MsgBoxStyle.Information, "Right")
                txtRight8d.Focus()
            Else
                s8 = Me.updatecompanymaster8d(cbowidth8d.Text.Trim)
                m8 = Me.updatecompanymastermargin8d(txttop8d.Text.Trim, txtLeft8d.Text.Trim, txtRight8d.Text.Trim, txtBottom8d.Text.Trim, "Form8d")
            End If
        End If

        ' Same sequence for FormH. Its margin boxes use the 8h suffix, but its width box is
        ' cbowidthH.
        If cboFormH.Checked = True Then
            If cbowidthH.Text.Trim = "" Then
                MsgBox("please select paper width of formH", MsgBoxStyle.Information, "width")
                cbowidthH.Focus()
            ElseIf Not IsNumeric(txttop8h.Text) Then
                MsgBox("please select Top Margin of formH", MsgBoxStyle.Information, "Top")
                txttop8h.Focus()
            ElseIf Not IsNumeric(txtBottom8h.Text) Then
                MsgBox("please select Bottom Margin of formH", MsgBoxStyle.Information, "Bottom")
                txtBottom8h.Focus()
            ElseIf Not IsNumeric(txtLeft8h.Text) Then
                MsgBox("please select Left Margin of formH", MsgBoxStyle.Information, "Left")
                txtLeft8h.Focus()
            ElseIf Not IsNumeric(txtRight8h.Text) Then
                MsgBox("please select Right Margin of formH", MsgBoxStyle.Information, "Right")
                txtRight8h.Focus()
            Else
                s8 = Me.updatecompanymaster8h(cbowidthH.Text.Trim)
                m8 = Me.updatecompanymastermargin8h(txttop8h.Text.Trim, txtLeft8h.Text.Trim, txtRight8h.Text.Trim, txtBottom8h.Text.Trim, "FormH")
            End If
        End If

        ' The Form8E block reuses the FormH wording in its messages, but it reads the 8E controls
        ' and saves under the "Form8E" key.
        If cboForm8E.Checked = True Then
            If cbowidth8E.Text.Trim = "" Then
                MsgBox("please select paper width of formH", MsgBoxStyle.Information, "width")
                cbowidth8E.Focus()
            ElseIf Not IsNumeric(txttop8E.Text) Then
                MsgBox("please select Top Margin of formH", MsgBoxStyle.Information, "Top")
                txttop8E.Focus()
            ElseIf Not IsNumeric(txtBottom8E.Text) Then
                MsgBox("please select Bottom Margin of formH", MsgBoxStyle.Information, "Bottom")
                txtBottom8E.Focus()
            ElseIf Not IsNumeric(txtLeft8e.Text) Then
                MsgBox("please select Left Margin of formH", MsgBoxStyle.Information, "Left")
                txtLeft8e.Focus()
            ElseIf Not IsNumeric(txtRight8e.Text) Then
                MsgBox("please select Right Margin of formH", MsgBoxStyle.Information, "Right")
                txtRight8e.Focus()
            Else
                s8 = Me.updatecompanymaster8e(cbowidth8E.Text.Trim)
                m8 = Me.updatecompanymastermargin8e(txttop8E.Text.Trim, txtLeft8e.Text.Trim, txtRight8e.Text.Trim, txtBottom8E.Text.Trim, "Form8E")
            End If
        End If

        ' The Estimate block also shows the FormH message text, but it validates the Est controls
        ' and saves under the "Estimate" key.
        If cbxEstimate.Checked = True Then
            If cbowidthEst.Text.Trim = "" Then
                MsgBox("please select paper width of formH", MsgBoxStyle.Information, "width")
                cbowidthEst.Focus()
            ElseIf Not IsNumeric(txttop8Est.Text) Then
                MsgBox("please select Top Margin of formH", MsgBoxStyle.Information, "Top")
                txttop8Est.Focus()
            ElseIf Not IsNumeric(txtBottom8Est.Text) Then
                MsgBox("please select Bottom Margin of formH", MsgBoxStyle.Information, "Bottom")
                txtBottom8Est.Focus()
            ElseIf Not IsNumeric(txtLeftEst.Text) Then
                MsgBox("please select Left Margin of formH", MsgBoxStyle.Information, "Left")
                txtLeftEst.Focus()
            ElseIf Not IsNumeric(txtRightEst.Text) Then
                MsgBox("please select Right Margin of formH", MsgBoxStyle.Information, "Right")
                txtRightEst.Focus()
            Else
                s8 = Me.updatecompanymasterest(cbowidthEst.Text.Trim)
                m8 = Me.updatecompanymastermarginest(txttop8Est.Text.Trim, txtLeftEst.Text.Trim, txtRightEst.Text.Trim, txtBottom8Est.Text.Trim, "Estimate")
            End If
        End If

        ' Both values come from the last form type that passed validation. If no ticked type
        ' passed, both stay 0, so the companymaster update, the success message and the reload are
        ' all skipped. Because And is used, both sides are evaluated, and both results must be
        ' above 0.
        If s8 > 0 And m8 > 0 Then
            ' A single statement writes all the general print options. The WHERE clause limits it
            ' to the row whose company matches the current company.
            Dim cmd As New SqlCommand("update companymaster set  cashCredit_in_Print=@cashCredit_in_Print,addPrefix_In_print=@addPrefix_In_print,for_companyname=@for_companyname, roundto_one=@roundto_one,ws_tprint=@ws_tprint,minimize_roundoff=@minimize_roundoff,tax_blw_print=@tax_blw_print,group_by_print=@group_by_print, ISFORPARLOUR=@ISFORPARLOUR, adv_print=@adv_print,simple_qtn=@simple_qtn,no_of_copies=@copies,taxinvoicetype=@ctype,onlineorder=@onlineorder,inc_tax_service=@inc_tax_service,pdfprint=@pdfprint,fina_year=@fina_year where company=@company ", con1.dupcon)
            ' The row is chosen by the value com.fetch_company returns.
            cmd.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = com.fetch_company
            ' The YES/NO combos become bit values here. Only the exact text "YES" stores True, and
            ' any other text, including blank, stores False. The same rule applies to the next
            ' three parameters.
            cmd.Parameters.Add("@cashCredit_in_Print", SqlDbType.Bit).Value = IIf(cmbCash.Text = "YES", True, False)
            cmd.Parameters.Add("@addPrefix_In_print", SqlDbType.Bit).Value = IIf(cmbPrefix.Text = "YES", True, False)
            cmd.Parameters.Add("@for_companyname", SqlDbType.Bit).Value = IIf(cmbForName.Text = "YES", True, False)
            cmd.Parameters.Add("@roundto_one", SqlDbType.Bit).Value = IIf(cmbRound.Text = "YES", True, False)
            cmd.Parameters.Add("@ws_tprint", SqlDbType.VarChar, 100).Value = cbowp_tprint.Text
            cmd.Parameters.Add("@minimize_roundoff", SqlDbType.VarChar, 100).Value = cbominroundoff.Text
            cmd.Parameters.Add("@tax_blw_print", SqlDbType.VarChar, 100).Value = cmbtax_below.Text
            cmd.Parameters.Add("@group_by_print", SqlDbType.VarChar, 100).Value = cmbgrp.Text
            ' The selected index, not the text, goes into a bit column, so index 0 is stored as
            ' false and index 1 as true.
            cmd.Parameters.Add("@ISFORPARLOUR", SqlDbType.Bit).Value = cmbSrvPrint.SelectedIndex
            cmd.Parameters.Add("@adv_print", SqlDbType.VarChar, 50).Value = cmbAdvanced.Text
            cmd.Parameters.Add("@simple_qtn", SqlDbType.VarChar, 50).Value = cmbQtnMrp.Text
            ' The combo text is given to an Int parameter, so it has to convert to an integer when
            ' the command executes. For example, "2" works, but blank or "two" does not.
            cmd.Parameters.Add("@copies", SqlDbType.Int).Value = cmbcopies.Text
            cmd.Parameters.Add("@ctype", SqlDbType.VarChar, 250).Value = cmbctype.Text
            cmd.Parameters.Add("@onlineorder", SqlDbType.VarChar, 250).Value = cmbonline.Text
            cmd.Parameters.Add("@inc_tax_service", SqlDbType.VarChar, 250).Value = cmbinc_tax.Text
            cmd.Parameters.Add("@pdfprint", SqlDbType.VarChar, 250).Value = cbopdf.Text
            ' The fina_year column is filled from the printer name box, trimmed and uppercased.
            ' For example, " main " is stored as "MAIN".
            cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 250).Value = txtPrinterName.Text.Trim.ToUpper
            ' The connection is shared through con1 and is opened only when it is closed. It is
            ' not closed again afterwards.
            If con1.dupcon.State = ConnectionState.Closed Then con1.dupcon.Open()
            cmd.ExecuteNonQuery()
            MsgBox("Printer settings done successfully")
            ' Reloading pulls the saved values back into the controls after the success message.
            FetchSettings()
        End If
    End Sub

    ''' <summary>
    ''' Moves on to the company settings form and closes this one. No settings are saved here.
    ''' </summary>
    Private Sub btnNext_Click(sender As System.Object, e As System.EventArgs) Handles btnNext.Click

        CompanySettings.Show()
        CompanySettings.StartPosition = FormStartPosition.CenterScreen
        Me.Close()
    End Sub
#End Region

    ''' <summary>
    ''' Ticking Form8E enables its width box and four margin boxes, and unticking disables all five.
    ''' The save handler reads these controls only when the box is ticked.
    ''' </summary>
    Private Sub cboForm8E_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboForm8E.CheckedChanged
        If cboForm8E.Checked = True Then
            cbowidth8E.Enabled = True
            txttop8E.Enabled = True
            txtBottom8E.Enabled = True
            txtLeft8e.Enabled = True
            txtRight8e.Enabled = True

        Else
            cbowidth8E.Enabled = False
            txttop8E.Enabled = False
            txtBottom8E.Enabled = False
            txtLeft8e.Enabled = False
            txtRight8e.Enabled = False

        End If
    End Sub


End Class
