Imports System.Data.SqlClient

Partial Public Class Form8SalesEntryMango
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns True only when other invoices with status 0 sold this serial for this item code more
    ''' often than credit notes with status 0 took it back.
    ''' </summary>
    Public Function isSlNoExist(ByVal company As String, ByVal item As String, ByVal subcat As String, ByVal bcode As String, ByVal slno As String, ByVal itemcode As String) As Boolean

        ' Excluding the invoice in the text box lets an invoice being edited keep its own serial
        ' numbers.
        Dim cmd As New SqlCommand("SELECT   battery_slno FROM SALESDETAILS WHERE (status = 0) AND itemcode=@itemcode AND (invoiceNo <> @inv) AND (battery_slno = @slno)", con.dupcon) 'REMOVED COMPANY NAME BECOZ CHANGE IN COMPANY NAME NOT REFLECTED
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat
        cmd.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = slno
        cmd.Parameters.Add("@inv", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text.Trim
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim rw As SqlDataReader = cmd.ExecuteReader
        Dim found As Boolean
        Dim saleCount As Integer = 0
        While rw.Read()
            saleCount += 1
        End While
        If saleCount > 0 Then
            found = True
        Else
            found = False
        End If
        ' The reader must be closed before the second command runs on the same connection.
        rw.Close()

        If found = True Then
            ' Each matching credit note takes back one sale; the serial is free once they are as many.
            Dim cmd1 As New SqlCommand("SELECT   battery_slno FROM creditnote_DETAILS WHERE (status = 0) AND itemcode=@itemcode AND (invoiceNo <> @inv) AND (battery_slno = @slno)", con.dupcon)
            cmd1.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
            cmd1.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
            cmd1.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat
            cmd1.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = slno
            cmd1.Parameters.Add("@inv", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text.Trim
            cmd1.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
            Dim rw1 As SqlDataReader = cmd1.ExecuteReader
            Dim creditCount As Integer = 0
            While rw1.Read()
                creditCount += 1
            End While
            If creditCount >= saleCount Then
                found = False
            Else
                found = True
            End If
            rw1.Close()
        End If
        Return found
    End Function


End Class
