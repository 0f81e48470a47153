''' <summary>
''' Lists sales returns from SalesAccounts dated between the two pickers, and opens another form on
''' a chosen row to view or rework that return. On load cb1 is checked and locked, so
''' btnsearch_Click takes the financial-year path through loadgriddup on con.dupcon; loadgrid on
''' con.sqlcon runs only when cb1 is unchecked. Each activation and each date change reruns the
''' search and rebuilds dgv from scratch. A button column hands the row's invoice number to
''' salesreturndetails or modification, sets up that form's controls, and on the modification paths
''' closes this list.
''' </summary>
Public Class SalesReturnList
    ''' <summary>
    ''' Supplies both connections: dupcon for the year-filtered query and sqlcon for the unfiltered
    ''' one.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Used only to read the current financial year into txtfyear.
    ''' </summary>
    Dim fc As New Finantialclass
    Private Sub SalesReturnList_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Activated fires each time this MDI child regains focus, so returning from another form
        ' refreshes the grid.
        btnsearch_Click(sender, e)
    End Sub

    Private Sub SalesReturnList_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Checking and disabling cb1 keeps the search on the financial-year path whenever cb1 is
        ' left alone.
        cb1.Checked = True
        cb1.Enabled = False
        If cb1.Checked = True Then
            Dim dtt As New DataTable
            dtt = fc.fetch_fina_year
            Try
                ' The year text is the first two columns of the first row joined by "/". With no
                ' rows, Rows(0) throws IndexOutOfRangeException, which is swallowed, and txtfyear
                ' keeps its previous text.
                txtfyear.Text = dtt.Rows(0)(0) & "/" & dtt.Rows(0)(1)
            Catch ex As System.IndexOutOfRangeException
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns invoiceno, Customer, rtn_date, DOP and sale_mode for status 1 rows in the given
    ''' financial year whose rtn_date lies in the range. BETWEEN includes both ends, but the dates
    ''' carry no time, so a return stamped 10:00 on the end day falls outside.
    ''' </summary>
    Function loadgriddup(ByVal fdate As String, ByVal tdate As String, ByVal fyear As String) As DataTable

        Dim da As SqlClient.SqlDataAdapter
        Dim dt As New DataTable
        da = New SqlClient.SqlDataAdapter("Select invoiceno,Customer,rtn_date,DOP,sale_mode from SalesAccounts where status=1 and fina_year=@fina_year and rtn_date between @fdate and @tdate ", con.dupcon)
        da.SelectCommand.Parameters.Add("@fdate", SqlDbType.DateTime, 100).Value = fdate
        da.SelectCommand.Parameters.Add("@tdate", SqlDbType.DateTime, 100).Value = tdate
        da.SelectCommand.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear


        ' Opens only if closed, and Finally closes dupcon whether Fill succeeds or throws, so an
        ' error reaches btnsearch_Click with the connection already shut.
        Try
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            da.Fill(dt)
        Finally
            con.dupcon.Close()
        End Try

        Return dt
    End Function

    ''' <summary>
    ''' Same query as loadgriddup without the fina_year filter, run on sqlcon.
    ''' </summary>
    Function loadgrid(ByVal fdate As String, ByVal tdate As String) As DataTable

        Dim da As SqlClient.SqlDataAdapter
        Dim dt As New DataTable
        da = New SqlClient.SqlDataAdapter("Select invoiceno,Customer,rtn_date,DOP,sale_mode from SalesAccounts where status=1 and rtn_date between @fdate and @tdate ", con.sqlcon)
        da.SelectCommand.Parameters.Add("@fdate", SqlDbType.DateTime, 100).Value = fdate
        da.SelectCommand.Parameters.Add("@tdate", SqlDbType.DateTime, 100).Value = tdate

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        con.sqlcon.Close()

        Return dt
    End Function

    ''' <summary>
    ''' Any picker change, including one made from code, reruns the search.
    ''' </summary>
    Private Sub dtp1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtp1.ValueChanged
        btnsearch_Click(sender, e)
    End Sub

    Private Sub dtp2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtp2.ValueChanged
        btnsearch_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The clicked column's name picks the action: btnselect views, colbtnReuse and colbtnmodify
    ''' open modification for editing.
    ''' </summary>
    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If dgv.Columns(e.ColumnIndex).Name = "btnselect" Then
            If dgv.CurrentRow.Cells("colpno").Value = "" Or dgv.CurrentRow.Cells("colpno").Value = Nothing Then
                Exit Sub
            End If
            ' View-only path: salesreturndetails is hosted in UniversalMaster.Panel1 at (0,25),
            ' and its editing buttons are hidden. This list stays open.
            salesreturndetails.MdiParent = UniversalMaster
            salesreturndetails.Show()
            UniversalMaster.Panel1.Controls.Add(salesreturndetails)
            salesreturndetails.Location = New Point(0, 25)
            salesreturndetails.txtInvoiceNo.Text = dgv.CurrentRow.Cells("colpno").Value
            salesreturndetails.btnAdd.Visible = False
            salesreturndetails.btnClear.Visible = False
            salesreturndetails.btnmodify1.Visible = False
            salesreturndetails.btnPrint.Visible = False
            salesreturndetails.btnSave.Visible = False
            salesreturndetails.btnselect.Visible = False
        ElseIf dgv.Columns(e.ColumnIndex).Name = "colbtnReuse" Then
            ' A DBNull or empty invoice number opens nothing.
            If IsDBNull(dgv.CurrentRow.Cells("colpno").Value) Or dgv.CurrentRow.Cells("colpno").Value = Nothing Then
                Exit Sub
            End If
            modification.MdiParent = UniversalMaster
            modification.Show()
            UniversalMaster.Panel1.Controls.Add(modification)
            modification.Location = New Point(0, 25)
            modification.txtInvoiceNo.Text = Trim(dgv.CurrentRow.Cells("colpno").Value)
            modification.btnSave.Visible = False
            modification.chkpricemode.Visible = True
            ' sale_mode comes from the grid. A null or empty value falls back to "R".
            Dim saleMode As String
            If IsDBNull(dgv.CurrentRow.Cells("colsale_mode").Value) = False Then
                saleMode = dgv.CurrentRow.Cells("colsale_mode").Value
            Else
                saleMode = ""
            End If
            If saleMode <> "" Then
                modification.TrnType = saleMode
            Else
                modification.TrnType = "R"
            End If

            ' Mode "R" unchecks chkpricemode and labels the price UP(R). Any other mode, e.g. "W",
            ' checks it and shows UP(W).
            If modification.TrnType = "R" Then
                modification.chkpricemode.Checked = False
                modification.Label9.Text = "UP(R)"
            Else
                modification.chkpricemode.Checked = True
                modification.Label9.Text = "UP(W)"
            End If

            modification.btnSaveRet.Visible = True
            modification.txtInvoiceNo.Enabled = False
            ' Runs modification's own modify handler after the invoice number and TrnType are set,
            ' so it works on them. The unlocking below comes after the call, so it overrides any
            ' state the call leaves on those controls.
            modification.bntmodify_Click(sender, e)

            modification.txtTo.Enabled = True
            modification.txtAddress.Enabled = True
            modification.txtTin.Enabled = True
            modification.txtCST.Enabled = True
            modification.txtTo.ReadOnly = False
            modification.txtAddress.ReadOnly = False
            modification.txtTin.ReadOnly = False
            modification.txtCST.ReadOnly = False
            ' Both amount fields start at zero.
            modification.txtmodpamt.Text = 0
            modification.txtmodchamt.Text = 0
            modification.txtTo.Focus()
            modification.rb1.Checked = True
            ' The invoice number's first character, uppercased, fixes one option and disables the
            ' other three: A→rbopt3, B→rbopt2, C→rbopt1, D→rbopt4. For example, "b17" gives "B"
            ' and selects rbopt2. Any other letter leaves all four options as they were.
            Dim ref As String = dgv.CurrentRow.Cells("colpno").Value.ToString.Substring(0, 1).ToUpper
            If ref = "A" Then
                modification.rbopt3.Checked = True
                modification.rbopt2.Enabled = False
                modification.rbopt1.Enabled = False
                modification.rbopt4.Enabled = False
            ElseIf ref = "B" Then
                modification.rbopt2.Checked = True
                modification.rbopt1.Enabled = False
                modification.rbopt3.Enabled = False
                modification.rbopt4.Enabled = False
            ElseIf ref = "C" Then
                modification.rbopt1.Checked = True
                modification.rbopt2.Enabled = False
                modification.rbopt3.Enabled = False
                modification.rbopt4.Enabled = False
            ElseIf ref = "D" Then
                modification.rbopt4.Checked = True
                modification.rbopt2.Enabled = False
                modification.rbopt3.Enabled = False
                modification.rbopt1.Enabled = False
            End If
            ' The list closes once modification is prepared. The next Activated of a new instance
            ' will search again.
            Me.Close()
        ElseIf dgv.Columns(e.ColumnIndex).Name = "colbtnmodify" Then
            If IsDBNull(dgv.CurrentRow.Cells("colpno").Value) Or dgv.CurrentRow.Cells("colpno").Value = Nothing Then
                Exit Sub
            End If

            modification.MdiParent = UniversalMaster
            modification.Show()
            UniversalMaster.Panel1.Controls.Add(modification)
            modification.Location = New Point(0, 25)
            modification.txtmodify.Text = "Modify"
            modification.txtInvoiceNo.Text = Trim(dgv.CurrentRow.Cells("colpno").Value)
            modification.btnSave.Visible = False
            modification.chkpricemode.Visible = True
            Dim saleMode As String
            If IsDBNull(dgv.CurrentRow.Cells("colsale_mode").Value) = False Then
                saleMode = dgv.CurrentRow.Cells("colsale_mode").Value
            Else
                saleMode = ""
            End If
            If saleMode <> "" Then
                modification.TrnType = saleMode
            Else
                modification.TrnType = "R"
            End If

            ' Same mode rule as Reuse, without changing the label.
            If modification.TrnType = "R" Then
                modification.chkpricemode.Checked = False
            Else
                modification.chkpricemode.Checked = True
            End If

            modification.btnSaveRet.Visible = True
            modification.txtInvoiceNo.Enabled = False
            modification.bntmodify_Click(sender, e)

            modification.txtTo.Enabled = True
            modification.txtAddress.Enabled = True
            modification.txtTin.Enabled = True
            modification.txtCST.Enabled = True
            modification.txtTo.ReadOnly = False
            modification.txtAddress.ReadOnly = False
            modification.txtTin.ReadOnly = False
            modification.txtCST.ReadOnly = False
            modification.txtmodpamt.Text = 0
            modification.txtmodchamt.Text = 0
            modification.txtTo.Focus()
            modification.rb1.Checked = True
            ' Same letter-to-option mapping as the Reuse path.
            Dim ref As String = dgv.CurrentRow.Cells("colpno").Value.ToString.Substring(0, 1).ToUpper
            If ref = "A" Then
                modification.rbopt3.Checked = True
                modification.rbopt2.Enabled = False
                modification.rbopt1.Enabled = False
                modification.rbopt4.Enabled = False
            ElseIf ref = "B" Then
                modification.rbopt2.Checked = True
                modification.rbopt1.Enabled = False
                modification.rbopt3.Enabled = False
                modification.rbopt4.Enabled = False
            ElseIf ref = "C" Then
                modification.rbopt1.Checked = True
                modification.rbopt2.Enabled = False
                modification.rbopt3.Enabled = False
                modification.rbopt4.Enabled = False
            ElseIf ref = "D" Then
                modification.rbopt4.Checked = True
                modification.rbopt2.Enabled = False
                modification.rbopt3.Enabled = False
                modification.rbopt1.Enabled = False
            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds dgv from the query chosen by cb1. Each result row becomes one grid row.
    ''' </summary>
    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        Dim dt As New DataTable
        If cb1.Checked = True Then
            dt.Rows.Clear()
            ' ToShortDateString drops the pickers' time of day, so each bound is midnight of the
            ' chosen day.
            dt = loadgriddup(dtp1.Value.ToShortDateString, dtp2.Value.ToShortDateString, txtfyear.Text.Trim)
            dgv.Rows.Clear()
            For p As Integer = 0 To dt.Rows.Count - 1
                ' On this path, rows with a null invoiceno are skipped so every shown row has a
                ' number for the buttons.
                If IsDBNull(dt.Rows(p)(0)) = False Then
                    ' NewRowIndex is the position Add inserts at, so rowindex addresses the row
                    ' just added.
                    Dim rowindex As Integer = dgv.NewRowIndex
                    dgv.Rows.Add()
                    dgv.Rows(rowindex).Cells("colpno").Value = dt.Rows(p)(0)
                    dgv.Rows(rowindex).Cells("coldealer").Value = dt.Rows(p)(1)
                    dgv.Rows(rowindex).Cells("colrdate").Value = dt.Rows(p)(2)
                    ' DOP is fetched but not shown. sale_mode is read by name and kept in
                    ' colsale_mode for the Reuse and Modify buttons.
                    dgv.Rows(rowindex).Cells("colsale_mode").Value = dt.Rows(p)("sale_mode")
                End If
            Next
        Else
            dt.Rows.Clear()
            dt = loadgrid(dtp1.Value.ToShortDateString, dtp2.Value.ToShortDateString)
            dgv.Rows.Clear()
            ' Unlike the year path, every row is copied, including any with a null invoiceno.
            For p As Integer = 0 To dt.Rows.Count - 1
                Dim rowindex As Integer = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(rowindex).Cells("colpno").Value = dt.Rows(p)(0)
                dgv.Rows(rowindex).Cells("coldealer").Value = dt.Rows(p)(1)
                dgv.Rows(rowindex).Cells("colrdate").Value = dt.Rows(p)(2)
                dgv.Rows(rowindex).Cells("colsale_mode").Value = dt.Rows(p)("sale_mode")
            Next
        End If
    End Sub
End Class
