' Checks, for the sales entry form, whether a battery serial number is already sold under another
' invoice for the same item code. One reader counts matching status 0 sale rows, and only when
' there are any does a second reader count matching credit note rows on the same shared
' connection. Both queries leave out rows of the invoice number typed in the form.
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True when the serial is on other active sales invoices for the same item code more often than
    ''' active credit notes take it back.
    ''' </summary>
    Public Function isSlNoExist(ByVal company As String, ByVal item As String, ByVal subcat As String, ByVal bcode As String, ByVal slno As String, ByVal itemcode As String) As Boolean

        Dim sql As New SqlClient.SqlCommand("SELECT   battery_slno FROM SALESDETAILS WHERE (status = 0) AND itemcode=@itemcode AND (invoiceNo <> @inv) AND (battery_slno = @slno)", con.dupcon)


        sql.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        sql.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        sql.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat
        sql.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = slno
        ' Trimmed form text, so re-saving the invoice being edited never matches its own rows.
        sql.Parameters.Add("@inv", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text.Trim
        sql.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode

        ' Opened only when closed and then left open, since the credit note query reuses it.
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim rs As SqlClient.SqlDataReader = sql.ExecuteReader
        Dim bl As Boolean
        Dim saleCount As Integer = 0
        ' Rows are counted by reading through them, so saleCount is the number of matching sale
        ' rows.
        While rs.Read()
            saleCount += 1
        End While

        bl = saleCount > 0
        If bl Then
            bl = True

        Else
            bl = False

        End If
        ' Closed before sql1 runs, because by default a connection allows only one open reader.
        rs.Close()

        If bl = True Then
            ' Reached only when saleCount is above zero; with no sale the result stays False.
            Dim sql1 As New SqlClient.SqlCommand("SELECT   battery_slno FROM creditnote_DETAILS WHERE (status = 0) AND itemcode=@itemcode AND (invoiceNo <> @inv) AND (battery_slno = @slno)", con.dupcon)
            sql1.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
            sql1.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
            sql1.Parameters.Add("@subcat", SqlDbType.VarChar, 500).Value = subcat
            sql1.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = slno
            sql1.Parameters.Add("@inv", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text.Trim
            sql1.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
            Dim rs1 As SqlClient.SqlDataReader = sql1.ExecuteReader
            Dim creditCount As Integer = 0
            While rs1.Read()
                creditCount += 1
            End While
            ' Example: 2 sales and 1 credit note give 1 >= 2 False, so the result is True; 2
            ' credit notes would give False.
            bl = creditCount >= saleCount
            ' Each credit note row for the serial cancels one sale; the serial stays sold while sales outnumber them.
            If bl = False Then
                bl = True
            Else
                bl = False

            End If
            rs1.Close()
        End If
        Return bl
    End Function


End Class
