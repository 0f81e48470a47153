Imports System.Data.SqlClient

''' <summary>
''' The terms printed under the bills (table TERMS, one row): the Form 8 and Form 8B lines and
''' five terms. The sales entry prints with the terms layouts while this row exists; Delete
''' removes it and the bills print without terms again.
''' </summary>
Public Class TermsAndConditions
    Dim con As New connection

    Private Sub TermsAndConditions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = FetchTerms()
        Dim boxes() As TextBox = {txtForm8, txtForm8b, txtTerms1, txtTerms2, txtTerms3, txtTerms4, txtTerms5}
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).Text = ""
            If dt.Rows.Count > 0 Then boxes(i).Text = "" & dt.Rows(0)(i)
        Next
    End Sub

    Private Sub TermsAndConditions_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Public Function FetchTerms() As DataTable
        Dim da As New SqlDataAdapter("select form8, form8b, terms1, terms2, terms3, terms4, terms5 from terms", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Replaces the terms row with these values.
    ''' </summary>
    Public Function SaveTerms(ByVal form8 As String, ByVal form8b As String, ByVal terms1 As String, ByVal terms2 As String, ByVal terms3 As String, ByVal terms4 As String, ByVal terms5 As String) As Integer
        Dim del As New SqlCommand("delete from terms", con.dupcon)
        Dim cmd As New SqlCommand("insert into terms(form8,form8b,terms1,terms2,terms3,terms4,terms5) values(@form8,@form8b,@terms1,@terms2,@terms3,@terms4,@terms5)", con.dupcon)
        cmd.Parameters.Add("@form8", SqlDbType.VarChar, 500).Value = form8
        cmd.Parameters.Add("@form8b", SqlDbType.VarChar, 500).Value = form8b
        cmd.Parameters.Add("@terms1", SqlDbType.VarChar, 500).Value = terms1
        cmd.Parameters.Add("@terms2", SqlDbType.VarChar, 500).Value = terms2
        cmd.Parameters.Add("@terms3", SqlDbType.VarChar, 500).Value = terms3
        cmd.Parameters.Add("@terms4", SqlDbType.VarChar, 500).Value = terms4
        cmd.Parameters.Add("@terms5", SqlDbType.VarChar, 500).Value = terms5
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim t As SqlTransaction = con.dupcon.BeginTransaction
        del.Transaction = t
        cmd.Transaction = t
        del.ExecuteNonQuery()
        Dim i As Integer = cmd.ExecuteNonQuery
        t.Commit()
        con.dupcon.Close()
        Return i
    End Function

    Public Function DeleteTerms() As Integer
        Dim cmd As New SqlCommand("delete from terms", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If SaveTerms(txtForm8.Text.Trim, txtForm8b.Text.Trim, txtTerms1.Text.Trim, txtTerms2.Text.Trim, txtTerms3.Text.Trim, txtTerms4.Text.Trim, txtTerms5.Text.Trim) > 0 Then
            MsgBox("Saved Successfully", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If MsgBox("Do you want to remove the terms from the bills ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            DeleteTerms()
            TermsAndConditions_Load(sender, e)
            MsgBox("Terms removed", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
