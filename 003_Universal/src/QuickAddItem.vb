Imports System.Data.SqlClient
''' <summary>
''' Adds an item to the item master from the purchase entry (Ctrl+N) without leaving it: company,
''' item, category, sub category, HSN, tax and selling price. The purchase entry finds the item
''' in ITEMMASTER as soon as it is saved.
''' </summary>
Public Class QuickAddItem
    Dim con As New connection
    Dim fc As New Finantialclass

    Private Sub QuickAddItem_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtcompany.Focus()
    End Sub

    ''' <summary>
    ''' Enter moves to the next box, and from the last box saves.
    ''' </summary>
    Private Sub box_KeyDown(sender As Object, e As KeyEventArgs) Handles txtcompany.KeyDown, txtitem.KeyDown, txtcategory.KeyDown, txtsubcategory.KeyDown, txthsn.KeyDown, txtTax.KeyDown, txtsp.KeyDown
        If e.KeyCode = Keys.Enter Then
            If sender Is txtsp Then
                btnSave_Click(sender, e)
            Else
                Me.SelectNextControl(CType(sender, Control), True, True, False, True)
            End If
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If txtcompany.Text.Trim = "" Then
            MsgBox("Please enter the company", MsgBoxStyle.Information, "Item")
            txtcompany.Focus()
            Exit Sub
        End If
        If txtitem.Text.Trim = "" Then
            MsgBox("Please enter the item", MsgBoxStyle.Information, "Item")
            txtitem.Focus()
            Exit Sub
        End If
        If txtTax.Text.Trim <> "" And Not IsNumeric(txtTax.Text) Then
            MsgBox("Please enter the tax percent", MsgBoxStyle.Information, "Item")
            txtTax.Focus()
            Exit Sub
        End If
        ' Names are stored upper-cased, as the item master stores them.
        Dim company As String = txtcompany.Text.Trim.ToUpper
        Dim item As String = txtitem.Text.Trim.ToUpper
        Dim subcategory As String = txtsubcategory.Text.Trim.ToUpper
        If itemexists(company, item, subcategory) Then
            MsgBox("Item already exists", MsgBoxStyle.Information, "Duplicate Item")
            txtitem.Focus()
            Exit Sub
        End If
        Dim fyear As String = ""
        Dim dt As DataTable = fc.fetch_fina_year()
        If dt.Rows.Count > 0 Then
            fyear = dt.Rows(0)(0) & "/" & dt.Rows(0)(1)
        End If
        If insertitem(newitemcode(), company, item, txtcategory.Text.Trim.ToUpper, subcategory, txthsn.Text.Trim.ToUpper, Val(txtTax.Text), Val(txtsp.Text), fyear) > 0 Then
            MsgBox("Item added", MsgBoxStyle.Information, "Item")
            clear()
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        clear()
        Me.Close()
    End Sub

    Sub clear()
        txtcompany.Clear()
        txtitem.Clear()
        txtcategory.Clear()
        txtsubcategory.Clear()
        txthsn.Clear()
        txtTax.Clear()
        txtsp.Clear()
    End Sub

    ''' <summary>
    ''' True when a live item of that company, name and sub category is in the item master.
    ''' </summary>
    Public Function itemexists(ByVal company As String, ByVal item As String, ByVal subcategory As String) As Boolean
        Dim cmd As New SqlCommand("select count(*) from itemmaster where company=@company and item=@item and subcategory=@subcategory and status=0", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim n As Integer = cmd.ExecuteScalar
        con.dupcon.Close()
        Return n > 0
    End Function

    ''' <summary>
    ''' The code of the next item: one above the highest item slno.
    ''' </summary>
    Public Function newitemcode() As String
        Dim cmd As New SqlCommand("select isnull(max(slno),0)+1 from itemmaster", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim code As String = cmd.ExecuteScalar.ToString
        con.dupcon.Close()
        Return code
    End Function

    Public Function insertitem(ByVal itemcode As String, ByVal company As String, ByVal item As String, ByVal category As String, ByVal subcategory As String, ByVal hsn As String, ByVal tax As Double, ByVal sp As Double, ByVal fyear As String) As Integer
        Dim cmd As New SqlCommand("insert into ITEMMASTER(ItemCode, company, item, category, subcategory, hsncode, Tax, Sp, fina_year) values(@ItemCode, @company, @item, @category, @subcategory, @hsncode, @Tax, @Sp, @fina_year)", con.dupcon)
        cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 50).Value = itemcode
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 50).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = category
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        cmd.Parameters.Add("@hsncode", SqlDbType.VarChar, 50).Value = hsn
        cmd.Parameters.Add("@Tax", SqlDbType.Float).Value = tax
        cmd.Parameters.Add("@Sp", SqlDbType.Money).Value = sp
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
End Class
