' Prints the latest bill from duplicatebillmaster and fills in customer details from bonus_master
' for the service form. Button1_Click empties duplicatebillmaster and writes one row per grid
' line, each carrying the bill-level totals. duplicateprint_withsize8 reads back the rows with the
' highest billno, binds them to a Crystal report, and prints page one on a form sized to the item
' count. The four fetch*marginest functions supply its margins. The card-number and customer
' handlers share CustomerId and CustDiscount with the customer picker, and lock txttds to the card
' discount.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Partial Public Class Service_direct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each item-count band looks up the printer form by name, applies the stored margins and
    ''' prints once. More than 46 items only shows a warning. Every path ends by closing and
    ''' disposing the report.
    ''' </summary>
    Public Sub duplicateprint_withsize8()
        Dim con1 As New connection
        Dim adpt As SqlDataAdapter
        Dim papersize As Integer, Paper8x3_94in As Integer, Paper8x5_04in As Integer, Paper8x5_83in As Integer, Paper8x7_17in As Integer
        Dim Paper8x8_50in As Integer, Paper8x9_25in As Integer, Paper8x9_84in As Integer, Paper8x11_5in As Integer, Paper8x12_00in As Integer
        Dim dt As DataTable
        Dim dtcomp As DataTable
        Dim Leftmargin As Double
        Dim nnoofitems As Integer
        Dim Bottommargin As Double
        Dim Rightmargin As Double
        Dim i As Integer
        Dim comquery As String
        Dim topmargin As Double
        Dim rptdoc As ReportDocument

        adpt = New SqlClient.SqlDataAdapter

        dt = New DataTable
        ' Button1_Click truncates this table before inserting the current bill, so after that step
        ' the rows with the greatest billno are that bill's lines.
        comquery = "select * from duplicatebillmaster where billno=(select max(billno) from duplicatebillmaster)"
        adpt = New SqlClient.SqlDataAdapter(comquery, con1.dupcon)
        adpt.Fill(dt)

        dtcomp = New DataTable
        dtcomp = op.selecttype(com.fetch_company)

        rptdoc = New Estimateservice
        ' The report's first table gets the bill rows, one report detail per inserted grid line.
        rptdoc.Database.Tables(0).SetDataSource(dt)

        ' Each margin comes from its own query, and each query opens and closes the shared
        ' connection in turn.
        topmargin = fetchtopmarginest()
        Leftmargin = fetchleftmarginest()
        Bottommargin = fetchbottommarginest()
        Rightmargin = fetchrightmarginest()
        nnoofitems = fetchnoofitems()
        ' Bands of five items choose the paper. For example, 12 items falls in the 10 to 15 band
        ' and uses the form named 8x5.83in. A count of 0 or less still takes this first band.
        If nnoofitems <= 5 Then
            'setting 8x3.94
            Dim prtdocpapersize As New Drawing.Printing.PrintDocument
            For i = 0 To prtdocpapersize.PrinterSettings.PaperSizes.Count - 1
                If prtdocpapersize.PrinterSettings.PaperSizes(i).PaperName = "8x3.94in" Then
                    ' The non-public kind field of the driver's PaperSize is read by reflection to
                    ' get the raw integer for this named form. That integer is then assigned to
                    ' the Crystal PaperSize. If no form has this name, Paper8x3_94in keeps its
                    ' default of 0.
                    papersize = prtdocpapersize.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(prtdocpapersize.PrinterSettings.PaperSizes(i))
                    Paper8x3_94in = papersize
                    Exit For
                End If
            Next
            rptdoc.PrintOptions.PaperSize = Paper8x3_94in
            ' CInt rounds each Double margin to the nearest integer, with halves going to the even
            ' number. For example, 2.5 becomes 2 and 3.5 becomes 4.
            rptdoc.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(Leftmargin), CInt(topmargin), CInt(Rightmargin), CInt(Bottommargin)))
            ' The arguments mean one copy, not collated, from page 1 to page 1, so only the first
            ' page of the report prints.
            rptdoc.PrintToPrinter(1, False, 1, 1)
            rptdoc.Refresh()


        ElseIf nnoofitems > 5 And nnoofitems <= 10 Then   'setting 8x5.04
            Dim prtdocpapersize1 As New Drawing.Printing.PrintDocument
            For i = 0 To prtdocpapersize1.PrinterSettings.PaperSizes.Count - 1
                If prtdocpapersize1.PrinterSettings.PaperSizes(i).PaperName = "8x5.04in" Then
                    papersize = prtdocpapersize1.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(prtdocpapersize1.PrinterSettings.PaperSizes(i))
                    Paper8x5_04in = papersize
                    Exit For
                End If
            Next
            rptdoc.PrintOptions.PaperSize = Paper8x5_04in
            rptdoc.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(Leftmargin), CInt(topmargin), CInt(Rightmargin), CInt(Bottommargin)))
            rptdoc.PrintToPrinter(1, False, 1, 1)
            rptdoc.Refresh()

        ElseIf nnoofitems > 10 And nnoofitems <= 15 Then  'setting 8x5.83
            Dim prtdocpapersize2 As New Drawing.Printing.PrintDocument
            For i = 0 To prtdocpapersize2.PrinterSettings.PaperSizes.Count - 1
                If prtdocpapersize2.PrinterSettings.PaperSizes(i).PaperName = "8x5.83in" Then
                    papersize = prtdocpapersize2.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(prtdocpapersize2.PrinterSettings.PaperSizes(i))
                    Paper8x5_83in = papersize
                    Exit For
                End If
            Next
            rptdoc.PrintOptions.PaperSize = Paper8x5_83in
            rptdoc.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(Leftmargin), CInt(topmargin), CInt(Rightmargin), CInt(Bottommargin)))
            rptdoc.PrintToPrinter(1, False, 1, 1)
            rptdoc.Refresh()

        ElseIf nnoofitems > 15 And nnoofitems <= 20 Then 'setting 8x7.17
            Dim prtdocpapersize3 As New Drawing.Printing.PrintDocument
            For i = 0 To prtdocpapersize3.PrinterSettings.PaperSizes.Count - 1
                If prtdocpapersize3.PrinterSettings.PaperSizes(i).PaperName = "8x7.17in" Then
                    papersize = prtdocpapersize3.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(prtdocpapersize3.PrinterSettings.PaperSizes(i))
                    Paper8x7_17in = papersize
                    Exit For
                End If
            Next
            rptdoc.PrintOptions.PaperSize = Paper8x7_17in
            rptdoc.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(Leftmargin), CInt(topmargin), CInt(Rightmargin), CInt(Bottommargin)))
            rptdoc.PrintToPrinter(1, False, 1, 1)
            rptdoc.Refresh()


        ElseIf nnoofitems > 20 And nnoofitems <= 25 Then 'setting 8x8.50
            Dim prtdocpapersize4 As New Drawing.Printing.PrintDocument
            For i = 0 To prtdocpapersize4.PrinterSettings.PaperSizes.Count - 1
                If prtdocpapersize4.PrinterSettings.PaperSizes(i).PaperName = "8x8.50in" Then
                    papersize = prtdocpapersize4.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(prtdocpapersize4.PrinterSettings.PaperSizes(i))
                    Paper8x8_50in = papersize
                    Exit For
                End If
            Next
            rptdoc.PrintOptions.PaperSize = Paper8x8_50in
            rptdoc.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(Leftmargin), CInt(topmargin), CInt(Rightmargin), CInt(Bottommargin)))
            rptdoc.PrintToPrinter(1, False, 1, 1)
            rptdoc.Refresh()


        ElseIf nnoofitems > 25 And nnoofitems <= 30 Then 'setting 8x9.25
            Dim prtdocpapersize5 As New Drawing.Printing.PrintDocument
            For i = 0 To prtdocpapersize5.PrinterSettings.PaperSizes.Count - 1
                If prtdocpapersize5.PrinterSettings.PaperSizes(i).PaperName = "8x9.25in" Then
                    papersize = prtdocpapersize5.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(prtdocpapersize5.PrinterSettings.PaperSizes(i))
                    Paper8x9_25in = papersize
                    Exit For
                End If
            Next
            rptdoc.PrintOptions.PaperSize = Paper8x9_25in
            rptdoc.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(Leftmargin), CInt(topmargin), CInt(Rightmargin), CInt(Bottommargin)))
            rptdoc.PrintToPrinter(1, False, 1, 1)
            rptdoc.Refresh()

        ElseIf nnoofitems > 30 And nnoofitems <= 35 Then 'setting 8x9.84
            Dim prtdocpapersize6 As New Drawing.Printing.PrintDocument
            For i = 0 To prtdocpapersize6.PrinterSettings.PaperSizes.Count - 1
                If prtdocpapersize6.PrinterSettings.PaperSizes(i).PaperName = "8x9.84in" Then
                    papersize = prtdocpapersize6.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(prtdocpapersize6.PrinterSettings.PaperSizes(i))
                    Paper8x9_84in = papersize
                    Exit For
                End If
            Next
            rptdoc.PrintOptions.PaperSize = Paper8x9_84in
            rptdoc.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(Leftmargin), CInt(topmargin), CInt(Rightmargin), CInt(Bottommargin)))
            rptdoc.PrintToPrinter(1, False, 1, 1)
            rptdoc.Refresh()

        ElseIf nnoofitems > 35 And nnoofitems <= 40 Then 'setting 8x11.5
            Dim prtdocpapersize7 As New Drawing.Printing.PrintDocument
            For i = 0 To prtdocpapersize7.PrinterSettings.PaperSizes.Count - 1
                If prtdocpapersize7.PrinterSettings.PaperSizes(i).PaperName = "8x11.5in" Then
                    papersize = prtdocpapersize7.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(prtdocpapersize7.PrinterSettings.PaperSizes(i))
                    Paper8x11_5in = papersize
                    Exit For
                End If
            Next
            rptdoc.PrintOptions.PaperSize = Paper8x11_5in
            rptdoc.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(Leftmargin), CInt(topmargin), CInt(Rightmargin), CInt(Bottommargin)))
            rptdoc.PrintToPrinter(1, False, 1, 1)
            rptdoc.Refresh()

        ElseIf nnoofitems > 40 And nnoofitems <= 46 Then 'setting 8x12.00
            Dim prtdocpapersize8 As New Drawing.Printing.PrintDocument
            For i = 0 To prtdocpapersize8.PrinterSettings.PaperSizes.Count - 1
                If prtdocpapersize8.PrinterSettings.PaperSizes(i).PaperName = "8x12.00in" Then
                    papersize = prtdocpapersize8.PrinterSettings.PaperSizes(i).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(prtdocpapersize8.PrinterSettings.PaperSizes(i))
                    Paper8x12_00in = papersize
                    Exit For
                End If
            Next
            rptdoc.PrintOptions.PaperSize = Paper8x12_00in
            rptdoc.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(CInt(Leftmargin), CInt(topmargin), CInt(Rightmargin), CInt(Bottommargin)))
            rptdoc.PrintToPrinter(1, False, 1, 1)
            rptdoc.Refresh()

        ElseIf nnoofitems > 46 Then
            MsgBox("Print Limit 45 Items", MsgBoxStyle.Exclamation, "Exceded")
        End If
        ' Close and Dispose run on every branch, including the one that printed nothing.
        rptdoc.Close()
        rptdoc.Dispose()

    End Sub
    ''' <summary>
    ''' Reads topmarginest from every companymaster row with status 0. Null values are skipped and
    ''' each later non-null value overwrites the earlier one, so the last non-null row wins. The
    ''' result is 0 when there are no rows or all values are null.
    ''' </summary>
    Public Function fetchtopmarginest() As Double
        Dim topmargin As Double
        Dim cmd As New SqlCommand("select topmarginest from companymaster where status=0", con.dupcon)
        Dim rd As SqlDataReader
        ' The connection is opened only if closed, but it is closed at the end in either case.
        If (con.dupcon.State = ConnectionState.Closed) Then
            con.dupcon.Open()
        End If
        rd = cmd.ExecuteReader
        While rd.Read = True
            If (rd(0) Is DBNull.Value) Then
                Continue While
            Else
                topmargin = CDbl(rd(0))
            End If
        End While
        rd.Close()
        con.dupcon.Close()
        Return topmargin
    End Function
    ''' <summary>
    ''' Same pattern as fetchtopmarginest, for the leftmarginest column: the last non-null value
    ''' wins, otherwise 0.
    ''' </summary>
    Public Function fetchleftmarginest() As Double
        Dim leftmargin As Double
        Dim cmd As New SqlCommand("select leftmarginest from companymaster where status=0", con.dupcon)
        Dim rd As SqlDataReader
        If (con.dupcon.State = ConnectionState.Closed) Then
            con.dupcon.Open()
        End If
        rd = cmd.ExecuteReader
        While rd.Read = True
            If (rd(0) Is DBNull.Value) Then
                Continue While
            Else
                leftmargin = CDbl(rd(0))
            End If
        End While
        rd.Close()
        con.dupcon.Close()
        Return leftmargin
    End Function
    ''' <summary>
    ''' Same pattern for bottommarginest: the last non-null row wins, otherwise 0.
    ''' </summary>
    Public Function fetchbottommarginest() As Double
        Dim bottommargin As Double
        Dim cmd As New SqlCommand("select bottommarginest from companymaster where status=0", con.dupcon)
        Dim rd As SqlDataReader
        If (con.dupcon.State = ConnectionState.Closed) Then
            con.dupcon.Open()
        End If
        rd = cmd.ExecuteReader
        While rd.Read = True
            If (rd(0) Is DBNull.Value) Then
                Continue While
            Else
                bottommargin = CDbl(rd(0))
            End If
        End While
        rd.Close()
        con.dupcon.Close()
        Return bottommargin
    End Function
    ''' <summary>
    ''' Same pattern for rightmarginest: the last non-null row wins, otherwise 0.
    ''' </summary>
    Public Function fetchrightmarginest() As Double
        Dim rightmargin As Double
        Dim cmd As New SqlCommand("select rightmarginest from companymaster where status=0", con.dupcon)
        Dim rd As SqlDataReader
        If (con.dupcon.State = ConnectionState.Closed) Then
            con.dupcon.Open()
        End If
        rd = cmd.ExecuteReader
        While rd.Read = True
            If (rd(0) Is DBNull.Value) Then
                Continue While
            Else
                rightmargin = CDbl(rd(0))
            End If
        End While
        rd.Close()
        con.dupcon.Close()
        Return rightmargin
    End Function
    ''' <summary>
    ''' A customer can be picked only while the service grid is empty. This keeps the discount
    ''' applied to lines already entered from changing.
    ''' </summary>
    Private Sub btnCust_Click(sender As Object, e As EventArgs) Handles btnCust.Click
        If (dgviewitem.RowCount = 0) Then
            frmCustSelect.ShowDialog()
            ' Focus leaves btnCust before CustDiscount is read on the next line, which gives
            ' btnCust_Leave a chance to reload the picked customer's discount first.
            txtgst.Focus()
            txttds.Text = CustDiscount
            ' The discount box is locked so the customer's discount cannot be edited by hand.
            txttds.ReadOnly = True
        Else
            MsgBox("Services are already added. Please Clear Items then try again... ", MsgBoxStyle.Information, "Service")
        End If
    End Sub
    Private Sub txtName_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtName.Validating

    End Sub

    ''' <summary>
    ''' Looks up the current CustomerId and fills the name, address and CustDiscount. It does
    ''' nothing while CustomerId is empty. An unknown id blanks the fields and sets the discount to
    ''' 0, but leaves txttds unchanged.
    ''' </summary>
    Private Sub btnCust_Leave(sender As Object, e As System.EventArgs) Handles btnCust.Leave
        If CustomerId <> "" Then
            Dim adp As New SqlClient.SqlDataAdapter("select  CUSTNAME, ADDRESS,DISC_Per from bonus_master where custid=@custid", con.dupcon)
            adp.SelectCommand.Parameters.Add("@custid", SqlDbType.VarChar, 150).Value = CustomerId
            Dim dt As New DataTable
            adp.Fill(dt)
            If dt.Rows.Count > 0 Then
                txtName.Text = dt.Rows(0)(0)
                txtAddress.Text = dt.Rows(0)(1)
                CustDiscount = dt.Rows(0)(2)
            Else
                txtName.Text = ""
                txtAddress.Text = ""
                CustDiscount = 0
            End If
        End If
    End Sub

    Private Sub chkDis_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkDis.CheckedChanged
        If chkDis.Checked = True Then
            lblDisc.Text = "Disc.Amt"
        Else
            lblDisc.Text = "Disc.%"
        End If
    End Sub

    ''' <summary>
    ''' Enter on a non-blank card number looks the card up in bonus_master by card_no. Other keys
    ''' and blank input are ignored.
    ''' </summary>
    Private Sub txtCardNo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCardNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCardNo.Text.Trim <> "" Then
                Dim adp As New SqlClient.SqlDataAdapter("select  CUSTNAME, ADDRESS,DISC_Per,CUSTID,exp_date,phone from bonus_master where card_no=@card_no", con.dupcon)
                adp.SelectCommand.Parameters.Add("@card_no", SqlDbType.VarChar, 150).Value = txtCardNo.Text.Trim
                Dim dt As New DataTable
                adp.Fill(dt)
                If dt.Rows.Count > 0 Then
                    ' Column 4 is exp_date. A card whose expiry is earlier than the bill date in
                    ' dtpdate is rejected: only the card box is cleared, and the customer fields
                    ' keep their previous values.
                    If dt.Rows(0)(4) < dtpdate.Value Then
                        MsgBox("Card Expired.", MsgBoxStyle.Information)
                        txtCardNo.Clear()
                        Exit Sub
                    End If
                    txtName.Text = dt.Rows(0)(0)
                    txtAddress.Text = dt.Rows(0)(1)
                    CustDiscount = dt.Rows(0)(2)
                    CustomerId = dt.Rows(0)(3)
                    ' A valid card shows its discount in txttds and locks that box. Focus then
                    ' moves on to the remarks field.
                    txttds.Text = CustDiscount
                    txtphone.Text = dt.Rows(0)("phone")
                    txttds.ReadOnly = True
                    txtrema.Focus()
                Else
                    txtName.Text = ""
                    txtAddress.Text = ""
                    CustDiscount = 0
                    CustomerId = ""
                    txtphone.Text = ""
                    txtCardNo.Text = ""
                    txttds.Text = 0
                    txttds.ReadOnly = False
                    txtCardNo.Focus()
                    MsgBox("Card does not exist.", MsgBoxStyle.Information)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rows are allowed temporarily so the grid always has its blank new row. This makes Rows(0)
    ''' exist even when nothing was entered. The loops below stop at Count - 2 to skip that blank
    ''' row, and the setting is turned off again at the end.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        dgviewitem.AllowUserToAddRows = True
        ' A blank new row holds Nothing, and in VB Nothing compares equal to "". So an empty grid
        ' shows this message instead of printing.
        If dgviewitem.Rows(0).Cells(2).Value = "" Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
        Else
            Dim dt As New DataTable
            dt = co.fetchcompanydetails
            Dim subtotal As Double = 0.0
            ' The table is emptied first so it only ever holds the bill being printed now.
            Dim cmd1 As New SqlClient.SqlCommand("truncate table duplicatebillmaster", con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            cmd1.ExecuteNonQuery()
            con.dupcon.Close()
            Dim rec As Integer
            Dim subtot3 As Double = 0.0
            ' The subtotal is summed over all lines before any insert, because every inserted row
            ' stores the full bill subtotal. For example, lines of 100 x 2 and 50 x 1 give a
            ' subtotal of 250. Val turns non-numeric text into 0.
            For c = 0 To dgviewitem.Rows.Count - 2
                subtot3 = Val(dgviewitem.Rows(c).Cells("colcharge").Value) * Val(dgviewitem.Rows(c).Cells("colqty").Value)
                subtotal = subtotal + subtot3
            Next
            For a = 0 To dgviewitem.Rows.Count - 2

                Dim cmd As New SqlCommand("INSERT INTO duplicatebillmaster(billno,name,company,qty,rate,total,dis,netbalance,paidamt,phone,subcategory,invoiceno,billdate,subtotal)values(@billno,@name,@company,@qty,@rate,@total,@dis,@netbalance,@paidamt,@phone,@subcategory,@invoiceno,@billdate,@subtotal)", con.dupcon)
                ' billno drops the first character of the trimmed service id, while invoiceno
                ' keeps it all in upper case. For example, s123 gives billno 123 and invoiceno
                ' S123. The id must not be empty, because Remove(0, 1) throws on an empty string.
                cmd.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtserid.Text.Trim.Remove(0, 1)
                cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = txtserid.Text.Trim.ToUpper()

                cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = dt.Rows(0)(0)
                Dim addemail As String = ""
                ' The email suffix is added only when column 4 of the company row has text.
                If dt.Rows(0)(4).ToString <> "" Then
                    addemail = ", Email:" + dt.Rows(0)(4).ToString().ToLower()
                End If
                Dim add As String = dt.Rows(0)(1)
                ' Line breaks in the address become commas so it stays on one line. A CR LF pair
                ' turns into two commas, so Line1 followed by CR LF and Line2 gives Line1,,Line2.
                Dim newadd As String = add.Replace(vbCr, ",").Replace(vbLf, ",")

                ' The company address, phone, mobile and optional email go into the phone column
                ' as one block, with the address on the first line.
                cmd.Parameters.Add("@phone", SqlDbType.VarChar, 5000).Value = newadd & vbNewLine & " Ph:" & dt.Rows(0)(2) & ", Mob:" & dt.Rows(0)(3) & addemail
                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(a).Cells("Colname").Value
                cmd.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = txtName.Text + ", " + txtAddress.Text
                cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(a).Cells("colqty").Value)
                cmd.Parameters.Add("@rate", SqlDbType.Money, 100).Value = dgviewitem.Rows(a).Cells("colcharge").Value
                cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(a).Cells("colqty").Value) * Val(dgviewitem.Rows(a).Cells("colcharge").Value)
                ' The net balance is bill-level and is repeated on every row. With subtotal 250
                ' and a footer discount of 20 it is 230.
                cmd.Parameters.Add("@netbalance", SqlDbType.Money, 100).Value = subtotal - Val(txtFooterDiscount.Text.Trim)
                cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = 0
                ' ToShortDateString drops the time of day, so only the bill date is sent.
                cmd.Parameters.Add("@billdate", SqlDbType.DateTime).Value = dtpdate.Value.ToShortDateString()
                cmd.Parameters.Add("@dis", SqlDbType.Money, 100).Value = Val(txtFooterDiscount.Text.Trim)
                cmd.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = subtotal

                If con.dupcon.State = ConnectionState.Closed Then
                    con.dupcon.Open()
                End If
                rec = cmd.ExecuteNonQuery
                con.dupcon.Close()
            Next
            dt = co.fetchcompanydetails
            ' termal runs only after every grid line has been written to duplicatebillmaster.
            termal()
        End If
        dgviewitem.AllowUserToAddRows = False
    End Sub

End Class
