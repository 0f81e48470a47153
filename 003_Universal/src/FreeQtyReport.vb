' Builds a report of free-quantity lines and shows them in a grid with a total. Purchase mode
' lists purchase detail rows with free_qty above zero. Sales mode lists sales detail rows not
' marked 'With Cost', joined to their open sales header. Load fills the distributor list, and each
' change of report type or filter text reruns btnSearch_Click. That method rebuilds the grid and
' total from nothing each time, using the one connection held by con.
Imports System.Data.SqlClient

Public Class FreeQtyReport
    Dim con As New connection
    Private Sub FreeQtyReport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter and Escape are turned into Tab and Shift+Tab keystrokes, so Enter moves focus
        ' forward and Escape moves it back.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        ElseIf e.KeyCode = Keys.Escape Then
            SendKeys.Send("+{TAB}")
        End If
    End Sub

    Private Sub FreeQtyReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dtt As New DataTable
        ' Only vendors that appear on sales detail rows with status 0 are offered, each listed
        ' once.
        Dim adp As New SqlDataAdapter("select distinct(ventor) from salesdetails where status=0", con.dupcon)
        Dim dtvent As New DataTable
        ' The connection is opened only when closed. Later adapter fills find it open and leave it
        ' open.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        adp.Fill(dtvent)
        For x As Integer = 0 To dtvent.Rows.Count - 1
            cmbdis.Items.Add(dtvent.Rows(x).Item(0))
        Next
        ' Setting the index raises SelectedIndexChanged if the index changes, and that runs a
        ' first search before focus moves to the start date.
        cmbForm.SelectedIndex = 0
        dtfrom.Focus()
    End Sub

    Private Sub cmbForm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbForm.SelectedIndexChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        lblTotal.Text = ""
        Dim str As String = ""

        ' Index 0 of cmbForm is PURCHASE. The purchase query ignores cmbdis. For sales, cmbdis
        ' index 0 is the designer's "ALL" entry; it, or no choice, drops the distributor filter.
        If cmbForm.SelectedIndex = 0 Then
            str = "SELECT dop, PurchaseNo,ventor, company, item, subcategory, bcode, free_qty FROM PURCHASEDETAILS WHERE (status = 0) AND (free_qty > 0) and dop between @sdate and @edate and company like @company and item like @item and subcategory like @subcategory and ventor like @name "
        ElseIf cmbdis.SelectedIndex <= 0 Then
            str = "SELECT d.sop, d.invoiceNo,h.custname, d.company, d.item, d.subcategory, d.bcode, d.qty FROM salesDETAILS d inner join salesmaster h on h.invoiceno=d.invoiceno WHERE (d.status = 0) and h.status=0  AND (d.freeqty <> 'With Cost') and d.sop between @sdate and @edate and d.company like @company and d.item like @item and d.subcategory like @subcategory and h.custname like @name "
        Else
            str = "SELECT d.sop, d.invoiceNo,h.custname, d.company, d.item, d.subcategory, d.bcode, d.qty FROM salesDETAILS d inner join salesmaster h on h.invoiceno=d.invoiceno WHERE (d.status = 0) and h.status=0 and d.ventor=@vendor AND (d.freeqty <> 'With Cost') and d.sop between @sdate and @edate and d.company like @company and d.item like @item and d.subcategory like @subcategory and h.custname like @name "
        End If
        ' Each filter is trimmed and gets a trailing %, so LIKE matches by prefix. For example
        ' "ab" becomes "ab%", and an empty box becomes "%", which matches any non-null value.
        Dim company As String = txtCaompany.Text.Trim & "%"
        Dim item As String = txtItem.Text.Trim & "%"
        Dim subcategory As String = txtSubcat.Text.Trim & "%"
        Dim n As String = txtName.Text.Trim & "%"
        ' The grid is cleared first so repeated searches replace rows rather than append them.
        dgv1.Rows.Clear()
        Dim ls As New SqlDataAdapter(str, con.dupcon)
        Dim dt As New DataTable
        ' Short date strings drop the time of day, so both bounds fall at midnight and BETWEEN
        ' includes both.
        ls.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtfrom.Value.ToShortDateString
        ls.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtTo.Value.ToShortDateString
        ls.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        ls.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        ls.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        ls.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = n
        ' Always supplied, but only the filtered sales query refers to @vendor. It holds the
        ' trimmed, upper-cased distributor text.
        ls.SelectCommand.Parameters.Add("@vendor", SqlDbType.VarChar, 500).Value = cmbdis.Text.Trim.ToUpper
        ls.Fill(dt)

        ' Columns are copied by position. Column 7 holds free_qty for purchases and qty for sales.
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv1.Rows.Add()
            dgv1.Rows(i).Cells(0).Value = dt.Rows(i).Item(0)
            dgv1.Rows(i).Cells(1).Value = dt.Rows(i).Item(1)
            dgv1.Rows(i).Cells(2).Value = dt.Rows(i).Item(2)
            dgv1.Rows(i).Cells(3).Value = dt.Rows(i).Item(3)
            dgv1.Rows(i).Cells(4).Value = dt.Rows(i).Item(4)
            dgv1.Rows(i).Cells(5).Value = dt.Rows(i).Item(5)
            dgv1.Rows(i).Cells(6).Value = dt.Rows(i).Item(6)
            dgv1.Rows(i).Cells(7).Value = dt.Rows(i).Item(7)
            ' The total starts as "", which Val reads as 0. Quantities 2 then 3 give "5"; a value
            ' without leading digits adds 0.
            lblTotal.Text = Val(lblTotal.Text) + Val(dt.Rows(i).Item(7))
        Next
    End Sub

    ''' <summary>
    ''' Each keystroke in a filter box reruns the whole query.
    ''' </summary>
    Private Sub txtCaompany_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCaompany.TextChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub txtItem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItem.TextChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub txtSubcat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubcat.TextChanged
        btnSearch_Click(sender, e)
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        btnSearch_Click(sender, e)
    End Sub
End Class
