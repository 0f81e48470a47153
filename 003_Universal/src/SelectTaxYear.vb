''' <summary>
''' Picks the financial year the company works in: the current year (FINANCIALYEARSETTINGS
''' state=1) whose dates make the fina_year of the entries, with the tax rates set for it.
''' </summary>
Public Class SelectTaxYear
    Dim fc As New Finantialclass
    Dim fy As New Financialyear_settings
    Dim ts As New TaxSettings
    Dim years As DataTable

    Private Sub SelectTaxYear_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        years = fc.fetch_allfina_year
        cmbYear.Items.Clear()
        For i As Integer = 0 To years.Rows.Count - 1
            cmbYear.Items.Add(CDate(years.Rows(i)(0)).ToShortDateString & " - " & CDate(years.Rows(i)(1)).ToShortDateString)
        Next
        ShowCurrent()
    End Sub

    Private Sub SelectTaxYear_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub ShowCurrent()
        Dim cur As DataTable = fc.fetch_fina_year
        txtCurrent.Text = ""
        If cur.Rows.Count > 0 Then
            txtCurrent.Text = CDate(cur.Rows(0)(0)).ToShortDateString & " - " & CDate(cur.Rows(0)(1)).ToShortDateString
        End If
    End Sub

    Private Sub cmbYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbYear.SelectedIndexChanged
        If cmbYear.SelectedIndex < 0 Then Exit Sub
        Dim dt As DataTable = ts.FetchRates(years.Rows(cmbYear.SelectedIndex)(0) & "/" & years.Rows(cmbYear.SelectedIndex)(1))
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add(dt.Rows(i)("tax"), dt.Rows(i)("cess"))
        Next
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If cmbYear.SelectedIndex < 0 Then
            MsgBox("Please select the financial year", MsgBoxStyle.Information)
            cmbYear.Focus()
            Exit Sub
        End If
        If fy.SetCurrentYear(years.Rows(cmbYear.SelectedIndex)(0), years.Rows(cmbYear.SelectedIndex)(1)) > 0 Then
            ShowCurrent()
            MsgBox("Current financial year is " & txtCurrent.Text, MsgBoxStyle.Information)
        End If
    End Sub
End Class
