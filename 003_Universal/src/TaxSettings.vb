Imports System.Data.SqlClient

''' <summary>
''' The tax and cess rates of a financial year (TAXSETTINGS). The year is kept as the entries
''' keep their fina_year: its first and last day joined by "/".
''' </summary>
Public Class TaxSettings
    Dim con As New connection
    Dim fc As New Finantialclass
    Dim years As DataTable

    Private Sub TaxSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        years = fc.fetch_allfina_year
        cmbYear.Items.Clear()
        For i As Integer = 0 To years.Rows.Count - 1
            cmbYear.Items.Add(CDate(years.Rows(i)(0)).ToShortDateString & " - " & CDate(years.Rows(i)(1)).ToShortDateString)
        Next
        ' The current year comes up first.
        Dim cur As DataTable = fc.fetch_fina_year
        For i As Integer = 0 To years.Rows.Count - 1
            If cur.Rows.Count > 0 Then
                If years.Rows(i)(0) = cur.Rows(0)(0) And years.Rows(i)(1) = cur.Rows(0)(1) Then cmbYear.SelectedIndex = i
            End If
        Next
        ClearForm()
    End Sub

    Private Sub TaxSettings_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Function fyear() As String
        Return years.Rows(cmbYear.SelectedIndex)(0) & "/" & years.Rows(cmbYear.SelectedIndex)(1)
    End Function

    Private Sub ClearForm()
        txtTax.Text = ""
        txtCess.Text = ""
        dgv.Rows.Clear()
        If cmbYear.SelectedIndex < 0 Then Exit Sub
        Dim dt As DataTable = FetchRates(fyear)
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add(dt.Rows(i)("slno"), dt.Rows(i)("tax"), dt.Rows(i)("cess"))
        Next
        txtTax.Focus()
    End Sub

    Public Function FetchRates(ByVal fyear As String) As DataTable
        Dim da As New SqlDataAdapter("select slno, tax, cess from TAXSETTINGS where status=0 and fyear=@fyear order by tax", con.dupcon)
        da.SelectCommand.Parameters.Add("@fyear", SqlDbType.VarChar, 500).Value = fyear
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Adds a rate to the year; a tax % the year already has gets the new cess instead.
    ''' </summary>
    Public Function SaveRate(ByVal fyear As String, ByVal tax As Double, ByVal cess As Double) As Integer
        Dim cmd As New SqlCommand("update TAXSETTINGS set cess=@cess where status=0 and fyear=@fyear and tax=@tax", con.dupcon)
        cmd.Parameters.Add("@fyear", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@tax", SqlDbType.Float).Value = tax
        cmd.Parameters.Add("@cess", SqlDbType.Float).Value = cess
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        If i = 0 Then
            cmd.CommandText = "insert into TAXSETTINGS(fyear,tax,cess,fina_year) values(@fyear,@tax,@cess,@fyear)"
            i = cmd.ExecuteNonQuery
        End If
        con.dupcon.Close()
        Return i
    End Function

    Public Function DeleteRate(ByVal slno As Long) As Integer
        Dim cmd As New SqlCommand("update TAXSETTINGS set status=1 where slno=@slno", con.dupcon)
        cmd.Parameters.Add("@slno", SqlDbType.BigInt).Value = slno
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    Private Sub cmbYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbYear.SelectedIndexChanged
        ClearForm()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If cmbYear.SelectedIndex < 0 Then
            MsgBox("Please select the financial year", MsgBoxStyle.Information)
            cmbYear.Focus()
            Exit Sub
        End If
        If txtTax.Text.Trim = "" Then
            MsgBox("Please enter the tax %", MsgBoxStyle.Information)
            txtTax.Focus()
            Exit Sub
        End If
        If SaveRate(fyear, Val(txtTax.Text), Val(txtCess.Text)) > 0 Then
            MsgBox("Saved Successfully", MsgBoxStyle.Information)
            ClearForm()
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If dgv.CurrentRow Is Nothing Then
            MsgBox("Please select the rate", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Do you want to delete tax " & dgv.CurrentRow.Cells("colTax").Value & "% ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If DeleteRate(dgv.CurrentRow.Cells("colSlno").Value) > 0 Then
                MsgBox("Deleted Successfully", MsgBoxStyle.Information)
                ClearForm()
            End If
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearForm()
    End Sub

    Private Sub dgv_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        txtTax.Text = dgv.Rows(e.RowIndex).Cells("colTax").Value
        txtCess.Text = dgv.Rows(e.RowIndex).Cells("colCess").Value
    End Sub
End Class
