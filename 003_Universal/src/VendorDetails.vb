' A form for entering reorder quantities per vendor. On load it shows the financial year and fills
' the vendor list with vendors that have stock rows with status 0 in that year. Picking a vendor
' fills the grid through loadgrid and puts the cursor in column index 5. Save runs the
' mobile-number update first, then writes each row's quantity through add_reorder.
Imports System.Data.SqlClient
Public Class VendorDetails
    Dim fy As New Finantialclass
    Dim op As New operations
    Dim con As New connection
    Dim EditRow As Integer = -1
    Private Sub VendorDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        dt = fy.fetch_fina_year
        ' Joins the first two columns of the first row as "A/B". This text is also the year filter
        ' for the vendor query and for loadgrid.
        txtfyear.Text = dt.Rows(0)(0) & "/" & dt.Rows(0)(1)

        Dim da As New SqlDataAdapter("select distinct(ventor) from stockreport where fina_year=@fina_year and status=0", con.dupcon())
        da.SelectCommand.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim()
        Dim dt2 As New DataTable
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt2)
        Dim i As Integer
        For i = 0 To dt2.Rows.Count - 1
            cboVendor.Items.Add(dt2.Rows(i)(0))
        Next

    End Sub
    Sub loadgrid()
        ' Clearing first means switching vendors replaces the rows instead of appending to them.
        Dgv1.Rows.Clear()
        Dim dt As New DataTable
        dt = op.searchvendor(txtfyear.Text.Trim(), cboVendor.Text.Trim())
        Dim i As Integer
        For i = 0 To dt.Rows.Count - 1
            Dgv1.Rows.Add()
            Dgv1.Rows(i).Cells("colItemCode").Value = dt.Rows(i)(0)
            Dgv1.Rows(i).Cells("colcompany").Value = dt.Rows(i)(1)
            Dgv1.Rows(i).Cells("colitem").Value = dt.Rows(i)(2)
            Dgv1.Rows(i).Cells("colqty").Value = dt.Rows(i)(3)
            ' Source columns 4 to 6 are not shown in the grid.
            Dgv1.Rows(i).Cells("colsubcategory").Value = dt.Rows(i)(7)
        Next
    End Sub

    Private Sub cboVendor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboVendor.SelectedIndexChanged
        loadgrid()
        Dgv1.Focus()
        Dgv1.ClearSelection()
        ' Assumes the chosen vendor produced at least one row.
        Dgv1.Rows(0).Cells("colreqty").Selected = True
        Dgv1.CurrentCell = Dgv1(5, 0)
    End Sub
    
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keydata As Keys) As Boolean
        ' Enter is swallowed here and raised as the form's own KeyDown. Returning True marks the
        ' key as handled, so the default Enter handling does not run.
        If keydata = Keys.Enter Then
            OnKeyDown(New KeyEventArgs(keydata))
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keydata)
        End If
    End Function
    Private Sub Dgv1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Dgv1.KeyDown

        If e.KeyCode = Keys.Enter Then
            Dgv1.ClearSelection()
            ' Moves down one row in the same column.
            Dgv1.CurrentCell = Dgv1(5, Dgv1.CurrentRow.Index + 1)
        End If

    End Sub

    Private Sub Dgv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Dgv1.KeyPress
        ' Any keypress pulls the cursor back to column index 5 of the current row.
        Dgv1.ClearSelection()
        Dgv1.CurrentCell = Dgv1(5, Dgv1.CurrentRow.Index)
    End Sub

    Private Sub btnMobile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMobile.Click
        ' Exit Sub leaves only this method, so when Save calls it with no mobile number, the
        ' message shows and saving still continues.
        If txtMob.Text = "" Then
            MsgBox("Please enter Mobile no!", MsgBoxStyle.Information, "Mobile No")
            Exit Sub
        End If
        Dim m As Integer = 0
        Dim str As String
        str = "update purchasemaster set mob=@mob where upper(dealer)=@dealer and status=0"
        Dim cmd As New SqlCommand(str, con.dupcon)
        cmd.Parameters.Add("@mob", SqlDbType.VarChar, 50).Value = txtMob.Text.Trim()
        ' Upper-casing both sides makes the dealer match case-insensitive.
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 50).Value = cboVendor.Text.Trim().ToUpper()
        m = cmd.ExecuteNonQuery()
        If m > 0 Then
            MsgBox("Mobile number saved successfully")
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim x As Integer = 0
        Dim qty As Integer = 0
        btnMobile_Click(sender, e)
        Dim i As Integer
        ' Stops one row short, so the grid's last row is never saved.
        For i = 0 To Dgv1.Rows.Count - 2
            ' A blank or non-numeric cell is saved as 0; for example "abc" gives 0 and "12" gives
            ' 12.
            If IsDBNull(Dgv1.Rows(i).Cells("colreqty").Value) Or Not IsNumeric(Dgv1.Rows(i).Cells("colreqty").Value) Then
                qty = 0
            Else
                qty = Dgv1.Rows(i).Cells("colreqty").Value
            End If
            x = add_reorder(Dgv1.Rows(i).Cells("colItemcode").Value, qty)

        Next
        ' x holds only the last row's update count, so the message reflects that row alone.
        If x > 0 Then
            MsgBox("Reoder level inserted successfully")
        Else
            MsgBox("Add Reoder level")
        End If
    End Sub

    Function add_reorder(ByVal ItemCode As String, ByVal reqty As String) As Integer
        Dim m As Integer = 0
        Dim str As String
        ' The quantity is stored as text in macid for every stock row with this item code, in any
        ' year. The method returns how many rows were updated.
        str = "update stockreport set macid=@reqty where ItemCode=@ItemCode"
        Dim cmd As New SqlCommand(str, con.dupcon)
        cmd.Parameters.Add("@reqty", SqlDbType.VarChar, 50).Value = reqty
        cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 50).Value = ItemCode
        m = cmd.ExecuteNonQuery()
        Return m
    End Function
End Class
