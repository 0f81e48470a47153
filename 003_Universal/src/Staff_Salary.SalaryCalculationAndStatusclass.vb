' Works out a staff member's pay for a chosen date range and reports purchase quantity totals. The
' calculate button reads the staff combo and the two date pickers and runs five queries on the
' shared dupcon connection: attendance days, overtime, service commission, advances and the master
' wage. It writes each result into its own text box, then folds them into the net salary box.
' Radio buttons and date changes clear those boxes and switch between salary and advance entry. A
' net salary change is copied into a payment amount box. statusclass sums purchase quantities on
' either of two connections, opening and closing the connection around each query.
Imports System.Data.SqlClient
Partial Public Class Staff_Salary
    Inherits System.Windows.Forms.Form

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim cmd As SqlClient.SqlCommand
        Dim cmd2 As SqlClient.SqlCommand
        Dim cmd3 As SqlClient.SqlCommand
        Dim cmd4 As SqlClient.SqlCommand
        Dim cmd1 As SqlClient.SqlCommand
        ' Stops with a prompt when no staff is selected; otherwise the four result boxes are
        ' blanked first, so values from an earlier staff or range never carry into this result.
        If cmbName.SelectedValue = Nothing Then
            MsgBox("Please Select the staff", MsgBoxStyle.Information)
            cmbName.Focus()
        Else

            txtNoDays.Text = ""
            txtExtra.Text = ""
            txtAdvance.Text = ""
            txtNetSal.Text = ""
            ' Days worked is the number of attendance rows for the staff member in the range, with
            ' both ends included by BETWEEN.
            cmd = New SqlClient.SqlCommand("SELECT count(*) from STAFF_ATTENDANCE where date between @sdate  and @edate and emp_id=@emp_id", con.dupcon)
            cmd.Parameters.Add("@emp_id", SqlDbType.VarChar, 500).Value = cmbName.SelectedValue

            ' ToShortDateString passes only the date part, so the range bounds carry no time of
            ' day.
            cmd.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.ToShortDateString

            cmd.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.ToShortDateString
            Try
                txtNoDays.Text = cmd.ExecuteScalar
            Catch ex As Exception
                ' If the count query fails, days worked falls back to 0 and the later steps still
                ' run.
                txtNoDays.Text = 0
            End Try

            ' Overtime is the sum of the staff member's overtime amounts in the range; if the
            ' query or the text conversion fails, the box falls back to 0.
            cmd1 = New SqlClient.SqlCommand("SELECT sum(amount) from STAFF_overtime where date between @sdate  and @edate and emp_id=@emp_id", con.dupcon)
            cmd1.Parameters.Add("@emp_id", SqlDbType.VarChar, 500).Value = cmbName.SelectedValue

            cmd1.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.ToShortDateString

            cmd1.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.ToShortDateString
            Try
                txtExtra.Text = cmd1.ExecuteScalar
            Catch ex As Exception
                txtExtra.Text = 0
            End Try
            ' Service commission comes only from service headers with status 0 in the range,
            ' joined to this engineer's detail rows by cmp_no.
            cmd2 = New SqlClient.SqlCommand("SELECT sum(d.commision) FROM service_header AS h INNER JOIN service_eng_details AS d ON h.cmp_no = d.cmp_no WHERE (h.entry_date between @sDATE and @edate) AND (h.status = 0) AND (d.emp_id = @EMP_ID)", con.dupcon)
            cmd2.Parameters.Add("@emp_id", SqlDbType.VarChar, 500).Value = cmbName.SelectedValue

            cmd2.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.ToShortDateString

            cmd2.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.ToShortDateString
            Try
                ' Commission is added onto the overtime already in the box, e.g. 1500 overtime
                ' plus 250 commission gives 1750 extra. If it fails, the catch is empty and the
                ' box keeps the overtime alone.
                txtExtra.Text = Val(txtExtra.Text) + cmd2.ExecuteScalar
            Catch ex As Exception

            End Try
            cmd3 = New SqlClient.SqlCommand("SELECT ISNULL(SUM(BANK_AMT + CASH), 0) AS Expr1 FROM  STAFF_SALARY WHERE (sal_advance = 1) and entry_date between @sdate  and @edate and emp_id=@emp_id", con.dupcon)
            cmd3.Parameters.Add("@emp_id", SqlDbType.VarChar, 500).Value = cmbName.SelectedValue

            cmd3.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.ToShortDateString

            cmd3.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.ToShortDateString
            Try
                ' Every advance in the range is summed and subtracted; with none the sum is 0.
                txtAdvance.Text = Format(Val(cmd3.ExecuteScalar), "0.00")
            Catch ex As Exception
                txtAdvance.Text = 0
            End Try


            ' SAL_WAGE chooses how AMOUNT is applied: when false it is a daily rate multiplied by
            ' days worked, otherwise it is taken as the base pay directly.
            cmd4 = New SqlClient.SqlCommand("SELECT  AMOUNT, SAL_WAGE FROM STAFF_MASTER WHERE (EMP_ID = @emp_id)", con.dupcon)
            cmd4.Parameters.Add("@emp_id", SqlDbType.VarChar, 500).Value = cmbName.SelectedValue
            Dim reader As SqlClient.SqlDataReader = cmd4.ExecuteReader
            Try
                ' A later row overwrites an earlier one. With no master row, the net box stays
                ' blank and counts as 0 below.
                While reader.Read
                    If reader(1) = False Then
                        ' Worked example: 22 attendance rows at an AMOUNT of 500 give a base of
                        ' 11000.
                        txtNetSal.Text = Val(txtNoDays.Text) * reader(0)
                    Else
                        txtNetSal.Text = reader(0)
                    End If

                End While
            Catch ex As Exception
                txtNetSal.Text = 0
            End Try
            ' The form's queries share the open connection, which takes no command while this
            ' reader is open.
            reader.Close()
        End If
        ' Sits outside the If, so it also runs when no staff is selected and recombines whatever
        ' the boxes hold. Worked example: 11000 base plus 1750 extra minus 2000 advance gives
        ' 10750.00. Val reads blank boxes as 0.
        txtNetSal.Text = Format(Val(txtNetSal.Text) + Val(txtExtra.Text) - Val(txtAdvance.Text), "0.00")
    End Sub

    ''' <summary>
    ''' Advance mode fixes days, extra and advance at 0, blanks the net salary and locks the
    ''' calculate button and both date pickers.
    ''' </summary>
    Private Sub rbAdavance_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAdavance.CheckedChanged
        txtNoDays.Text = "0"
        txtExtra.Text = "0"
        txtAdvance.Text = "0"
        txtNetSal.Text = ""
        ButtonX1.Enabled = False
        dtpFrom.Enabled = False
        dtpTo.Enabled = False
    End Sub

    ''' <summary>
    ''' Salary mode blanks every result box and unlocks the calculate button and dates, so a fresh
    ''' calculation is needed.
    ''' </summary>
    Private Sub rbSalary_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSalary.CheckedChanged
        txtNoDays.Text = ""
        txtExtra.Text = ""
        txtAdvance.Text = ""
        txtNetSal.Text = ""
        ButtonX1.Enabled = True
        dtpFrom.Enabled = True
        dtpTo.Enabled = True
    End Sub

    ''' <summary>
    ''' Reports True when a regular salary row (sal_advance = 0) already exists for the selected
    ''' staff whose paid-to date is on or after the chosen To date. It only checks whether rows
    ''' exist and never reads their contents.
    ''' </summary>
    Private Function IsSalaryPaid() As Boolean

        Dim cmd As New SqlClient.SqlCommand("SELECT * FROM STAFF_SALARY WHERE (sal_todate >= @todate) AND (EMP_ID = @emp_id) and sal_advance=0", con.dupcon)
        cmd.Parameters.Add("@todate", SqlDbType.DateTime).Value = dtpTo.Value.ToShortDateString

        cmd.Parameters.Add("@emp_id", SqlDbType.VarChar, 500).Value = cmbName.SelectedValue
        Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader
        Dim paid As Boolean
        If reader.HasRows Then
            paid = True
        Else
            paid = False
        End If
        reader.Close()
        Return paid
    End Function

    ''' <summary>
    ''' Changing the start date clears any computed figures, so a shown net salary always matches
    ''' the current range. Unlike the To picker, it leaves the calculate button's state as it is.
    ''' </summary>
    Private Sub dtpFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFrom.ValueChanged
        If rbSalary.Checked = True Then
            txtNoDays.Text = ""
            txtExtra.Text = ""
            txtAdvance.Text = ""
            txtNetSal.Text = ""
            dtpFrom.Enabled = True
            dtpTo.Enabled = True
        Else
            txtNoDays.Text = "0"
            txtExtra.Text = "0"
            txtAdvance.Text = "0"
            txtNetSal.Text = ""
            dtpFrom.Enabled = False
            dtpTo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same reset as the From picker, but this handler also enables or disables the calculate
    ''' button to match the selected mode.
    ''' </summary>
    Private Sub dtpTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTo.ValueChanged
        If rbSalary.Checked = True Then
            txtNoDays.Text = ""
            txtExtra.Text = ""
            txtAdvance.Text = ""
            txtNetSal.Text = ""
            ButtonX1.Enabled = True
            dtpFrom.Enabled = True
            dtpTo.Enabled = True
        Else
            txtNoDays.Text = "0"
            txtExtra.Text = "0"
            txtAdvance.Text = "0"
            txtNetSal.Text = ""
            ButtonX1.Enabled = False
            dtpFrom.Enabled = False
            dtpTo.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Copies the net salary into the cash box when rb1 is checked, or into txtcamt when rb2 or rb3
    ''' is. With none checked, nothing is copied.
    ''' </summary>
    Private Sub txtNetSal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNetSal.TextChanged
        If rb1.Checked = True Then
            txtCash.Text = txtNetSal.Text
        ElseIf rb2.Checked = True Or rb3.Checked = True Then
            txtcamt.Text = txtNetSal.Text
        End If
    End Sub


End Class

''' <summary>
''' Each function builds a parameterised SUM over PurchaseDetails rows with status 0. It opens its
''' connection only if it is closed and always closes it before returning.
''' </summary>
Public Class statusclass
    ''' <summary>
    ''' Each statusclass instance holds its own connection object, so its open and close calls act
    ''' on that instance's connections.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Sums purchased quantity for one company and item between fdate and tdate, both ends
    ''' included, on sqlcon. A NULL sum from no matching rows becomes 0.
    ''' </summary>
    Public Function loadQty_org_pur(ByVal company As String, ByVal item As String, ByVal fdate As Date, ByVal tdate As Date) As Double
        Dim cmd As New SqlCommand("Select Sum(Quantity) from PurchaseDetails where status=0 and company=@company and item=@item and DOP between @fdate and @tdate", con.sqlcon)
        cmd.Parameters.Add("@fdate", SqlDbType.DateTime, 100).Value = fdate
        cmd.Parameters.Add("@tdate", SqlDbType.DateTime, 100).Value = tdate
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim reader As SqlDataReader = cmd.ExecuteReader
        Dim leg As Double
        ' The aggregate query returns exactly one row, so the loop assigns leg once.
        While reader.Read
            If reader(0) Is System.DBNull.Value Then
                leg = 0
            Else
                leg = CDbl(reader(0))
            End If
        End While
        reader.Close()
        ' Closes sqlcon even if it was already open before the call.
        con.sqlcon.Close()
        Return leg
    End Function
    ''' <summary>
    ''' Same query and NULL handling as loadQty_org_pur, but on dupcon.
    ''' </summary>
    Public Function loadQty_dup_pur(ByVal company As String, ByVal item As String, ByVal fdate As Date, ByVal tdate As Date) As Double
        Dim cmd As New SqlCommand("Select Sum(Quantity) from PurchaseDetails where status=0 and company=@company and item=@item and DOP between @fdate and @tdate", con.dupcon)
        cmd.Parameters.Add("@fdate", SqlDbType.DateTime, 100).Value = fdate
        cmd.Parameters.Add("@tdate", SqlDbType.DateTime, 100).Value = tdate
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim reader As SqlDataReader = cmd.ExecuteReader
        Dim leg As Double
        While reader.Read
            If reader(0) Is System.DBNull.Value Then
                leg = 0
            Else
                leg = CDbl(reader(0))
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return leg
    End Function
    ''' <summary>
    ''' Runs the same PurchaseDetails query as loadQty_org_pur on sqlcon, so for the same arguments
    ''' it returns the same total.
    ''' </summary>
    Public Function loadQty_org_sales(ByVal company As String, ByVal item As String, ByVal fdate As Date, ByVal tdate As Date) As Double
        Dim cmd As New SqlCommand("Select Sum(Quantity) from PurchaseDetails where status=0 and company=@company and item=@item and DOP between @fdate and @tdate", con.sqlcon)
        cmd.Parameters.Add("@fdate", SqlDbType.DateTime, 100).Value = fdate
        cmd.Parameters.Add("@tdate", SqlDbType.DateTime, 100).Value = tdate
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim reader As SqlDataReader = cmd.ExecuteReader
        Dim leg As Double
        While reader.Read
            If reader(0) Is System.DBNull.Value Then
                leg = 0
            Else
                leg = CDbl(reader(0))
            End If
        End While
        reader.Close()
        con.sqlcon.Close()
        Return leg
    End Function
    ''' <summary>
    ''' Identical to loadQty_dup_pur: same PurchaseDetails query on dupcon, returning 0 when no rows
    ''' match.
    ''' </summary>
    Public Function loadQty_dup_sales(ByVal company As String, ByVal item As String, ByVal fdate As Date, ByVal tdate As Date) As Double
        Dim cmd As New SqlCommand("Select Sum(Quantity) from PurchaseDetails where status=0 and company=@company and item=@item and DOP between @fdate and @tdate", con.dupcon)
        cmd.Parameters.Add("@fdate", SqlDbType.DateTime, 100).Value = fdate
        cmd.Parameters.Add("@tdate", SqlDbType.DateTime, 100).Value = tdate
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim reader As SqlDataReader = cmd.ExecuteReader
        Dim leg As Double
        While reader.Read
            If reader(0) Is System.DBNull.Value Then
                leg = 0
            Else
                leg = CDbl(reader(0))
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return leg
    End Function
End Class
