Imports System.Data.SqlClient

''' <summary>
''' The financial years of the company, kept through Finantialclass (FINANCIALYEARSETTINGS).
''' The current year (state=1) is the fina_year that the entries are stamped with; the first
''' year entered becomes the current one, and Select Tax Year changes it later. Next>> carries
''' a new company's setup on to the package activation.
''' </summary>
Public Class Financialyear_settings
    Dim fc As New Finantialclass
    Dim con As New connection
    ''' <summary>
    ''' The slno of the year picked from the grid; 0 while a new year is entered.
    ''' </summary>
    Dim slno As Integer = 0

    Private Sub Financialyear_settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearForm()
    End Sub

    Private Sub Financialyear_settings_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub ClearForm()
        slno = 0
        ' A financial year runs from 1 April to 31 March.
        Dim y As Integer = IIf(Date.Today.Month >= 4, Date.Today.Year, Date.Today.Year - 1)
        dtpFrom.Value = New Date(y, 4, 1)
        dtpTo.Value = New Date(y + 1, 3, 31)
        btnDelete.Enabled = False
        LoadGrid()
    End Sub

    Private Sub LoadGrid()
        Dim dt As DataTable = fc.loadgrid_dup
        Dim cur As DataTable = fc.fetch_fina_year
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim current As String = ""
            If cur.Rows.Count > 0 Then
                If cur.Rows(0)(0) = dt.Rows(i)("fyear") And cur.Rows(0)(1) = dt.Rows(i)("tyear") Then current = "Current"
            End If
            dgv.Rows.Add(dt.Rows(i)("slno"), dt.Rows(i)("fyear"), dt.Rows(i)("tyear"), current)
        Next
    End Sub

    ''' <summary>
    ''' Makes the live year with these dates the current one, and every other year not current.
    ''' </summary>
    Public Function SetCurrentYear(ByVal fyear As Date, ByVal tyear As Date) As Integer
        Dim cmd As New SqlCommand("update FINANCIALYEARSETTINGS set state=case when fyear=@fyear and tyear=@tyear then 1 else 0 end where status=0", con.dupcon)
        cmd.Parameters.Add("@fyear", SqlDbType.DateTime).Value = fyear
        cmd.Parameters.Add("@tyear", SqlDbType.DateTime).Value = tyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Adds a year; when no year is current yet, the new one becomes current. Returns 0 when a
    ''' live year with the same dates exists.
    ''' </summary>
    Public Function AddYear(ByVal fyear As Date, ByVal tyear As Date) As Integer
        If fc.duplication_dup(fyear, tyear) = "Exist" Then Return 0
        Dim i As Integer = fc.insert_dup(fyear, tyear)
        If fc.fetch_fina_year.Rows.Count = 0 Then SetCurrentYear(fyear, tyear)
        Return i
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim fyear As Date = dtpFrom.Value.Date
        Dim tyear As Date = dtpTo.Value.Date
        If tyear <= fyear Then
            MsgBox("The year must end after it starts", MsgBoxStyle.Information)
            dtpTo.Focus()
            Exit Sub
        End If
        If slno = 0 Then
            If AddYear(fyear, tyear) > 0 Then
                MsgBox("Saved Successfully", MsgBoxStyle.Information)
                ClearForm()
            Else
                MsgBox("This financial year already exist", MsgBoxStyle.Information)
            End If
        Else
            If fc.duplication_dup1(fyear, tyear, slno) = "Exist" Then
                MsgBox("This financial year already exist", MsgBoxStyle.Information)
                Exit Sub
            End If
            If fc.modify_dup(fyear, tyear, slno) > 0 Then
                MsgBox("Modified Successfully", MsgBoxStyle.Information)
                ClearForm()
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If dgv.CurrentRow.Cells("colCurrent").Value = "Current" Then
            MsgBox("The current financial year can't be deleted", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Do you want to delete this financial year ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If fc.delete_dup(slno) > 0 Then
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
        With dgv.Rows(e.RowIndex)
            slno = .Cells("colSlno").Value
            dtpFrom.Value = .Cells("colFrom").Value
            dtpTo.Value = .Cells("colTo").Value
        End With
        btnDelete.Enabled = True
    End Sub

    Private Sub btnnext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnext.Click
        If fc.fetch_fina_year.Rows.Count = 0 Then
            MsgBox("Please enter the financial year", MsgBoxStyle.Information)
            Exit Sub
        End If
        Activation1.Show()
        Me.Close()
    End Sub
End Class
