Imports System.Data.SqlClient
''' <summary>
''' GST rates item by item, for companies that sell by weight (tmr): such items are billed from
''' all their batches at once, so the rate is set on the item master and on every live stock batch
''' of the item together. The ticked items get the CGST and SGST entered, or IGST alone for
''' another state.
''' </summary>
Public Class AddGstItem
    Dim con As New connection
    Dim com As New companyregisteration
    Dim companystate As String = ""

    Private Sub AddGstItem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dt As DataTable = com.fetchcompanydetails()
        ' Column 9 of the company details is its state.
        If dt.Rows.Count > 0 Then
            companystate = dt.Rows(0)(9).ToString.Trim.ToUpper
        End If
        Dim da As New SqlDataAdapter("SELECT DISTINCT(category) FROM ITEMMASTER WHERE status = 0 and category is not null", con.dupcon)
        Dim dtcat As New DataTable
        da.Fill(dtcat)
        cmbcate.Items.Clear()
        cmbcate.Items.Add("-All-")
        For i As Integer = 0 To dtcat.Rows.Count - 1
            cmbcate.Items.Add(dtcat.Rows(i)(0).ToString)
        Next
        da = New SqlDataAdapter("select distinct(state) from StateMaster where status=0", con.dupcon)
        Dim dtstate As New DataTable
        da.Fill(dtstate)
        cmbstate.Items.Clear()
        For i As Integer = 0 To dtstate.Rows.Count - 1
            cmbstate.Items.Add(dtstate.Rows(i)(0).ToString.ToUpper)
        Next
        If companystate <> "" And Not cmbstate.Items.Contains(companystate) Then
            cmbstate.Items.Add(companystate)
        End If
        cmbstate.Text = companystate
        ' Selecting "-All-" lists every item.
        cmbcate.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Lists the live items of the chosen category with their present tax and the CGST and SGST
    ''' of their stock.
    ''' </summary>
    Sub loaditems()
        Dim str As String = "SELECT i.ItemCode, i.item + ',' + isnull(i.subcategory,'') + ',' + i.company AS item, i.Tax, (select max(s.CGST) from STOCKREPORT s where s.ItemCode=i.ItemCode and s.status=0) AS cgst, (select max(s.SGST) from STOCKREPORT s where s.ItemCode=i.ItemCode and s.status=0) AS sgst FROM ITEMMASTER i WHERE i.status=0"
        If cmbcate.Text <> "-All-" Then
            str = str & " and i.category=@category"
        End If
        str = str & " order by i.item"
        Dim da As New SqlDataAdapter(str, con.dupcon)
        da.SelectCommand.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = cmbcate.Text
        Dim dt As New DataTable
        da.Fill(dt)
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add()
            dgv.Rows(i).Cells("colselect").Value = False
            dgv.Rows(i).Cells("colitemcode").Value = dt.Rows(i)("ItemCode")
            dgv.Rows(i).Cells("colitem").Value = dt.Rows(i)("item")
            dgv.Rows(i).Cells("coltax").Value = Val(dt.Rows(i)("Tax").ToString)
            dgv.Rows(i).Cells("colcgst").Value = Val(dt.Rows(i)("cgst").ToString)
            dgv.Rows(i).Cells("colsgst").Value = Val(dt.Rows(i)("sgst").ToString)
        Next
    End Sub

    Private Sub cmbcate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbcate.SelectedIndexChanged
        loaditems()
    End Sub

    ''' <summary>
    ''' Another state than the company's has no CGST: its box is zeroed and the other box takes
    ''' the IGST rate.
    ''' </summary>
    Private Sub cmbstate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbstate.SelectedIndexChanged
        If cmbstate.Text.Trim.ToUpper = companystate Then
            txtCST.Enabled = True
            Label2.Text = "Enter SGST"
        Else
            txtCST.Enabled = False
            txtCST.Text = 0
            Label2.Text = "Enter IGST"
        End If
    End Sub

    Private Sub btnselectall_Click(sender As Object, e As EventArgs) Handles btnselectall.Click
        For i As Integer = 0 To dgv.Rows.Count - 1
            dgv.Rows(i).Cells("colselect").Value = True
        Next
    End Sub

    Private Sub btnsubmit_Click(sender As Object, e As EventArgs) Handles btnsubmit.Click
        If txtCST.Text = "" Or Not IsNumeric(txtCST.Text) Then
            MsgBox("Enter CGST", MsgBoxStyle.Information, "Assign CGST")
            txtCST.Text = 0
            txtCST.Focus()
            Exit Sub
        End If
        If txtsgst.Text = "" Or Not IsNumeric(txtsgst.Text) Then
            MsgBox("Enter SGST", MsgBoxStyle.Information, "Assign SGST")
            txtsgst.Text = 0
            txtsgst.Focus()
            Exit Sub
        End If
        dgv.EndEdit()
        Dim count As Integer = 0
        For i As Integer = 0 To dgv.Rows.Count - 1
            If dgv.Rows(i).Cells("colselect").Value = True Then
                count = count + updateGST(dgv.Rows(i).Cells("colitemcode").Value.ToString, Val(txtCST.Text), Val(txtsgst.Text), cmbstate.Text.Trim.ToUpper)
            End If
        Next
        If count > 0 Then
            MsgBox("Updated Successfully", MsgBoxStyle.Information, "Assign GST")
            loaditems()
        Else
            MsgBox("Please select the items", MsgBoxStyle.Information, "Assign GST")
        End If
    End Sub

    ''' <summary>
    ''' Sets the tax of the item in the item master and the rates and state of all its live stock
    ''' batches; returns the item master rows changed.
    ''' </summary>
    Public Function updateGST(ByVal itemcode As String, ByVal CGST As Double, ByVal SGST As Double, ByVal state As String) As Integer
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Dim cmd As New SqlCommand("update ITEMMASTER set Tax=@tax where ItemCode=@itemcode and status=0", con1, trans)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        cmd.Parameters.Add("@tax", SqlDbType.Float).Value = CGST + SGST
        Dim i As Integer = cmd.ExecuteNonQuery
        cmd = New SqlCommand("update STOCKREPORT set CGST=@CGST, SGST=@SGST, tax=@tax, state=@state where ItemCode=@itemcode and status=0", con1, trans)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        cmd.Parameters.Add("@CGST", SqlDbType.Float).Value = CGST
        cmd.Parameters.Add("@SGST", SqlDbType.Float).Value = SGST
        cmd.Parameters.Add("@tax", SqlDbType.Float).Value = CGST + SGST
        cmd.Parameters.Add("@state", SqlDbType.VarChar, 100).Value = state
        cmd.ExecuteNonQuery()
        trans.Commit()
        con1.Close()
        Return i
    End Function

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
