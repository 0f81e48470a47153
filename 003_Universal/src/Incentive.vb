' Shows the incentive earned by one staff member over a date range and works out how much is still
' owed to them. When a staff member or either date changes, the form lists each sale in the range
' and subtracts any matching credit note. It then computes an incentive for each sale and adds the
' incentive from sales before the range. Finally it subtracts every withdrawal paid to that
' employee to get a balance. The pay button and the paid-amount link pass the current staff
' member, employee id and balance to the payment and report forms, then close this one.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient

Public Class Incentive
    ''' <summary>
    ''' Every query on this form gets its connection through this one helper's dupcon.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' The caller supplies the date clause in dte, which is appended after the optional name
    ''' filter. All three parameters are added whether or not the final text refers to them.
    ''' </summary>
    Private Function fetchsales(ByVal dte As String) As DataTable
        Dim sql As String

        ' The caller reads these columns by position: 6–11 are tax, subtotal plus tax, discount,
        ' freight, roundoff and grand total, and 14–15 are state and GST number. Inserting a
        ' column shifts them all.
        sql = UCase("SELECT h.BillDate AS date, h.invoiceNo, h.custname as customer,h.address,h.tin,h.subtotal AS taxable,h.taxamt, h.subtotal+h.taxamt as netvalue, h.discount as dis, h.fright AS freight,h.roundoff, h.granttotal AS netvalue,CGST,SGST,cu_state,cu_gst, h.emp_id, s.NAME,h.incentive_per,h.incentive_amt FROM SALESMASTER " _
                    & " AS h INNER JOIN STAFF_MASTER AS s ON h.emp_id = s.EMP_ID WHERE (h.status = 0) AND (h.emp_id <> 'E1')  ")
        Dim strsql As String = ""


        If cmbDist.Text <> "All" Then
            strsql = strsql & " and S.NAME=@NAME"
        End If
        sql = sql & strsql & dte

        Dim dt As New DataTable
        Dim da As New SqlDataAdapter(sql, con.dupcon())
        ' ToShortDateString drops the time of day, so both bounds fall at midnight.
        da.SelectCommand.Parameters.Add("@Sdate", SqlDbType.DateTime).Value = dtfrom.Value.ToShortDateString
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtTo.Value.ToShortDateString
        da.SelectCommand.Parameters.Add("@NAME", SqlDbType.VarChar, 500).Value = cmbDist.Text.Trim

        da.Fill(dt)
        Return dt

    End Function
    ''' <summary>
    ''' Returns one summary row. Each sale adds its fixed incentive_amt plus incentive_per percent
    ''' of its raw grand total, with no credit-note deduction: grand total 500 at 2% with amount 0
    ''' gives 10.
    ''' </summary>
    Private Function oldbal(ByVal dte As String) As DataTable
        Dim sql As String

        sql = UCase("SELECT sum(h.granttotal) AS netvalue,SUM(h.INCENTIVE_AMT + h.GrantTotal * h.INCENTIVE_PER / 100) as incentive  FROM SALESMASTER " _
                    & " AS h INNER JOIN STAFF_MASTER AS s ON h.emp_id = s.EMP_ID WHERE (h.status = 0) AND (h.emp_id <> 'E1')  ")
        Dim strsql As String = ""


        If cmbDist.Text <> "All" Then
            strsql = strsql & " and S.NAME=@NAME"
        End If
        sql = sql & strsql & dte

        Dim dt As New DataTable
        Dim da As New SqlDataAdapter(sql, con.dupcon())
        da.SelectCommand.Parameters.Add("@Sdate", SqlDbType.DateTime).Value = dtfrom.Value.ToShortDateString
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtTo.Value.ToShortDateString
        da.SelectCommand.Parameters.Add("@NAME", SqlDbType.VarChar, 500).Value = cmbDist.Text.Trim

        da.Fill(dt)
        Return dt

    End Function
    ''' <summary>
    ''' The query has no date condition, so it sums every withdrawal ever made for the employee. It
    ''' filters on the emp_id held in lblempid, not on the staff name.
    ''' </summary>
    Private Function fetchpayment() As DataTable
        Dim sql As String

        sql = UCase("SELECT sum(amount+chamt) AS paidamt  FROM withdraw WHERE (status = 0)  AND (EMP <> '')  ")
        Dim strsql As String = ""


        If cmbDist.Text <> "All" Then
            strsql = strsql & " and emp=@NAME"
        End If
        sql = sql & strsql

        Dim dt As New DataTable
        Dim da As New SqlDataAdapter(sql, con.dupcon())
        da.SelectCommand.Parameters.Add("@Sdate", SqlDbType.DateTime).Value = dtfrom.Value.ToShortDateString
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtTo.Value.ToShortDateString
        da.SelectCommand.Parameters.Add("@NAME", SqlDbType.VarChar, 500).Value = lblempid.Text
        da.Fill(dt)
        Return dt

    End Function
    ''' <summary>
    ''' Rebuilds the whole grid and all totals. The lookup below sets lblempid first because
    ''' fetchpayment filters on it.
    ''' </summary>
    Private Sub cmbDist_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDist.SelectedIndexChanged
        lblempid.Text = ""
        Try
            Dim da As New SqlDataAdapter("select (name),emp_id from staff_master where emp_id<>'E1' and name=@name", con.dupcon)
            da.SelectCommand.Parameters.Add("@NAME", SqlDbType.VarChar, 500).Value = cmbDist.Text.Trim
            Dim dt As New DataTable
            da.Fill(dt)
            ' If no row is found, lblempid stays empty.
            lblempid.Text = dt.Rows(0).Item("emp_id")

        Catch ex As Exception

        End Try
        Dim dt1 As New DataTable

        ' Limits the sales to bills dated between the two pickers.
        dt1 = fetchsales(" AND h.billdate between @sdate and @edate")
        Dim dt2 As New DataTable
        dgv1.Rows.Clear()
        Dim incentive As Double = 0.0
        Dim totalinc As Double = 0.0
        For i As Integer = 0 To dt1.Rows.Count - 1
            ' Takes the index of the grid's blank new-row slot; Rows.Add puts the added row at
            ' that index.
            Dim rowIndex As Integer = dgv1.NewRowIndex()
            dgv1.Rows.Add()
            ' Fill appends rows, so clearing first keeps Rows(0) tied to the current invoice's
            ' credit note.
            dt2.Rows.Clear()
            ' The credit-note columns start at taxable, so credit index n lines up with sales
            ' index n+5. Only the first credit-note row returned is used.
            Dim da As New SqlDataAdapter("SELECT h.subtotal AS taxable,h.taxamt, h.subtotal+h.taxamt as netvalue, h.discount , h.fright AS freight,h.roundoff, h.granttotal AS netvalue FROM creditnote_header AS h WHERE (h.status = 0) AND (h.invoiceno = @invoiceno) ", con.dupcon())
            da.SelectCommand.Parameters.Add("@invoiceno", SqlDbType.VarChar, 500).Value = dt1.Rows(i).Item(1)
            da.Fill(dt2)
            dgv1.Rows(rowIndex).Cells(0).Value = dt1.Rows(i).Item(0)
            dgv1.Rows(rowIndex).Cells(1).Value = dt1.Rows(i).Item(1)
            dgv1.Rows(rowIndex).Cells(2).Value = dt1.Rows(i).Item(2)
            dgv1.Rows(rowIndex).Cells(3).Value = dt1.Rows(i).Item(3)
            dgv1.Rows(rowIndex).Cells(4).Value = dt1.Rows(i).Item(4)
            dgv1.Rows(rowIndex).Cells(5).Value = dt1.Rows(i).Item(14)
            dgv1.Rows(rowIndex).Cells(6).Value = dt1.Rows(i).Item(15)
            incentive = 0
            ' With a credit note whose taxable value is not null, the adjusted figures are written
            ' and the code jumps to A1. A null taxable value, or no credit note at all, falls to A
            ' and writes the sales figures unchanged.
            If dt2.Rows.Count > 0 Then
                If Not IsDBNull(dt2.Rows(0).Item(0)) Then
                    ' Sales tax minus credit tax, and so on down to grand total. For example, a
                    ' sale of 1000 with a credit note of 200 leaves 800.00 in cell 15.
                    dgv1.Rows(rowIndex).Cells(10).Value = dt1.Rows(i).Item(6) - dt2.Rows(0).Item(1)
                    dgv1.Rows(rowIndex).Cells(11).Value = dt1.Rows(i).Item(7) - dt2.Rows(0).Item(2)
                    dgv1.Rows(rowIndex).Cells(12).Value = dt1.Rows(i).Item(8) - dt2.Rows(0).Item(3)
                    dgv1.Rows(rowIndex).Cells(13).Value = dt1.Rows(i).Item(9) - dt2.Rows(0).Item(4)
                    dgv1.Rows(rowIndex).Cells(14).Value = dt1.Rows(i).Item(10) - dt2.Rows(0).Item(5)
                    dgv1.Rows(rowIndex).Cells(15).Value = Format(dt1.Rows(i).Item(11) - dt2.Rows(0).Item(6), "0.00")
                Else
                    GoTo A
                End If
                GoTo A1
            End If
A:
            dgv1.Rows(rowIndex).Cells(10).Value = dt1.Rows(i).Item(6)
            dgv1.Rows(rowIndex).Cells(11).Value = dt1.Rows(i).Item(7)
            dgv1.Rows(rowIndex).Cells(12).Value = dt1.Rows(i).Item(8)
            dgv1.Rows(rowIndex).Cells(13).Value = dt1.Rows(i).Item(9)
            dgv1.Rows(rowIndex).Cells(14).Value = dt1.Rows(i).Item(10)
            dgv1.Rows(rowIndex).Cells(15).Value = Format(dt1.Rows(i).Item(11), "0.00")
A1:

            ' A non-zero percentage is applied to the net figure in cell 15: 800.00 at 2% gives
            ' 16. Otherwise the fixed incentive_amt is used.
            If dt1.Rows(i).Item("incentive_per") <> 0 Then
                incentive = Val(dgv1.Rows(rowIndex).Cells(15).Value) * Val(dt1.Rows(i).Item("incentive_per")) / 100
            Else
                incentive = dt1.Rows(i).Item("incentive_amt")
            End If

            dgv1.Rows(rowIndex).Cells("colinc").Value = incentive
            totalinc = totalinc + dgv1.Rows(rowIndex).Cells("colinc").Value
        Next
        lb1currentamt.Text = totalinc
        ' This call must come before lbltot is computed, because lbltot reads lbloldbal.
        fetcholdbalance()
        lbltot.Text = Val(totalinc) + Val(lbloldbal.Text.Trim)
        Dim dt3 As New DataTable
        dt3 = fetchpayment()
        ' SUM yields DBNull when there are no withdrawals, which is shown as 0.
        lblpaidamt.Text = IIf(IsDBNull(dt3.Rows(0).Item("paidamt")), 0, dt3.Rows(0).Item("paidamt"))
        ' Subtraction binds tighter than &, so a total of 150 with 40 paid displays "Bal:110".
        lblbalance.Text = "Bal:" & Val(lbltot.Text) - Val(lblpaidamt.Text)
    End Sub
    ''' <summary>
    ''' Fills lbloldbal with the incentive from bills before the start date, or 0 when there are
    ''' none. With the current range, this makes lbltot cover everything up to the end date.
    ''' </summary>
    Private Sub fetcholdbalance()
        Dim dt As New DataTable
        dt = oldbal(" AND h.billdate<@sdate")
        lbloldbal.Text = IIf(IsDBNull(dt.Rows(0).Item("incentive")), 0, dt.Rows(0).Item("incentive"))
    End Sub
    ''' <summary>
    ''' Binds the staff list with emp_id as the value, and selects the first entry when any staff
    ''' exist.
    ''' </summary>
    Private Sub Incentive_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        Dim x As Integer = 0

        dt = fetch_staff()
        cmbDist.Items.Clear()
        cmbDist.DataSource = dt
        cmbDist.DisplayMember = "name"
        cmbDist.ValueMember = "emp_id"

        If dt.Rows.Count > 0 Then
            cmbDist.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Lists every staff member except E1, giving the name and emp_id columns that the combo binds
    ''' to.
    ''' </summary>
    Function fetch_staff() As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select (name),emp_id from staff_master where emp_id<>'E1'", con.dupcon)
        da.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Opens the withdrawal form inside the main MDI window, prefilled for an incentive payment to
    ''' the selected staff member, then closes this form.
    ''' </summary>
    Private Sub btnpay_Click(sender As Object, e As EventArgs) Handles btnpay.Click
        If cmbDist.Text = "" Then
            MsgBox("Please Select Staff")
            Exit Sub
        End If
        Paymentwithdraw.MdiParent = UniversalMaster
        Paymentwithdraw.txtpurpose.Text = "Incentive"
        Paymentwithdraw.txtincharge.Text = cmbDist.Text.Trim
        ' SelectedValue is emp_id because ValueMember is set to emp_id in the load handler.
        Paymentwithdraw.emp = cmbDist.SelectedValue
        ' The text passed keeps its "Bal:" prefix.
        Paymentwithdraw.lblincbal.Text = lblbalance.Text
        Paymentwithdraw.Show()
        UniversalMaster.Panel1.Controls.Add(Paymentwithdraw)
        Shortcuts.SendToBack()
        Paymentwithdraw.Location = New Point(0, 25)
        Paymentwithdraw.WindowState = FormWindowState.Normal
        Me.Close()
    End Sub

    ''' <summary>
    ''' Changing either date reruns the full refresh for the current staff member.
    ''' </summary>
    Private Sub dtfrom_ValueChanged(sender As Object, e As EventArgs) Handles dtfrom.ValueChanged
        cmbDist_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub dtTo_ValueChanged(sender As Object, e As EventArgs) Handles dtTo.ValueChanged
        cmbDist_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Opens the payment report for this staff member with its filter controls hidden, so it shows
    ''' only their incentive payments.
    ''' </summary>
    Private Sub lblpaidamt_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblpaidamt.LinkClicked
        If cmbDist.Text = "" Then
            MsgBox("Please Select Staff")
            Exit Sub
        End If
        paymentreport.MdiParent = UniversalMaster
        paymentreport.cbxPurpose.Text = "Incentive"
        paymentreport.cbxName.Text = cmbDist.Text.Trim
        ' The report gets the id found by the name lookup, which is empty when that lookup found
        ' no row.
        paymentreport.emp = lblempid.Text
        paymentreport.cbxName.Visible = False
        paymentreport.cbxPaymode.Visible = False
        paymentreport.cbxPurpose.Visible = False
        paymentreport.cmbTax.Visible = False
        paymentreport.Label3.Text = "Payment Report-" & cmbDist.Text.Trim
        paymentreport.Label4.Visible = False
        paymentreport.Label6.Visible = False
        paymentreport.Label7.Visible = False
        paymentreport.Show()
        UniversalMaster.Panel1.Controls.Add(paymentreport)
        Shortcuts.SendToBack()
        paymentreport.Location = New Point(0, 25)
        paymentreport.WindowState = FormWindowState.Normal
        Me.Close()
    End Sub
End Class
