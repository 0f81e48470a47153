' Records a production run: it works out which components and how many a run needs, lets the user
' pick stock batches to cover them, and then saves the run while moving stock. Picking company,
' item and subcategory fills in the product's item code and mfid. Processing then lists each
' needed component with its quantity, scaled by the run size. Picking a component row loads its
' batch codes and purchase price, and Add appends a batch line and recomputes the totals. Submit,
' modify and delete each open the shared trans on con1, call the insert, update and delete helpers
' in a fixed order, and commit or roll back as one unit. Choosing an existing ID in cbosearch
' switches the form from add mode into modify and delete mode.
Imports System.Data.SqlClient
''' <summary>
''' Production-entry form. dgv lists the components a run needs, and dgv1 holds the batches picked
''' for them. Reads go through con.dupcon, and writes go through con1 inside a transaction. It is
''' the code of ManufacturingItems, whose designer holds all of these controls.
''' </summary>
Partial Public Class ManufacturingItems
    ''' <summary>
    ''' Starts the form in add mode: submit is on, and modify and delete stay off until a saved
    ''' record is chosen in cbosearch. Binding cbocomp selects its first company, which starts the
    ''' cascade that fills the item and subcategory lists.
    ''' </summary>
    Private Sub ManufacturingItems_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        btnsubmit.Enabled = True
        btnmodify.Enabled = False
        btndelete.Enabled = False
        cbocomp.DataSource = LoadCompany()
        ' Proposes the next ID from the highest slno. For example, a max slno of 41 gives "MF42",
        ' and an empty table gives "MF1".
        lblid.Text = "MF" + GenerateID().ToString
        Dim list As New ArrayList
        ' Only records with status 0 are offered in the search list.
        list = LoadMFID()
        cbosearch.Items.Clear()
        For i As Integer = 0 To list.Count - 1
            cbosearch.Items.Add(list(i))
        Next
        txtsearch.Visible = False
        btnsearch.Visible = False
    End Sub
    ''' <summary>
    ''' Reads on con1 and closes it afterwards, so con1 must not be expected to stay open after this
    ''' call.
    ''' </summary>
    Function LoadMFID() As ArrayList
        Dim list As New ArrayList
        Dim cmd As New SqlCommand("select ID from MANUFACTURING_PRODUCT where status=0", con1)
        Dim dr As SqlDataReader
        If con1.State = ConnectionState.Closed Then
            con1.Open()
        End If
        dr = cmd.ExecuteReader
        While dr.Read
            list.Add(dr(0))
        End While
        dr.Close()
        con1.Close()
        Return list
    End Function

    ''' <summary>
    ''' Like the other readers here, it opens con.dupcon only when it is closed and always closes it
    ''' before returning.
    ''' </summary>
    Function LoadCompany() As ArrayList
        Dim list As New ArrayList
        Dim cmd As New SqlCommand("select distinct(Make) from ProductMaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            list.Add(dr(0))
        End While
        dr.Close()
        con.dupcon.Close()
        Return list
    End Function
    ''' <summary>
    ''' Gives the distinct products of one make, which feed cboitem when the company changes.
    ''' </summary>
    Function LoadItem(ByVal comp As String) As ArrayList
        Dim list As New ArrayList
        Dim cmd As New SqlCommand("select distinct(Product)from ProductMaster where status=0 and Make=@Make", con.dupcon)
        cmd.Parameters.Add("@Make", SqlDbType.VarChar, 350).Value = comp
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            list.Add(dr(0))
        End While
        dr.Close()
        con.dupcon.Close()
        Return list
    End Function

    ''' <summary>
    ''' Filters on both make and product, so the subcategory list always belongs to the current
    ''' company and item pair.
    ''' </summary>
    Function LoadSubcategory(comp As String, item As String) As ArrayList
        Dim list As New ArrayList
        Dim cmd As New SqlCommand("select distinct(Subcat) from ProductMaster where status=0 and Make=@Make and Product=@Product", con.dupcon)
        cmd.Parameters.Add("@Make", SqlDbType.VarChar, 350).Value = comp
        cmd.Parameters.Add("@Product", SqlDbType.VarChar, 350).Value = item
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            list.Add(dr(0))
        End While
        dr.Close()
        con.dupcon.Close()
        Return list
    End Function

    ''' <summary>
    ''' The loop keeps only the last value read. There is no ORDER BY, so if several distinct mfid
    ''' values match, which one wins is not fixed. With no match the result is Nothing.
    ''' </summary>
    Function LoadMFID(comp As String, item As String, subcat As String) As String
        Dim str As String = Nothing
        Dim cmd As New SqlCommand("select distinct(mfid)from ProductMaster where status=0 and Make=@Make and Product=@Product and Subcat=@Subcat", con.dupcon)
        cmd.Parameters.Add("@Make", SqlDbType.VarChar, 350).Value = comp
        cmd.Parameters.Add("@Product", SqlDbType.VarChar, 350).Value = item
        cmd.Parameters.Add("@Subcat", SqlDbType.VarChar, 350).Value = subcat
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            str = dr(0)
        End While
        dr.Close()
        con.dupcon.Close()
        Return str
    End Function

    ''' <summary>
    ''' Works the same way as the mfid lookup: the last item code read wins, and Nothing comes back
    ''' when no product matches.
    ''' </summary>
    Function LoadItemCode(comp As String, item As String, subcat As String) As String
        Dim str As String = Nothing
        Dim cmd As New SqlCommand("select distinct(itemcode)from ProductMaster where status=0 and Make=@Make and Product=@Product and Subcat=@Subcat", con.dupcon)
        cmd.Parameters.Add("@Make", SqlDbType.VarChar, 350).Value = comp
        cmd.Parameters.Add("@Product", SqlDbType.VarChar, 350).Value = item
        cmd.Parameters.Add("@Subcat", SqlDbType.VarChar, 350).Value = subcat
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            str = dr(0)
        End While
        dr.Close()
        con.dupcon.Close()

        Return str

    End Function

    ''' <summary>
    ''' The first step of the cascade: a new company reloads the items, which in turn reloads the
    ''' subcategories.
    ''' </summary>
    Private Sub cbocomp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbocomp.SelectedIndexChanged
        cboitem.DataSource = LoadItem(cbocomp.Text.Trim)
    End Sub

    Private Sub cboitem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboitem.SelectedIndexChanged
        cbosubcat.DataSource = LoadSubcategory(cbocomp.Text.Trim, cboitem.Text)
    End Sub

    ''' <summary>
    ''' Fills the item code and mfid for the chosen product. Processing uses txtmcode to find its
    ''' parts, and submit saves both values in the header row.
    ''' </summary>
    Private Sub cbosubcat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosubcat.SelectedIndexChanged
        lblid1.Text = LoadItemCode(cbocomp.Text.Trim, cboitem.Text.Trim, cbosubcat.Text.Trim)
        txtmcode.Text = LoadMFID(cbocomp.Text.Trim, cboitem.Text.Trim, cbosubcat.Text.Trim)
    End Sub

    ''' <summary>
    ''' Checks that a product and a numeric run quantity are set, then lists the product's parts
    ''' from ProductDetails with each spare quantity multiplied by the run quantity.
    ''' </summary>
    Private Sub btnprocess_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnprocess.Click
        If cbocomp.Text.Trim = "" Then
            MsgBox("Please select Company name")
            cbocomp.Focus()
            Exit Sub
        End If
        If cboitem.Text.Trim = "" Then
            MsgBox("Please select item name")
            cboitem.Focus()
            Exit Sub
        End If
        If cbosubcat.Text.Trim = "" Then
            MsgBox("Please select Subcategory ")
            cboitem.Focus()
            Exit Sub
        End If
        If txtQty1.Text.Trim = "" Then
            MsgBox("Please enter Quantity")
            txtQty1.Focus()
            Exit Sub
        ElseIf IsNumeric(txtQty1.Text) = False Then
            MsgBox("Please enter a valid number")
            txtQty1.Focus()
            Exit Sub
        End If
        Dim dt As DataTable
        Dim sql_da As SqlDataAdapter
        Dim sql_str As String
        Dim i As Integer
        dt = New DataTable
        sql_str = "select itmslno,Itemcode,Sparecomp,SpareItem,Sparesubcat,SpareQty from ProductDetails where mfid=@mfid and status =0"
        sql_da = New SqlDataAdapter(sql_str, con.dupcon)
        sql_da.SelectCommand.Parameters.Add("@mfid", SqlDbType.VarChar, 50).Value = txtmcode.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        sql_da.Fill(dt)
        ' Clearing dgv1 as well throws away any batches already picked, because they were sized
        ' for the previous requirement.
        dgv1.Rows.Clear()
        dgv.Rows.Clear()
        Dim index As Integer
        For i = 0 To dt.Rows.Count - 1
            ' Rows.Add inserts just above the new-row placeholder, so the placeholder's old index
            ' is the index of the row just added.
            index = dgv.NewRowIndex
            dgv.Rows.Add()
            dgv.Rows(index).Cells("colslno").Value = dt.Rows(i).Item(0)
            dgv.Rows(index).Cells("colitmcode").Value = dt.Rows(i).Item(1)
            dgv.Rows(index).Cells("colcomp").Value = dt.Rows(i).Item(2)
            dgv.Rows(index).Cells("colitem").Value = dt.Rows(i).Item(3)
            dgv.Rows(index).Cells("colsubcat").Value = dt.Rows(i).Item(4)
            ' The required quantity is run size times quantity per unit. For example, a run of 5
            ' with SpareQty 3 gives 15. The IsNumeric check above keeps the text operand
            ' convertible.
            dgv.Rows(index).Cells("colQty").Value = txtQty1.Text * dt.Rows(i).Item(5)
        Next
        con.dupcon.Close()
    End Sub
    ''' <summary>
    ''' Clicking the select cell of a component copies that row into the edit boxes so batches can
    ''' be picked for it.
    ''' </summary>
    Private Sub dgv_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If dgv.Columns(e.ColumnIndex).Name = "colselect" Then
            ' In VB a Nothing cell value compares equal to "", so the empty placeholder row is
            ' skipped as well.
            If dgv.CurrentRow.Cells("colitmcode").Value = "" Then
                Exit Sub
            End If
            txtitmcode.Text = dgv.CurrentRow.Cells("colitmcode").Value
            txtcomp.Text = dgv.CurrentRow.Cells("colcomp").Value
            txtitmname.Text = dgv.CurrentRow.Cells("colitem").Value
            txtsubcat.Text = dgv.CurrentRow.Cells("colsubcat").Value
            txtqty.Text = dgv.CurrentRow.Cells("colQty").Value

            ' Called directly so the batch list reloads even when the subcategory text is
            ' unchanged, which means TextChanged would not fire.
            txtsubcat_TextChanged(sender, e)
            cbobatchcode.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Lists batches by company, item and subcategory without checking quantity, so a batch with no
    ''' stock can appear; its price then loads as 0.
    ''' </summary>
    Function LoadBatchcode(comp As String, item As String, subcat As String) As ArrayList
        Dim cmd As New SqlCommand("select distinct(Batchcode) from STOCKREPORT where company=@company and item=@item and subcategory=@subcategory and status=0", con.dupcon)
        Dim dr As SqlDataReader
        Dim list As New ArrayList
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 350).Value = comp
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 350).Value = item
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 350).Value = subcat
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader
        While dr.Read
            list.Add(dr(0))
        End While
        dr.Close()
        con.dupcon.Close()
        Return list
    End Function

    Private Sub txtsubcat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsubcat.TextChanged
        cbobatchcode.DataSource = LoadBatchcode(txtcomp.Text, txtitmname.Text, txtsubcat.Text)
    End Sub

    ''' <summary>
    ''' Only batches with qty &gt; 0 return a price. Otherwise the Double stays at its default of 0,
    ''' and the last distinct price read wins.
    ''' </summary>
    Function LoadPPrice(batchcode As String, comp1 As String, item1 As String, subcat As String) As Double
        Dim cmd As New SqlCommand("select distinct(p_price) from STOCKREPORT where batchcode=@batchcode and company=@company and Item=@Item and subcategory=@subcategory and status=0 and qty>0 ", con.dupcon)
        Dim dr As SqlDataReader
        Dim str As Double
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 350).Value = batchcode
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 350).Value = comp1
        cmd.Parameters.Add("@Item", SqlDbType.VarChar, 350).Value = item1
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 350).Value = subcat
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader
        While dr.Read
            str = dr(0)
        End While
        dr.Close()
        con.dupcon.Close()
        Return str
    End Function

    Private Sub cbobatchcode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobatchcode.SelectedIndexChanged
        ' lblprice feeds the purchase value that Add calculates for the picked line.
        lblprice.Text = LoadPPrice(cbobatchcode.Text, txtcomp.Text, txtitmname.Text, txtsubcat.Text)
    End Sub

    ''' <summary>
    ''' Validates the batch and quantity, checks stock, rejects a repeat of the same batch and item
    ''' code, then appends the line and recomputes the totals.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If cbobatchcode.Text = "" Then
            MsgBox("Please select a batchcode")
            cbobatchcode.Focus()
            Exit Sub
        End If
        If txtsubcat.Text.Trim = "" Then
            MsgBox("Please select an item")
            txtqty.Focus()
            Exit Sub
        End If
        If IsNumeric(txtqty.Text) = False Then
            MsgBox("Please enter a valid number")
            txtqty.Focus()
            Exit Sub
        Else
            Try
                Dim tot As Double
                ' Stopping at Count - 2 leaves out the placeholder row. The sum covers every batch
                ' already picked for this item name, across all batches.
                For i As Integer = 0 To dgv1.Rows.Count - 2
                    If txtitmname.Text.Trim = dgv1.Rows(i).Cells("colitem1").Value Then
                        tot = tot + dgv1.Rows(i).Cells("colQty1").Value
                    End If
                Next
                txtsrchtot.Visible = False
                txtsrchup.Visible = False
                txtup.Visible = True
                lbltotal.Visible = True
                txtdtls.Visible = True
                lblUP.Visible = True
                ' The compare is against the stock of the selected batch. For example, 4 already
                ' picked plus 3 more is 7, which exceeds a stock of 6, so the line is refused. A
                ' missing stock row reads as 0 and refuses any positive amount.
                If tot + Val(txtqty.Text) > LoadStockQty(txtitmcode.Text, cbobatchcode.Text) Then
                    MsgBox(" Required quantity is not in the Stock")
                    Exit Sub
                End If
                ' IsDuplicate shows its own message, so this path just stops.
                If IsDuplicate() = True Then
                    Exit Sub
                End If
                Dim index As Integer
                index = dgv1.NewRowIndex
                dgv1.Rows.Add()
                ' Numbering starts at 1. Submit, modify and delete save only rows whose number is
                ' above 0, which leaves out the placeholder.
                dgv1.Rows(index).Cells("colSlno1").Value = index + 1
                dgv1.Rows(index).Cells("colmfid").Value = txtitmcode.Text
                dgv1.Rows(index).Cells("colitmcode1").Value = txtitmcode.Text.Trim.ToUpper
                dgv1.Rows(index).Cells("colcomp1").Value = txtcomp.Text.Trim.ToUpper
                dgv1.Rows(index).Cells("colitem1").Value = txtitmname.Text.Trim.ToUpper
                dgv1.Rows(index).Cells("colsubcat1").Value = txtsubcat.Text.Trim.ToUpper
                dgv1.Rows(index).Cells("colbatchcode").Value = cbobatchcode.Text
                dgv1.Rows(index).Cells("colQty1").Value = Val(txtqty.Text.Trim.ToUpper)
                ' The purchase value is quantity times unit price. For example, 3 at 12.5 gives
                ' 37.5.
                dgv1.Rows(index).Cells("colpurchase").Value = Val(txtqty.Text) * Val(lblprice.Text.Trim)
                lbltotal.Text = ""

                For i As Integer = 0 To dgv1.Rows.Count - 1
                    ' The "0.00" format has no group separator, so Val can read lbltotal back on
                    ' the next pass. With a comma, "1,200.00" would read back as 1.
                    lbltotal.Text = Format(Val(lbltotal.Text) + Val(dgv1.Rows(i).Cells("colpurchase").Value), "0.00")
                    ' The per-unit cost is the running total divided by the run quantity. For
                    ' example, 75.00 over a run of 5 is 15.00. Only the value from the last pass
                    ' stays.
                    lblUP.Text = Format(Val(lbltotal.Text) / Val(txtQty1.Text), "0.00")
                Next
                txtup.Text = "Cost for 1 " + cboitem.Text + " = "
                txtdtls.Text = "Total Cost for " + txtQty1.Text + cboitem.Text + " is "
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Builds a key from the batch code and item code, both upper-cased, and compares it with every
    ''' picked line. A line with a blank batch, such as the placeholder, is skipped, because Trim
    ''' turns Nothing into "".
    ''' </summary>
    Private Function IsDuplicate() As Boolean
        Dim isDup As Boolean = False
        For i As Integer = 0 To dgv1.Rows.Count - 1
            If Trim(dgv1.Rows(i).Cells("colbatchcode").Value) <> "" Then
                Dim str1 As String = dgv1.Rows(i).Cells("colbatchcode").Value.ToString.ToUpper
                Dim str2 As String = dgv1.Rows(i).Cells("colitmcode1").Value.ToString
                Dim str As String = str1 + str2
                Dim cstr1 As String = cbobatchcode.Text.Trim.ToUpper
                Dim cstr2 As String = txtitmcode.Text.ToUpper
                Dim [cstr] As String = cstr1 + cstr2
                If str.ToUpper = [cstr].ToUpper Then
                    MsgBox("Item already exist", vbInformation)
                    isDup = True
                    Return isDup
                End If
            End If
        Next
        Return isDup
    End Function

    ''' <summary>
    ''' Removes a picked line when its remove cell is clicked, then recomputes the total and unit
    ''' cost without the "0.00" formatting. Any exception is swallowed, so the labels may keep their
    ''' old values.
    ''' </summary>
    Private Sub dgv1_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellContentClick
        Try
            If dgv1.Columns(e.ColumnIndex).Name = "colremove" Then
                ' The guard checks the third cell of the current row in the component grid, dgv.
                If Me.dgv.CurrentRow.Cells(2).Value = Nothing Then
                    Exit Sub
                End If
                dgv1.Rows.Remove(dgv1.CurrentRow)
            End If
            lbltotal.Text = ""
            For i As Integer = 0 To dgv1.Rows.Count - 1
                lbltotal.Text = Val(lbltotal.Text) + Val(dgv1.Rows(i).Cells("colpurchase").Value)
                lblUP.Text = Val(lbltotal.Text) / Val(txtQty1.Text)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Needs add rights and at least one component row; Count includes the placeholder, so Count -
    ''' 1 is the number of real rows. Then, for each component, the picked quantities must add up to
    ''' the required one.
    ''' </summary>
    Private Sub btnsubmit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnsubmit.Click
        If Usr.Right_To_Add_Trn = False Then
            MsgBox("You Have No Rights To Add Transactions", vbInformation)
            Exit Sub
        End If
        If Me.dgv.Rows.Count - 1 = 0 Then
            MsgBox("Please enter Spares Details")
            Exit Sub
        End If
        Dim a As Double = 0.0
        Dim b As Double = 0.0

        For i As Integer = 0 To dgv.Rows.Count - 1
            a = 0.0
            a = Val(dgv.Rows(i).Cells("colqty").Value)
            b = 0.0
            For j As Integer = 0 To dgv1.Rows.Count - 1
                If Me.dgv.Rows(i).Cells("colitmcode").Value = dgv1.Rows(j).Cells("colitmcode1").Value Then
                    b = b + Val(dgv1.Rows(j).Cells("colQty1").Value)
                End If
            Next
            ' Both sides are rounded to 2 places. For example, picks of 4 and 5.999 add to 9.999,
            ' which rounds to 10.00 and so matches a need of 10.
            If Math.Round(a, 2) <> Math.Round(b, 2) Then
                MsgBox("Quantity is not matching with the required quantity")
                Exit Sub
            End If
        Next
        Try
            If con1.State = ConnectionState.Closed Then
                con1.Open()
            End If
            ' The header insert, detail inserts, stock reductions and order number all share
            ' trans, so an exception from any of them rolls back the whole submit.
            trans = con1.BeginTransaction
            Dim r As Integer = 0
            Dim r1 As Integer = 0
            Dim r3 As Integer = 0

            ' AddMproduct takes the total and unit price as Integer, so the label text is
            ' converted by rounding to even. For example, "37.50" is stored as 38 and "36.50" as
            ' 36. The date comes from dtMItems text.
            r = AddMproduct(lblid.Text.Trim, txtmcode.Text.Trim, lblid1.Text.Trim, cbocomp.Text.Trim, cboitem.Text.Trim, cbosubcat.Text.Trim, txtQty1.Text.Trim, lbltotal.Text.Trim, lblUP.Text.Trim, dtMItems.Text, con1, trans)
            If r > 0 Then
                For i As Integer = 0 To dgv1.Rows.Count - 1
                    ' Only numbered rows are saved. Each one is inserted as a detail and then
                    ' subtracted from its batch's stock.
                    If Val(dgv1.Rows(i).Cells("colslno1").Value) > 0 Then
                        r1 = AddMdetails(lblid.Text.Trim, txtmcode.Text.Trim, CInt(Val(dgv1.Rows(i).Cells("colslno1").Value)), dgv1.Rows(i).Cells("colitmcode1").Value, dgv1.Rows(i).Cells("colcomp1").Value, dgv1.Rows(i).Cells("colitem1").Value, dgv1.Rows(i).Cells("colsubcat1").Value, dgv1.Rows(i).Cells("colbatchcode").Value, dgv1.Rows(i).Cells("colQty1").Value, dgv1.Rows(i).Cells("colpurchase").Value, con1, trans)
                        r3 = ReduceStockReport(dgv1.Rows(i).Cells("colitmcode1").Value, dgv1.Rows(i).Cells("colbatchcode").Value, dgv1.Rows(i).Cells("colQty1").Value, con1, trans)
                    End If
                Next
                SaveOrderNo(lblid.Text.Trim, txtOrderNo.Text.Trim, con1, trans)
            End If
            trans.Commit()
            con1.Close()
            ' r1 and r3 come from the last detail row only. The commit above runs whether or not
            ' this message shows.
            If r1 > 0 And r3 > 0 Then
                MsgBox("Submitted successfully")
            End If
            clear()

            ' clear blanks lblid, so a fresh ID is proposed for the next run.
            lblid.Text = "MF" + GenerateID().ToString
        Catch ex As Exception
            trans.Rollback()
            MsgBox(ex.Message)
            con1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the IDs of records with status 0 through the connection passed in, and closes that
    ''' connection afterwards.
    ''' </summary>
    Function LoadMfidForSubmit(ByVal con1 As System.Data.SqlClient.SqlConnection, ByVal trans As System.Data.SqlClient.SqlTransaction) As DataTable

        Dim dt As New DataTable
        Dim sql As String = "select ID from MANUFACTURING_PRODUCT where status=0"
        If con1.State = ConnectionState.Closed Then
            con1.Open()
        End If

        Dim da As New SqlDataAdapter(sql, con1)
        da.Fill(dt)
        con1.Close()
        Return dt

    End Function

    ''' <summary>
    ''' Gives the last distinct qty read for the item code and batch code, or 0 when there is no row
    ''' with status 0.
    ''' </summary>
    Function LoadStockQty(ByVal itemcode As String, ByVal batchcode As String) As Double

        Dim cmd As New SqlCommand("select distinct(qty) from STOCKREPORT where status=0 and itemcode=@itemcode and batchcode=@batchcode", con.dupcon)
        Dim dr As SqlDataReader
        Dim st As Double
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = itemcode
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 50).Value = batchcode

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        dr = cmd.ExecuteReader
        While dr.Read
            st = dr(0)
        End While
        dr.Close()
        con.dupcon.Close()

        Return st

    End Function
    Function ReduceStockReport(ByVal itemcode As String, ByVal batchcode As String, ByVal qty As Double, ByVal con1 As System.Data.SqlClient.SqlConnection, ByVal trans As System.Data.SqlClient.SqlTransaction) As Integer
        ' Subtracts from every STOCKREPORT row that has this item code and batch code, whatever
        ' its status, and returns the number of rows changed.
        Dim cmd As New SqlCommand("update STOCKREPORT set qty=(qty-@qty) where ItemCode=@ItemCode and batchcode=@batchcode", con1, trans)
        cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 50).Value = itemcode
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 50).Value = batchcode
        cmd.Parameters.Add("@qty", SqlDbType.Float, 10).Value = qty
        Dim res As Integer = 0

        res = cmd.ExecuteNonQuery
        Return res

    End Function
    'Function to generate unique id for Manufacturing Items
    Function GenerateID() As Integer
        ' Reads the highest slno outside any transaction. ExecuteScalar returns DBNull on an empty
        ' table, which becomes 1; otherwise the result is the maximum plus 1.
        Dim id As Integer = 0
        Dim cmd As New SqlCommand("select max(slno)from MANUFACTURING_PRODUCT", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim res As Object = cmd.ExecuteScalar

        If res Is DBNull.Value Then
            id = 1
        Else
            id = res + 1
        End If
        con.dupcon.Close()
        Return id
    End Function
    'to add in to manufacturing product table
    Function AddMproduct(ByVal id As String, ByVal mfid As String, ByVal itemcode As String, ByVal comp As String, ByVal item As String, ByVal subcat As String, ByVal qty As String, ByVal total As Integer, ByVal unit As Integer, ByVal dte As DateTime, ByVal con1 As System.Data.SqlClient.SqlConnection, ByVal trans As System.Data.SqlClient.SqlTransaction) As Integer
        ' Inserts one header row and returns the number of rows inserted. Val turns the quantity
        ' text into a number; for example, "5" gives 5 and text that is not a number gives 0.
        Dim res As Integer = 0
        Dim cmd As New SqlCommand("insert into MANUFACTURING_PRODUCT(ID,MFID,ItemCode,Company,Item,SubCategory,Qty,TotalPrice,UnitPrice,MFDate)values(@ID,@MFID,@ItemCode,@Company,@Item,@SubCategory,@Qty,@TotalPrice,@UnitPrice,@MFDate)", con1, trans)
        cmd.Parameters.Add("@ID", SqlDbType.VarChar, 50).Value = id
        cmd.Parameters.Add("@MFID", SqlDbType.VarChar, 50).Value = mfid
        cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 50).Value = itemcode
        cmd.Parameters.Add("@Company", SqlDbType.VarChar, 350).Value = comp
        cmd.Parameters.Add("@Item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@SubCategory", SqlDbType.VarChar, 500).Value = subcat
        cmd.Parameters.Add("@Qty", SqlDbType.Float).Value = Val(qty)
        cmd.Parameters.Add("@TotalPrice", SqlDbType.Money).Value = total
        cmd.Parameters.Add("@UnitPrice", SqlDbType.Money).Value = unit
        cmd.Parameters.Add("@MFDate", SqlDbType.DateTime).Value = dte
        res = cmd.ExecuteNonQuery
        Return res
    End Function
    'to add into manufacturing details table
    Function AddMdetails(ByVal id As String, ByVal mfid1 As String, ByVal slno As Integer, ByVal itemcode1 As String, ByVal comp1 As String, ByVal item1 As String, ByVal subcat1 As String, ByVal batchcode As String, ByVal qty1 As String, ByVal price As Integer, ByVal con1 As System.Data.SqlClient.SqlConnection, ByVal trans As System.Data.SqlClient.SqlTransaction) As Integer
        ' Inserts one detail line under the header ID. Its price arrives already rounded to
        ' Integer from the grid's purchase value.
        Dim res As Integer = 0
        Dim cmd As New SqlCommand("insert into MANUFACTURING_DETAILS(ID,MFID,ItemSlno, ItemCode,Company,Item,SubCategory,BatchCode,Qty,P_price)  values(@ID,@MFID,@ItemSlno,@ItemCode,@Company,@Item,@SubCategory,@BatchCode,@Qty,@P_price)", con1, trans)
        cmd.Parameters.Add("@ID", SqlDbType.VarChar, 50).Value = id
        cmd.Parameters.Add("@MFID", SqlDbType.VarChar, 50).Value = mfid1
        cmd.Parameters.Add("@ItemSlno", SqlDbType.Int).Value = slno
        cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 50).Value = itemcode1
        cmd.Parameters.Add("@Company", SqlDbType.VarChar, 500).Value = comp1
        cmd.Parameters.Add("@Item", SqlDbType.VarChar, 500).Value = item1
        cmd.Parameters.Add("@SubCategory", SqlDbType.VarChar, 500).Value = subcat1
        cmd.Parameters.Add("@BatchCode", SqlDbType.VarChar, 500).Value = batchcode
        cmd.Parameters.Add("@Qty", SqlDbType.Float).Value = Val(qty1)
        cmd.Parameters.Add("@P_price", SqlDbType.Money).Value = price
        res = cmd.ExecuteNonQuery
        Return res
    End Function
    ''' <summary>
    ''' Needs modify rights and at least one picked line, then runs the same per-component quantity
    ''' match as submit before it rewrites the record.
    ''' </summary>
    Private Sub btnmodify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnmodify.Click
        If Usr.Right_To_Mod_Trn = False Then
            MsgBox("You Have No Rights To Modify Transactions", vbInformation)
            Exit Sub
        End If
        If dgv1.Rows.Count - 1 = 0 And dgv1.Rows.Count - 1 = 0 Then
            MsgBox("Please enter required spares details")
            Exit Sub
        End If
        Dim a As Double = 0.0
        Dim b As Double = 0.0

        For i As Integer = 0 To dgv.Rows.Count - 1
            a = Val(dgv.Rows(i).Cells("colqty").Value)
            b = 0.0
            For j As Integer = 0 To dgv1.Rows.Count - 1
                If Me.dgv.Rows(i).Cells("colitmcode").Value = dgv1.Rows(j).Cells("colitmcode1").Value Then
                    b = b + Val(dgv1.Rows(j).Cells("colQty1").Value)
                End If
            Next
            If Math.Round(a, 2) <> Math.Round(b, 2) Then
                MsgBox("Quantity is not matching with the required quantity")
                Exit Sub
            End If
        Next
        Try
            If con1.State = ConnectionState.Closed Then
                con1.Open()
            End If
            trans = con1.BeginTransaction
            Dim r As Integer = 0
            Dim r1 As Integer = 0

            ' The old detail lines are deleted first, then the header is updated and the current
            ' lines are inserted again. After a search, cbosearch and lblid hold the same ID.
            DeleteMdetails(cbosearch.Text.Trim, con1, trans)
            r = UpdateMproduct(lblid.Text.Trim, txtmcode.Text.Trim, lblid1.Text.Trim, cbocomp.Text.Trim, cboitem.Text.Trim, cbosubcat.Text.Trim, txtQty1.Text.Trim, lbltotal.Text.Trim, lblUP.Text.Trim, dtMItems.Text, con1, trans)

            If r > 0 Then
                For i As Integer = 0 To dgv1.Rows.Count - 1
                    If Val(dgv1.Rows(i).Cells("colslno1").Value) > 0 Then
                        r1 = AddMdetails(lblid.Text.Trim, txtitmcode.Text.Trim, CInt(Val(dgv1.Rows(i).Cells("colslno1").Value)), dgv1.Rows(i).Cells("colitmcode1").Value, dgv1.Rows(i).Cells("colcomp1").Value, dgv1.Rows(i).Cells("colitem1").Value, dgv1.Rows(i).Cells("colsubcat1").Value, dgv1.Rows(i).Cells("colbatchcode").Value, dgv1.Rows(i).Cells("colQty1").Value, dgv1.Rows(i).Cells("colpurchase").Value, con1, trans)
                        ' UpdateStockReport adds each line's quantity to its batch's stock.
                        UpdateStockReport(dgv1.Rows(i).Cells("colbatchcode").Value, dgv1.Rows(i).Cells("colitmcode1").Value, dgv1.Rows(i).Cells("colQty1").Value, con1, trans)
                    End If
                Next
                SaveOrderNo(lblid.Text.Trim, txtOrderNo.Text.Trim, con1, trans)
            End If

            ' The message depends only on the last inserted line, and it shows before the commit.
            If r1 > 0 Then
                MsgBox("Modified successfully")
            End If
            btnsubmit.Enabled = True
            trans.Commit()
            con1.Close()
            clear()
        Catch ex As Exception
            trans.Rollback()
            MsgBox(ex.Message)
            con1.Close()
        End Try
    End Sub
    Function UpdateStockReport(ByVal batchcode As String, ByVal itemcode As String, ByVal qty As String, ByVal con1 As System.Data.SqlClient.SqlConnection, ByVal trans As System.Data.SqlClient.SqlTransaction) As Integer
        Dim res As Integer = 0
        ' Adds the quantity to every STOCKREPORT row that matches the item code and batch code,
        ' and returns the number of rows changed.
        Dim cmd As New SqlCommand("update STOCKREPORT set qty=(qty+@qty) where itemcode=@itemcode and batchcode=@batchcode", con1, trans)
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 50).Value = batchcode
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = itemcode
        cmd.Parameters.Add("@qty", SqlDbType.Float).Value = qty
        res = cmd.ExecuteNonQuery
        Return res
    End Function
    'To Modify Manufacturing Product table
    Function UpdateMproduct(ByVal id5 As String, ByVal mfid As String, ByVal itemcode As String, ByVal comp As String, ByVal item As String, ByVal subcat As String, ByVal qty As String, ByVal total As String, ByVal unit As String, ByVal Dte As DateTime, ByVal con1 As System.Data.SqlClient.SqlConnection, ByVal trans As System.Data.SqlClient.SqlTransaction) As String
        ' Only a header with status 0 is updated. The row count comes back as a String, and the
        ' caller turns it back into an Integer; for example, 1 becomes "1" and then 1 again.
        Dim cmd As New SqlCommand("update MANUFACTURING_PRODUCT set MFID=@MFID,Itemcode=@ItemCode,Company=@Company,Item=@Item,SubCategory=@SubCategory,Qty=@Qty,TotalPrice=@TotalPrice,UnitPrice=@UnitPrice,MFDate=@MFDate where ID=@ID and status=0", con1, trans)
        cmd.Parameters.Add("@MFID", SqlDbType.VarChar, 50).Value = mfid
        cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 50).Value = itemcode
        cmd.Parameters.Add("@Company", SqlDbType.VarChar, 500).Value = comp
        cmd.Parameters.Add("@Item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@SubCategory", SqlDbType.VarChar, 500).Value = subcat
        cmd.Parameters.Add("@Qty", SqlDbType.Float).Value = Val(qty)
        cmd.Parameters.Add("@TotalPrice", SqlDbType.Money).Value = Val(total)
        cmd.Parameters.Add("@UnitPrice", SqlDbType.Money).Value = Val(unit)
        cmd.Parameters.Add("@ID", SqlDbType.VarChar, 50).Value = id5
        cmd.Parameters.Add("@MFDate", SqlDbType.DateTime).Value = Dte
        Dim res As Integer = 0

        res = cmd.ExecuteNonQuery
        Return res
    End Function

    Function DeleteMdetails(ByVal id4 As String, ByVal con1 As System.Data.SqlClient.SqlConnection, ByVal trans As System.Data.SqlClient.SqlTransaction) As Integer
        Dim res As Integer = 0
        ' Removes only the detail lines with status 0 under the given ID.
        Dim cmd As New SqlCommand("delete from MANUFACTURING_DETAILS where ID=@ID and status=0", con1, trans)
        cmd.Parameters.Add("@ID", SqlDbType.VarChar, 50).Value = id4
        res = cmd.ExecuteNonQuery
        Return res
    End Function

    Function DeleteMproduct(ByVal id5 As String, ByVal con1 As System.Data.SqlClient.SqlConnection, ByVal trans As System.Data.SqlClient.SqlTransaction) As Integer

        ' Deletes the header by ID whatever its status.
        Dim cmd As New SqlCommand("delete from MANUFACTURING_PRODUCT where ID=@ID", con1, trans)
        cmd.Parameters.Add("@ID", SqlDbType.VarChar, 50).Value = id5
        Dim res As Integer = 0

        res = cmd.ExecuteNonQuery
        Return res
    End Function
    ''' <summary>
    ''' Loads a record by the typed ID in the same way as cbosearch, but without the stock check or
    ''' the order number.
    ''' </summary>
    Private Sub btnsearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        txtsrchtot.Visible = True
        txtsrchup.Visible = True

        Dim dt As New DataTable
        ' clear empties both grids before they are filled. LoadGridProduct does not clear dgv
        ' itself.
        clear()
        dt = SearchProduct(txtsearch.Text.Trim)
        If dt.Rows.Count > 0 Then
            txtmcode.Text = dt.Rows(0).Item(0)
            lblid1.Text = dt.Rows(0).Item(1)
            cbocomp.Text = dt.Rows(0).Item(2)
            cboitem.Text = dt.Rows(0).Item(3)
            cbosubcat.Text = dt.Rows(0).Item(4)
            txtQty1.Text = dt.Rows(0).Item(5)
            lblid.Text = dt.Rows(0).Item(6)
            txtsrchtot.Text = "Total Price for " + txtQty1.Text + cboitem.Text + " is " + Format(Val(dt.Rows(0).Item(7)), "0.00")
            txtsrchup.Text = "Price for 1" + cboitem.Text + " is " + Format(Val(dt.Rows(0).Item(8)), "0.00")
            LoadGridProduct(txtsearch.Text.Trim)
            LoadGridDetails(txtsearch.Text.Trim)
        Else
            MsgBox("No Data found")
            txtsearch.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Callers read the result by column position, 0 to 8, so the column order in the query must
    ''' not change. Only rows with MFStatus 0 and status 0 are found.
    ''' </summary>
    Function SearchProduct(ByVal id As String) As DataTable

        Dim dt As New DataTable
        Dim sqlstr As String
        Dim sqlda As SqlDataAdapter
        sqlstr = "select MFID,ItemCode,Company,Item,SubCategory,Qty,ID,TotalPrice,UnitPrice from MANUFACTURING_PRODUCT where MFStatus=0 and status=0 and ID=@ID"
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        sqlda = New SqlDataAdapter(sqlstr, con.dupcon)
        sqlda.SelectCommand.Parameters.Add("@ID", SqlDbType.VarChar, 500).Value = id
        sqlda.Fill(dt)
        con.dupcon.Close()

        Return dt
    End Function
    ''' <summary>
    ''' Returns the saved detail lines of one ID, with the same columns as LoadGridDetails except
    ''' ItemSlno.
    ''' </summary>
    Function SearchDetails(ByVal id3 As String) As DataTable

        Dim dt As New DataTable
        Dim sqlstr As String
        Dim sqlda As SqlDataAdapter
        sqlstr = "select ItemCode,Company,Item,SubCategory,BatchCode,Qty,P_price from MANUFACTURING_DETAILS where status=0 and ID=@ID"
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        sqlda = New SqlDataAdapter(sqlstr, con.dupcon)
        sqlda.SelectCommand.Parameters.Add("@ID", SqlDbType.VarChar, 50).Value = id3
        sqlda.Fill(dt)
        con.dupcon.Close()

        Return dt
    End Function
    ''' <summary>
    ''' Lists the product's parts through the record's MFID. txtQty1 must be set before this runs,
    ''' because each part's quantity is scaled by it.
    ''' </summary>
    Function LoadGridProduct(ByVal id1 As String)
        Dim dt As New DataTable
        Dim sqlstr As String
        Dim sqlda As SqlDataAdapter
        sqlstr = " SELECT  ProductDetails.itmslno,ProductDetails.ItemCode,ProductDetails.sparecomp, ProductDetails.spareItem,  ProductDetails.SpareSubCat, ProductDetails.SpareQty  FROM MANUFACTURING_PRODUCT INNER JOIN  ProductDetails ON ProductDetails.mfid = MANUFACTURING_PRODUCT.MFID  WHERE(MANUFACTURING_PRODUCT.ID = @ID)"
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        sqlda = New SqlDataAdapter(sqlstr, con.dupcon)
        sqlda.SelectCommand.Parameters.Add("@ID", SqlDbType.VarChar, 50).Value = id1
        sqlda.Fill(dt)
        Dim index As Integer
        For i As Integer = 0 To dt.Rows.Count - 1
            index = dgv.NewRowIndex
            dgv.Rows.Add()
            dgv.Rows(index).Cells("colslno").Value = dt.Rows(i).Item(0)
            dgv.Rows(index).Cells("colitmcode").Value = dt.Rows(i).Item(1)
            dgv.Rows(index).Cells("colcomp").Value = dt.Rows(i).Item(2)
            dgv.Rows(index).Cells("colitem").Value = dt.Rows(i).Item(3)
            dgv.Rows(index).Cells("colsubcat").Value = dt.Rows(i).Item(4)
            dgv.Rows(index).Cells("colqty").Value = txtQty1.Text * dt.Rows(i).Item(5)
        Next
        con.dupcon.Close()
    End Function
    ''' <summary>
    ''' Reloads the saved lines into dgv1. ItemSlno becomes colslno1, so these rows pass the
    ''' numbered-row filter when they are modified or deleted.
    ''' </summary>
    Function LoadGridDetails(ByVal id2 As String)
        Dim dt As New DataTable
        Dim sqlstr As String
        Dim sqlda As SqlDataAdapter
        sqlstr = "select ItemSlno,Itemcode,Company,Item,SubCategory,BatchCode,Qty,P_price from MANUFACTURING_DETAILS where status=0 and ID=@ID "
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        sqlda = New SqlDataAdapter(sqlstr, con.dupcon)
        sqlda.SelectCommand.Parameters.Add("@ID", SqlDbType.VarChar, 50).Value = id2
        sqlda.Fill(dt)
        dgv1.Rows.Clear()
        Dim index As Integer
        For i As Integer = 0 To dt.Rows.Count - 1
            index = dgv1.NewRowIndex
            dgv1.Rows.Add()
            dgv1.Rows(index).Cells("colslno1").Value = dt.Rows(i).Item(0)
            dgv1.Rows(index).Cells("colitmcode1").Value = dt.Rows(i).Item(1)
            dgv1.Rows(index).Cells("colcomp1").Value = dt.Rows(i).Item(2)
            dgv1.Rows(index).Cells("colitem1").Value = dt.Rows(i).Item(3)
            dgv1.Rows(index).Cells("colsubcat1").Value = dt.Rows(i).Item(4)
            dgv1.Rows(index).Cells("colbatchcode").Value = dt.Rows(i).Item(5)
            dgv1.Rows(index).Cells("colqty1").Value = dt.Rows(i).Item(6)
            dgv1.Rows(index).Cells("colpurchase").Value = dt.Rows(i).Item(7)
        Next
        con.dupcon.Close()
    End Function
    ''' <summary>
    ''' Needs delete rights and a confirmation. It then deletes the header and detail lines for the
    ''' cbosearch ID and adds each line's quantity back to its batch, all inside trans.
    ''' </summary>
    Private Sub btndelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndelete.Click
        If Usr.Right_To_Del_Trn = False Then
            MsgBox("You Have No Rights To Delete Transactions", vbInformation)
            Exit Sub
        End If

        If MsgBox("Do you want to remove", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Try
            If con1.State = ConnectionState.Closed Then
                con1.Open()
            End If
            trans = con1.BeginTransaction
            DeleteMproduct(cbosearch.Text, con1, trans)
            DeleteMdetails(cbosearch.Text, con1, trans)
            Dim b As Integer = 0
            For i As Integer = 0 To dgv1.Rows.Count - 1
                If Val(dgv1.Rows(i).Cells("colslno1").Value) > 0 Then
                    b = UpdateStockReport(dgv1.Rows(i).Cells("colbatchcode").Value, dgv1.Rows(i).Cells("colitmcode1").Value, dgv1.Rows(i).Cells("colQty1").Value, con1, trans)
                End If
            Next
            trans.Commit()
            con1.Close()
            clear()
            ' b holds only the result of the last stock update, so the message depends on that one
            ' line.
            If b > 0 Then
                MsgBox("Removed successfully")
            End If
            btnsubmit.Enabled = True
        Catch ex As Exception
            trans.Rollback()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks both grids and every field, including lblid. It does not touch visibility or button
    ''' states; btnrefresh resets those.
    ''' </summary>
    Function clear()
        dgv1.Rows.Clear()
        dgv.Rows.Clear()
        txtmcode.Text = ""
        lblid1.Text = ""
        cbocomp.Text = ""
        cboitem.Text = ""
        cbosubcat.Text = ""
        txtQty1.Text = ""
        lblid.Text = ""
        txtup.Text = ""
        txtdtls.Text = ""
        txtcomp.Text = ""
        txtitmname.Text = ""
        txtitmcode.Text = ""
        txtsubcat.Text = ""
        txtqty.Text = ""
        txtsrchtot.Text = ""
        txtsrchup.Text = ""
        lblprice.Text = ""
        lbltotal.Text = ""
        lblUP.Text = ""
        txtOrderNo.Text = ""
    End Function
    Private Sub btnrefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnrefresh.Click
        clear()
        txtsrchtot.Visible = False
        txtsrchup.Visible = False
        cbosearch.Text = ""
        lblid.Text = "MF" + GenerateID().ToString
        btnsubmit.Enabled = True
        btndelete.Enabled = False
        btnmodify.Enabled = False
    End Sub
    ''' <summary>
    ''' Enter moves focus forward and Escape moves it back. Keys pressed in child controls reach
    ''' this handler only when the form's KeyPreview is on.
    ''' </summary>
    Private Sub ManufacturingItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        ElseIf e.KeyCode = Keys.Escape Then
            SendKeys.Send("+{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Switches the form to modify mode for the chosen ID. The form is cleared first, so if the
    ''' record is refused it stays blank.
    ''' </summary>
    Private Sub cbosearch_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbosearch.SelectedIndexChanged
        txtsrchtot.Visible = True
        txtsrchup.Visible = True
        txtup.Visible = False
        lbltotal.Visible = False
        txtdtls.Visible = False
        lblUP.Visible = False
        clear()
        ' The manufacturing ID is checked against STOCKREPORT batch codes. A match means the run
        ' is already in stock, and then it cannot be changed.
        Dim str As String = CheckStockReport(cbosearch.Text.Trim)
        If str = "exist" Then
            MsgBox("Record is already added to Stock so it cannot Modify or Remove")
            Exit Sub
        Else
            Dim dt As New DataTable
            dt = SearchProduct(cbosearch.Text.Trim)
            If dt.Rows.Count > 0 Then
                txtmcode.Text = dt.Rows(0).Item(0)
                lblid1.Text = dt.Rows(0).Item(1)
                cbocomp.Text = dt.Rows(0).Item(2)
                cboitem.Text = dt.Rows(0).Item(3)
                cbosubcat.Text = dt.Rows(0).Item(4)
                txtQty1.Text = dt.Rows(0).Item(5)
                lblid.Text = dt.Rows(0).Item(6)
                txtsrchtot.Text = "Total Price for " + txtQty1.Text + cboitem.Text + " is " + Format(Val(dt.Rows(0).Item(7)), "0.00")
                txtsrchup.Text = "Price for 1" + cboitem.Text + " is " + Format(Val(dt.Rows(0).Item(8)), "0.00")
                LoadGridProduct(cbosearch.Text.Trim)
                LoadGridDetails(cbosearch.Text.Trim)
                ' Restores the order number saved with this ID, so a later modify writes it back.
                txtOrderNo.Text = RunOrderNo(cbosearch.Text.Trim)
                btnsubmit.Enabled = False
                btndelete.Enabled = True
                btnmodify.Enabled = True
            Else
                MsgBox("No Data found")
                cbosearch.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses con.sqlcon rather than con.dupcon. It returns "exist" when any row with status 0 has
    ''' this batch code and "Not exist" otherwise, and the caller checks only for "exist".
    ''' </summary>
    Function CheckStockReport(ByVal batchcode As String) As String
        Dim str As String = "Not exist"
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim cmd As New SqlCommand("select Company,item,Subcategory from STOCKREPORT where status=0 and batchcode=@batchcode", con.sqlcon)
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 50).Value = batchcode
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            str = "exist"
        End While
        dr.Close()
        con.sqlcon.Close()
        Return str
    End Function
    ''' <summary>
    ''' Gives the header columns for one ID with status 0, read through con.sqlcon.
    ''' </summary>
    Function LoadToGridByMFid(ByVal id As String) As DataTable
        Dim dt As New DataTable
        Dim str As String
        Dim da As SqlDataAdapter
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        str = "select Company,Item,ID,Subcategory,Qty,ItemCode from MANUFACTURING_PRODUCT where status=0 and ID=@ID"
        da = New SqlDataAdapter(str, con.sqlcon)
        da.SelectCommand.Parameters.Add("@ID", SqlDbType.VarChar, 50).Value = id
        da.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function

End Class
