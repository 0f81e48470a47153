Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO

''' <summary>
''' The printer settings as the company master holds them: the page widths and margins of each
''' bill layout, the print options, the printer, and the three pictures that bills carry (the
''' logo, the UPI code and the purchase seal), each chosen from a file and saved as image bytes.
''' </summary>
Partial Public Class PrinterSettingsNew
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Shows the settings stored for the company.
    ''' </summary>
    Sub FetchSettings()
        Dim da As New SqlDataAdapter("select Print_size8,topmargin8,leftmargin8,rightmargin8,bottommargin8,Print_size8b,topmargin8b,leftmargin8b,rightmargin8b,bottommargin8b,Print_size8d,topmargin8d,leftmargin8d,rightmargin8d,bottommargin8d,Print_size8e,topmargin8e,leftmargin8e,rightmargin8e,bottommargin8e,Print_sizeH,topmarginH,leftmarginH,rightmarginH,bottommarginH,Print_sizeest,topmarginest,leftmarginest,rightmarginest,bottommarginest," & _
            "cashCredit_in_Print,addPrefix_In_print,for_companyname,roundto_one,ws_tprint,minimize_roundoff,tax_blw_print,group_by_print,ISFORPARLOUR,adv_print,simple_qtn,no_of_copies,taxinvoicetype,onlineorder,inc_tax_service,pdfprint,fina_year from companymaster where company=@company", con1.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = com.fetch_company
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = dt.Rows(0)
        Dim boxes()() As Control = {New Control() {cbowidth8, txttop8, txtLeft8, txtRight8, txtBottom8}, New Control() {cbowidth8b, txttop8b, txtLeft8b, txtRight8b, txtBottom8b}, _
            New Control() {cbowidth8d, txttop8d, txtLeft8d, txtRight8d, txtBottom8d}, New Control() {cbowidth8E, txttop8E, txtLeft8e, txtRight8e, txtBottom8E}, _
            New Control() {cbowidthH, txttop8h, txtLeft8h, txtRight8h, txtBottom8h}, New Control() {cbowidthEst, txttop8Est, txtLeftEst, txtRightEst, txtBottom8Est}}
        For f As Integer = 0 To boxes.Length - 1
            For c As Integer = 0 To 4
                If Not IsDBNull(r(f * 5 + c)) Then boxes(f)(c).Text = Val(r(f * 5 + c) & "")
            Next
        Next
        Dim yesno() As ComboBox = {cmbCash, cmbPrefix, cmbForName, cmbRound}
        For c As Integer = 0 To yesno.Length - 1
            If Not IsDBNull(r(30 + c)) Then yesno(c).Text = IIf(r(30 + c), "YES", "NO")
        Next
        Dim texts() As ComboBox = {cbowp_tprint, cbominroundoff, cmbtax_below, cmbgrp}
        For c As Integer = 0 To texts.Length - 1
            texts(c).Text = r(34 + c) & ""
        Next
        If Not IsDBNull(r("ISFORPARLOUR")) Then cmbSrvPrint.SelectedIndex = IIf(r("ISFORPARLOUR"), 1, 0)
        cmbAdvanced.Text = r("adv_print") & ""
        cmbQtnMrp.Text = r("simple_qtn") & ""
        cmbcopies.Text = r("no_of_copies") & ""
        cmbctype.Text = r("taxinvoicetype") & ""
        cmbonline.Text = r("onlineorder") & ""
        cmbinc_tax.Text = r("inc_tax_service") & ""
        cbopdf.Text = r("pdfprint") & ""
        txtPrinterName.Text = r("fina_year") & ""
    End Sub

    ''' <summary>
    ''' A picture stored in a company master column, or Nothing.
    ''' </summary>
    Private Function storedimage(ByVal column As String) As Image
        Dim cmd As New SqlCommand("select " & column & " from companymaster where company=@company", con1.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = com.fetch_company
        If con1.dupcon.State = ConnectionState.Closed Then con1.dupcon.Open()
        Dim o As Object = cmd.ExecuteScalar
        con1.dupcon.Close()
        If o Is Nothing OrElse IsDBNull(o) OrElse CType(o, Byte()).Length = 0 Then Return Nothing
        ' A column that holds no picture ('NO', the purchase seal's default) shows none.
        Try
            Return Image.FromStream(New MemoryStream(CType(o, Byte())))
        Catch ex As ArgumentException
            Return Nothing
        End Try
    End Function
    Sub getPhoto()
        PictureBox1.Image = storedimage("logo")
    End Sub
    Sub getupi()
        PictureBox2.Image = storedimage("upicode")
    End Sub
    Sub getpurseal()
        PictureBox3.Image = storedimage("purseal")
    End Sub

    ''' <summary>
    ''' Puts a picture file chosen by the user in the box and its path in the text box.
    ''' </summary>
    Private Sub selectimage(ByVal box As PictureBox, ByVal path As TextBox)
        OpenFileDialog1.Filter = "Images|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            path.Text = OpenFileDialog1.FileName
            box.Image = Image.FromFile(OpenFileDialog1.FileName)
        End If
    End Sub
    ''' <summary>
    ''' Stores the picture file named in the text box in a company master column.
    ''' </summary>
    Private Sub saveimage(ByVal column As String, ByVal path As TextBox)
        If path.Text.Trim = "" OrElse Not File.Exists(path.Text.Trim) Then
            MsgBox("Please select the image", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim cmd As New SqlCommand("update companymaster set " & column & "=@img where company=@company", con1.dupcon)
        cmd.Parameters.Add("@img", SqlDbType.Image).Value = File.ReadAllBytes(path.Text.Trim)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 250).Value = com.fetch_company
        If con1.dupcon.State = ConnectionState.Closed Then con1.dupcon.Open()
        Dim n As Integer = cmd.ExecuteNonQuery
        con1.dupcon.Close()
        If n > 0 Then MsgBox("Image saved successfully", MsgBoxStyle.Information)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        selectimage(PictureBox1, txtpath)
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        saveimage("logo", txtpath)
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        selectimage(PictureBox2, TextBox1)
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        saveimage("upicode", TextBox1)
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        selectimage(PictureBox3, TextBox2)
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        saveimage("purseal", TextBox2)
    End Sub

    ''' <summary>
    ''' Advanced printing picks the printer that the bills go to; its name is kept with the
    ''' settings.
    ''' </summary>
    Private Sub cmbAdvanced_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAdvanced.SelectedIndexChanged
        btnAdvance.Enabled = (cmbAdvanced.Text = "YES")
    End Sub
    Private Sub btnAdvance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdvance.Click
        Dim pdlg As New PrintDialog
        pdlg.PrinterSettings = New PrinterSettings
        If txtPrinterName.Text.Trim <> "" Then pdlg.PrinterSettings.PrinterName = txtPrinterName.Text.Trim
        If pdlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPrinterName.Text = pdlg.PrinterSettings.PrinterName
        End If
    End Sub

    ''' <summary>
    ''' A test page on the printer named, with the company's name.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim p As New PrintDocument
        If txtPrinterName.Text.Trim <> "" Then p.PrinterSettings.PrinterName = txtPrinterName.Text.Trim
        AddHandler p.PrintPage, AddressOf scalepage
        AddHandler p.PrintPage, Sub(s As Object, pe As PrintPageEventArgs) pe.Graphics.DrawString(com.fetch_company & vbCrLf & "Printer test page", New Font("Arial", 12), Brushes.Black, pe.MarginBounds)
        p.DocumentName = "Printer test"
        p.Print()
    End Sub
End Class
