' Saves a print width and four page margins for one chosen print layout into every COMPANYMASTER
' row whose status is 0, then lets the user go on to the company settings screen. The set button
' validates five text boxes and picks a pair of update functions by the exact text of the type
' combo. It runs the width update first and the margin update second. Each update function uses
' the one connection held in con1, opens it only when it is closed, runs a parameterized UPDATE,
' closes it again and returns the affected row count. The next button is enabled only when both
' counts are above zero.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Public Class Printersetting
    ''' <summary>
    ''' Every update function uses this field. Its dupcon is handed to each SqlCommand as the
    ''' connection. After each normal run, the function has closed it again.
    ''' </summary>
    Dim con1 As New connection
    Private Sub bntset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntset.Click
        ' Both counts start at 0 and change only inside a matched branch. An unknown type, or a
        ' save that touches no rows, therefore leaves the success check below false.
        Dim result1, result As Integer
        ' All five boxes must pass together. One failure, such as an empty right margin, exits
        ' before any branch runs, so nothing is half saved.
        If Not (IsNumeric(cbowidth.Text.Trim()) And IsNumeric(txttop.Text.Trim()) And IsNumeric(txtleft.Text.Trim()) And IsNumeric(txtright.Text.Trim()) And IsNumeric(txtbottom.Text.Trim())) Then
            MsgBox("Please enter numeric values for width and margins", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The match is on the exact combo text. Each branch pairs the width function and the
        ' margin function that write the same column suffix.
        If cbotype.Text = "Form8" Then
            ' The trimmed text is converted to Double at the call. Text that is not a number
            ' is stopped by the check above, before any SQL runs.
            result1 = updatecompanymaster8(cbowidth.Text.Trim())
            ' Arguments go top, left, right, bottom to match the parameter order, not the
            ' on-screen order of top, left, bottom, right. All values were checked above, so no
            ' margin fails to convert after the width update has run.
            result = updatecompanymastermargin8(txttop.Text.Trim(), txtleft.Text.Trim(), txtright.Text.Trim(), txtbottom.Text.Trim(), cbotype.Text.Trim)
        ElseIf cbotype.Text = "Form8b" Then
            result1 = updatecompanymaster8b(cbowidth.Text.Trim())
            result = updatecompanymastermargin8b(txttop.Text.Trim(), txtleft.Text.Trim(), txtright.Text.Trim(), txtbottom.Text.Trim(), cbotype.Text.Trim)
        ElseIf cbotype.Text = "Form8d" Then
            result1 = updatecompanymaster8d(cbowidth.Text.Trim())
            result = updatecompanymastermargin8d(txttop.Text.Trim(), txtleft.Text.Trim(), txtright.Text.Trim(), txtbottom.Text.Trim(), cbotype.Text.Trim)
        ElseIf cbotype.Text = "FormH" Then
            result1 = updatecompanymaster8h(cbowidth.Text.Trim())
            result = updatecompanymastermargin8h(txttop.Text.Trim(), txtleft.Text.Trim(), txtright.Text.Trim(), txtbottom.Text.Trim(), cbotype.Text.Trim)
        ElseIf cbotype.Text = "Estimate" Then
            result1 = updatecompanymasterest(cbowidth.Text.Trim())
            result = updatecompanymastermarginest(txttop.Text.Trim(), txtleft.Text.Trim(), txtright.Text.Trim(), txtbottom.Text.Trim(), cbotype.Text.Trim)
        Else
            ' This only shows a message. Both counts stay 0, so the success message is skipped and
            ' the next button keeps its current state.
            MsgBox("Please select the form type", MsgBoxStyle.Information)
        End If
        ' Both updates hit the same status=0 rows, so on a normal run the two counts are equal.
        ' For example, two such rows give 2 and 2, and success is shown. With no such row, both
        ' counts are 0 and no message appears at all.
        If result1 > 0 And result > 0 Then
            MsgBox("Updated successfully!", MsgBoxStyle.Information)
            btnnext.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Writes one width column into every COMPANYMASTER row with status 0 and returns the
    ''' ExecuteNonQuery count, which is 0 when no row matches. A Float parameter of size 8 carries
    ''' the Double as an 8-byte SQL float.
    ''' </summary>
    Public Function updatecompanymaster8(ByVal print_size As Double) As Integer
        Dim cmd3 As New SqlCommand("update COMPANYMASTER set Print_size8=@Print_size8 where status=0  ", con1.dupcon)
        cmd3.Parameters.Add("@Print_size8", SqlDbType.Float, 8).Value = print_size
        ' The connection is opened only when it is closed, so an already open connection is
        ' reused. The Close after the query shuts it in either case, so the next call starts from
        ' a closed connection.
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim result As Integer = cmd3.ExecuteNonQuery()
        con1.dupcon.Close()
        Return result
    End Function
    ''' <summary>
    ''' Same open, run and close pattern as updatecompanymaster8, writing Print_size8b.
    ''' </summary>
    Public Function updatecompanymaster8b(ByVal print_size As Double) As Integer
        Dim cmd3 As New SqlCommand("update COMPANYMASTER set Print_size8b=@Print_size8b where status=0  ", con1.dupcon)
        cmd3.Parameters.Add("@Print_size8b", SqlDbType.Float, 8).Value = print_size
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim result As Integer = cmd3.ExecuteNonQuery()
        con1.dupcon.Close()
        Return result
    End Function
    ''' <summary>
    ''' Same pattern, writing Print_size8d.
    ''' </summary>
    Public Function updatecompanymaster8d(ByVal print_size As Double) As Integer
        Dim cmd3 As New SqlCommand("update COMPANYMASTER set Print_size8d=@Print_size8d where status=0  ", con1.dupcon)
        cmd3.Parameters.Add("@Print_size8d", SqlDbType.Float, 8).Value = print_size
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim result As Integer = cmd3.ExecuteNonQuery()
        con1.dupcon.Close()
        Return result
    End Function
    Public Function updatecompanymaster8h(ByVal print_size As Double) As Integer
        Dim cmd3 As New SqlCommand("update COMPANYMASTER set Print_sizeH=@Print_sizeh where status=0  ", con1.dupcon)
        cmd3.Parameters.Add("@Print_sizeh", SqlDbType.Float, 8).Value = print_size
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim result As Integer = cmd3.ExecuteNonQuery()
        con1.dupcon.Close()
        Return result
    End Function
    ''' <summary>
    ''' Same pattern, writing Print_sizeest for the Estimate type.
    ''' </summary>
    Public Function updatecompanymasterest(ByVal print_size As Double) As Integer
        Dim cmd3 As New SqlCommand("update COMPANYMASTER set Print_sizeest=@Print_sizeest where status=0  ", con1.dupcon)
        cmd3.Parameters.Add("@Print_sizeest", SqlDbType.Float, 8).Value = print_size
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim result As Integer = cmd3.ExecuteNonQuery()
        con1.dupcon.Close()
        Return result
    End Function
    ''' <summary>
    ''' Sets all four margins and formtype in one statement, so the five columns change together for
    ''' each status=0 row. formtype ends up holding the type text last saved, for example "Form8".
    ''' Every margin function overwrites it.
    ''' </summary>
    Public Function updatecompanymastermargin8(ByVal topmargin As Double, ByVal leftmargin As Double, ByVal rightmargin As Double, ByVal bottommargin As Double, formtype As String) As Integer
        Dim cmd3 As New SqlCommand("update COMPANYMASTER set topmargin8=@topmargin8 , leftmargin8=@leftmargin8  , rightmargin8=@rightmargin8, bottommargin8=@bottommargin8,formtype=@formtype where status=0  ", con1.dupcon)
        cmd3.Parameters.Add("@topmargin8", SqlDbType.Float, 8).Value = topmargin
        cmd3.Parameters.Add("@leftmargin8", SqlDbType.Float, 8).Value = leftmargin
        cmd3.Parameters.Add("@rightmargin8", SqlDbType.Float, 8).Value = rightmargin
        cmd3.Parameters.Add("@bottommargin8", SqlDbType.Float, 8).Value = bottommargin
        ' The formtype value is the trimmed combo text, which is well within 500 characters.
        cmd3.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = formtype
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim result As Integer = cmd3.ExecuteNonQuery()
        con1.dupcon.Close()
        Return result
    End Function
    ''' <summary>
    ''' Same as updatecompanymastermargin8, writing the margin columns ending in 8b.
    ''' </summary>
    Public Function updatecompanymastermargin8b(ByVal topmargin As Double, ByVal leftmargin As Double, ByVal rightmargin As Double, ByVal bottommargin As Double, formtype As String) As Integer
        Dim cmd3 As New SqlCommand("update COMPANYMASTER set topmargin8b=@topmargin8b , leftmargin8b=@leftmargin8b  , rightmargin8b=@rightmargin8b, bottommargin8b=@bottommargin8b,formtype=@formtype where status=0  ", con1.dupcon)
        cmd3.Parameters.Add("@topmargin8b", SqlDbType.Float, 8).Value = topmargin
        cmd3.Parameters.Add("@leftmargin8b", SqlDbType.Float, 8).Value = leftmargin
        cmd3.Parameters.Add("@rightmargin8b", SqlDbType.Float, 8).Value = rightmargin
        cmd3.Parameters.Add("@bottommargin8b", SqlDbType.Float, 8).Value = bottommargin
        cmd3.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = formtype
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim result As Integer = cmd3.ExecuteNonQuery()
        con1.dupcon.Close()
        Return result
    End Function
    ''' <summary>
    ''' Same as updatecompanymastermargin8, writing the margin columns ending in 8d.
    ''' </summary>
    Public Function updatecompanymastermargin8d(ByVal topmargin As Double, ByVal leftmargin As Double, ByVal rightmargin As Double, ByVal bottommargin As Double, formtype As String) As Integer
        Dim cmd3 As New SqlCommand("update COMPANYMASTER set topmargin8d=@topmargin8d , leftmargin8d=@leftmargin8d  , rightmargin8d=@rightmargin8d, bottommargin8d=@bottommargin8d,formtype=@formtype where status=0  ", con1.dupcon)
        cmd3.Parameters.Add("@topmargin8d", SqlDbType.Float, 8).Value = topmargin
        cmd3.Parameters.Add("@leftmargin8d", SqlDbType.Float, 8).Value = leftmargin
        cmd3.Parameters.Add("@rightmargin8d", SqlDbType.Float, 8).Value = rightmargin
        cmd3.Parameters.Add("@bottommargin8d", SqlDbType.Float, 8).Value = bottommargin
        cmd3.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = formtype
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim result As Integer = cmd3.ExecuteNonQuery()
        con1.dupcon.Close()
        Return result
    End Function
    ''' <summary>
    ''' Same as updatecompanymastermargin8, writing the margin columns ending in H.
    ''' </summary>
    Public Function updatecompanymastermargin8h(ByVal topmargin As Double, ByVal leftmargin As Double, ByVal rightmargin As Double, ByVal bottommargin As Double, formtype As String) As Integer
        Dim cmd3 As New SqlCommand("update COMPANYMASTER set topmarginH=@topmarginH , leftmarginH=@leftmarginH  , rightmarginH=@rightmarginH, bottommarginH=@bottommarginH,formtype=@formtype where status=0  ", con1.dupcon)
        cmd3.Parameters.Add("@topmarginH", SqlDbType.Float, 8).Value = topmargin
        cmd3.Parameters.Add("@leftmarginH", SqlDbType.Float, 8).Value = leftmargin
        cmd3.Parameters.Add("@rightmarginH", SqlDbType.Float, 8).Value = rightmargin
        cmd3.Parameters.Add("@bottommarginH", SqlDbType.Float, 8).Value = bottommargin
        cmd3.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = formtype
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim result As Integer = cmd3.ExecuteNonQuery()
        con1.dupcon.Close()
        Return result
    End Function
    ''' <summary>
    ''' Same as updatecompanymastermargin8, writing the margin columns ending in est.
    ''' </summary>
    Public Function updatecompanymastermarginest(ByVal topmargin As Double, ByVal leftmargin As Double, ByVal rightmargin As Double, ByVal bottommargin As Double, formtype As String) As Integer
        Dim cmd3 As New SqlCommand("update COMPANYMASTER set topmarginest=@topmarginest , leftmarginest=@leftmarginest  , rightmarginest=@rightmarginest, bottommarginest=@bottommarginest,formtype=@formtype where status=0  ", con1.dupcon)
        cmd3.Parameters.Add("@topmarginest", SqlDbType.Float, 8).Value = topmargin
        cmd3.Parameters.Add("@leftmarginest", SqlDbType.Float, 8).Value = leftmargin
        cmd3.Parameters.Add("@rightmarginest", SqlDbType.Float, 8).Value = rightmargin
        cmd3.Parameters.Add("@bottommarginest", SqlDbType.Float, 8).Value = bottommargin
        cmd3.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = formtype
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim result As Integer = cmd3.ExecuteNonQuery()
        con1.dupcon.Close()
        Return result
    End Function

    Private Sub txttop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttop.TextChanged
    End Sub

    Private Sub Printersetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 puts the first list item into each combo's Text, so width and type start with a
        ' selection the set button can use. Setting index 0 on an empty list throws.
        cbowidth.SelectedIndex = 0
        cbotype.SelectedIndex = 0
        ' The Double 0.0 converts implicitly to the text "0", so every margin box starts with a
        ' value that passes the numeric check.
        txttop.Text = 0.0
        txtleft.Text = 0.0
        txtbottom.Text = 0.0
        txtright.Text = 0.0
    End Sub

    Private Sub cbowidth_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbowidth.KeyDown
        ' Enter walks width, top, left, bottom, right and then the set button. Escape in each
        ' margin box steps back one field.
        If e.KeyCode = Keys.Enter Then
            txttop.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter goes on to left; Escape returns to the width combo.
    ''' </summary>
    Private Sub txttop_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txttop.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtleft.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            cbowidth.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter goes on to bottom; Escape returns to top.
    ''' </summary>
    Private Sub txtleft_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtleft.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtbottom.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            txttop.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter goes on to right; Escape returns to left.
    ''' </summary>
    Private Sub txtbottom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtbottom.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtright.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            txtleft.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus to the set button without clicking it; Escape returns to bottom.
    ''' </summary>
    Private Sub txtright_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtright.KeyDown
        If e.KeyCode = Keys.Enter Then
            bntset.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            txtbottom.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only a successful save enables this button. It shows the default CompanySettings instance,
    ''' then sets its MdiParent and places it at the top left.
    ''' </summary>
    Private Sub btnnext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnext.Click
        CompanySettings.Show()
        CompanySettings.MdiParent = SelectCompany
        CompanySettings.Location = New Point(0, 0)
        ' Hide rather than Close keeps this form and the values typed into it alive.
        Me.Hide()
    End Sub
End Class
