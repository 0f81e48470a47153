' A form for changing the CGST and SGST rates of stocked items. Load fills the category combo and
' the source grid dgv with active items whose CGST or SGST is nonzero. The user moves rows into
' the staging grid dgv1 one at a time or all at once, and each moved row is stamped with the rates
' currently typed in txtCST and txtsgst. Retransfer moves a row back and restores its stored
' rates. Button2 writes each staged row through updateGST, then reloads the form. Reads go through
' adapters on con.dupcon, while the update opens and closes con.sqlcon on each call.
Imports MySql.Data.MySqlClient
Public Class UpdateGst
    Dim con As New connection
    Dim fc As New Finantialclass


    Private Sub UpdateGst_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim dtYear As New DataTable
        dtYear = fc.fetch_fina_year
        Try
            ' Rows(0) throws IndexOutOfRangeException when fetch_fina_year returns no rows. The
            ' catch only shows a prompt, so loading still goes on.
            Dim year As String = dtYear.Rows(0).Item(0) & "/" & dtYear.Rows(0).Item(1)
        Catch ex1 As System.IndexOutOfRangeException
            MsgBox("Please set the financial year", MsgBoxStyle.Information)
        End Try
        Try
            loadCat()
            loadCompanyItemSubCat()
            ' If setting the text selects the matching item, the change handler fills dgv a second
            ' time with the same full list.
            cmbcate.Text = "-All-"

        Catch ex As System.Data.SqlClient.SqlException
            ' A SqlException while loading sends the user back to login. It disables the main
            ' menu, closes this form and clears both credential boxes.
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()
        End Try
    End Sub
    Function loadCat()
        Dim itemlist As New ArrayList
        Dim dta As New SqlClient.SqlDataAdapter("SELECT DISTINCT(category) FROM ITEMMASTER WHERE (status = 0)", con.dupcon)
        Dim data As New DataTable
        dta.Fill(data)
        cmbcate.Items.Clear()
        ' "-All-" is added only when at least one category exists, so an empty table leaves the
        ' combo with no items.
        If data.Rows.Count > 0 Then
            cmbcate.Items.Add("-All-")
            For i As Integer = 0 To data.Rows.Count - 1
                cmbcate.Items.Add(data.Rows(i).Item(0))
            Next

        End If
    End Function
    Function loadCompanyItemSubCat()
        Dim itemlist As New ArrayList
        ' Column 1 joins item, subcategory and company with commas, so A, B and C become "A,B,C".
        ' DISTINCT applies to all four columns, so one ItemCode with two different rate pairs
        ' shows up twice.
        Dim dta As New SqlClient.SqlDataAdapter("SELECT DISTINCT ItemCode, item + ',' + subcategory + ',' + company AS item,CGST,SGST FROM STOCKREPORT WHERE (status = 0) AND ((CGST<>0) or (SGST <> 0))", con.dupcon)
        Dim data As New DataTable
        dta.Fill(data)
        dgv.Rows.Clear()
        If data.Rows.Count > 0 Then
            For i As Integer = 0 To data.Rows.Count - 1
                ' NewRowIndex is read before Add. Add inserts the row ahead of the new-row
                ' placeholder, so n ends up as the index of the row just added.
                Dim n As Integer = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(n).Cells(0).Value = data.Rows(i).Item(0)
                dgv.Rows(n).Cells(1).Value = data.Rows(i).Item(1)
                dgv.Rows(n).Cells(2).Value = data.Rows(i).Item(2)
                dgv.Rows(n).Cells(3).Value = data.Rows(i).Item(3)
            Next

        End If
    End Function

    Private Sub cmbcate_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbcate.SelectedIndexChanged
        If cmbcate.Text = "-All-" Then
            loadCompanyItemSubCat()
        Else
            Dim itemlist As New ArrayList
            Dim dta As New SqlClient.SqlDataAdapter("SELECT DISTINCT ItemCode, item + ',' + subcategory + ',' + company AS item,CGST,SGST FROM STOCKREPORT WHERE (status = 0) and category=@category  AND ((CGST<>0) or (SGST <> 0))", con.dupcon)
            ' The combo text is bound as a parameter, and its rows fill dgv the same way
            ' loadCompanyItemSubCat does.
            dta.SelectCommand.Parameters.Add("@category", SqlDbType.VarChar, 250).Value = cmbcate.Text
            Dim data As New DataTable
            dta.Fill(data)
            dgv.Rows.Clear()
            If data.Rows.Count > 0 Then
                For i As Integer = 0 To data.Rows.Count - 1
                    Dim n As Integer = dgv.NewRowIndex
                    dgv.Rows.Add()
                    dgv.Rows(n).Cells(0).Value = data.Rows(i).Item(0)
                    dgv.Rows(n).Cells(1).Value = data.Rows(i).Item(1)
                    dgv.Rows(n).Cells(2).Value = data.Rows(i).Item(2)
                    dgv.Rows(n).Cells(3).Value = data.Rows(i).Item(3)
                Next

            End If
        End If

    End Sub

    Private Sub btnselectall_Click(sender As System.Object, e As System.EventArgs) Handles btnselectall.Click
        ' A blank or non-numeric rate is reset to 0 and the transfer stops. Only one of the two
        ' rates needs to be nonzero, so 9 and 0 passes.
        If txtCST.Text = "" Or IsNumeric(txtCST.Text) = False Then
            MsgBox("Enter CGST", MsgBoxStyle.Information, "Assign CGST")
            txtCST.Text = 0
            txtCST.Focus()
            Return
        ElseIf txtsgst.Text = "" Or IsNumeric(txtsgst.Text) = False Then
            MsgBox("Enter SGST", MsgBoxStyle.Information, "Assign SGST")
            txtsgst.Text = 0
            txtsgst.Focus()
            Return
        ElseIf txtCST.Text = 0 And txtsgst.Text = 0 Then
            MsgBox("SGST or CGST must be greater than 0", MsgBoxStyle.Information, "Assign SGST")
            txtsgst.Text = 0
            txtsgst.Focus()
            Return

        End If
        ' Count - 2 skips the trailing placeholder: with 3 item rows Count is 4, and the loop runs
        ' 0 to 2. The rows are appended after whatever dgv1 already holds.
        For iComplier As Integer = 0 To dgv.Rows.Count - 2
            Dim n As Integer = dgv1.NewRowIndex
            dgv1.Rows.Add()
            dgv1.Rows(n).Cells(0).Value = dgv.Rows(iComplier).Cells(0).Value
            dgv1.Rows(n).Cells(1).Value = dgv.Rows(iComplier).Cells(1).Value
            dgv1.Rows(n).Cells(2).Value = txtCST.Text
            dgv1.Rows(n).Cells(3).Value = txtsgst.Text

        Next
        ' Clearing dgv after the copy keeps the same items from being staged twice.
        dgv.Rows.Clear()


    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        cmbcate_SelectedIndexChanged(sender, e)
        dgv1.Rows.Clear()

    End Sub

    Private Sub dgv_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        ' The rate checks run before the column test, so clicking any content cell can raise the
        ' prompts.
        If txtCST.Text = "" Or IsNumeric(txtCST.Text) = False Then
            MsgBox("Enter CGST", MsgBoxStyle.Information, "Assign CGST")
            txtCST.Text = 0
            txtCST.Focus()
            Return
        ElseIf txtsgst.Text = "" Or IsNumeric(txtsgst.Text) = False Then
            MsgBox("Enter SGST", MsgBoxStyle.Information, "Assign SGST")
            txtsgst.Text = 0
            txtsgst.Focus()
            Return
        ElseIf txtCST.Text = 0 And txtsgst.Text = 0 Then
            MsgBox("SGST or CGST must be greater than 0", MsgBoxStyle.Information, "Assign SGST")
            txtsgst.Text = 0
            txtsgst.Focus()
            Return

        End If
        If dgv.Columns(e.ColumnIndex).Name = "btntransfer" Then
            ' The placeholder row has an empty code, so clicking its button does nothing.
            If dgv.CurrentRow.Cells(0).Value = Nothing Then
                Return
            End If
            Dim n As Integer = dgv1.NewRowIndex
            dgv1.Rows.Add()
            dgv1.Rows(n).Cells(0).Value = dgv.CurrentRow.Cells(0).Value
            dgv1.Rows(n).Cells(1).Value = dgv.CurrentRow.Cells(1).Value
            dgv1.Rows(n).Cells(2).Value = txtCST.Text
            dgv1.Rows(n).Cells(3).Value = txtsgst.Text
            ' The moved row leaves dgv, so each item sits in only one of the two grids.
            dgv.Rows.Remove(dgv.CurrentRow)


        End If

    End Sub

    Private Sub dgv1_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellContentClick
        If dgv1.Columns(e.ColumnIndex).Name = "btnretransfer" Then
            If dgv1.CurrentRow.Cells("Column2").Value = Nothing Then
                Return
            End If
            Dim dat As New DataTable
            Dim cgst As Double
            Dim sgst As Double
            ' The stored rates come from the first matching STOCKREPORT row. If no row matches,
            ' the text-box values are converted to Double and used instead.
            dat = loadgst(dgv1.CurrentRow.Cells(0).Value)
            If dat.Rows.Count > 0 Then
                cgst = dat.Rows(0).Item(0)
                sgst = dat.Rows(0).Item(1)
            Else
                cgst = txtCST.Text
                sgst = txtsgst.Text

            End If

            Dim i As Integer = dgv.Rows.Count
            Dim n As Integer = dgv.NewRowIndex
            dgv.Rows.Add()
            dgv.Rows(n).Cells(0).Value = dgv1.CurrentRow.Cells(0).Value
            dgv.Rows(n).Cells(1).Value = dgv1.CurrentRow.Cells(1).Value
            dgv.Rows(n).Cells(2).Value = cgst
            dgv.Rows(n).Cells(3).Value = sgst

            dgv1.Rows.Remove(dgv1.CurrentRow)


        End If


    End Sub

    ''' <summary>
    ''' Returns every active row for the code, and callers read only row 0.
    ''' </summary>
    Public Function loadgst(ByVal itemcode As String) As DataTable
        Dim itemlist As New ArrayList
        Dim dta As New SqlClient.SqlDataAdapter("SELECT CGST,SGST FROM STOCKREPORT WHERE (status = 0) and ItemCode=@ItemCode ", con.dupcon)
        dta.SelectCommand.Parameters.Add("@ItemCode", SqlDbType.VarChar, 250).Value = itemcode

        Dim data As New DataTable
        dta.Fill(data)
        Return data
    End Function

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim ff As String
        ' An empty staging grid still has the placeholder row, and its empty code cell compares
        ' equal to "".
        If dgv1.Rows(0).Cells(0).Value = "" Then
            MsgBox("There is no data", MsgBoxStyle.Information, "Assign Data")
            Return
        End If
        ' f keeps only the count from the last updateGST call, so the success message and the
        ' reload depend on the last row alone.
        Dim f As Integer
        For i As Integer = 0 To dgv1.Rows.Count - 2
            f = updateGST(dgv1.Rows(i).Cells(0).Value, dgv1.Rows(i).Cells(2).Value, dgv1.Rows(i).Cells(3).Value)

        Next
        If f > 0 Then
            MsgBox("Updated Successfully", MsgBoxStyle.Information, "Assign Data")
            ' Calling the load handler again refills the categories and dgv with the newly written
            ' rates.
            UpdateGst_Load(sender, e)
            dgv1.Rows.Clear()
        End If

    End Sub
    ''' <summary>
    ''' SGST arrives as a String, and VB converts it to Double for the Float parameter and for the
    ''' sum. For example, 9 and "9" store a tax of 18.
    ''' </summary>
    Public Function updateGST(ByVal itemcode As String, CGST As Double, SGST As String) As Integer
        Dim query As String
        Dim cmd As SqlClient.SqlCommand
        query = "update STOCKREPORT set CGST=@CGST ,SGST=@SGST,tax=@tax where ItemCode=@itemcode and status=0"
        cmd = New SqlClient.SqlCommand(query, con.sqlcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        cmd.Parameters.Add("@CGST", SqlDbType.Float).Value = CGST
        cmd.Parameters.Add("@SGST", SqlDbType.Float).Value = SGST
        cmd.Parameters.Add("@tax", SqlDbType.Float).Value = Val(CGST + SGST)
        ' The connection is opened only when it is closed and is closed again after the update.
        ' The update touches every active row with that code, and the return value is how many
        ' rows changed.
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        Dim num As Integer
        num = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return num
    End Function
End Class
