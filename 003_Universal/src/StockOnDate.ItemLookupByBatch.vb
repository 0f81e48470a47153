Imports System.Data.SqlClient
Imports SolneRel.functions
Imports SolneRel.con
Imports Microsoft.Office.Interop.Excel
Imports OnBarcode.Barcode
Partial Class StockOnDate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up company, item and subcategory for one item batch. It returns an empty table when
    ''' nothing matches. If the query throws, the exception is passed on to the caller.
    ''' </summary>
    Private Function fetchcom_item_sub(ByVal itemcode As String, ByVal bcode As String) As System.Data.DataTable
        Try

            ' Only rows with status 0 are read. No row limit is applied, so if several stockreport
            ' rows share the same item and batch code, all of them come back and the caller
            ' decides which to use.
            Dim sdad As New SqlClient.SqlDataAdapter("select company, item, subcategory from stockreport where status=0 and itemcode=@itemcode and batchcode=@batchcode", dupcon)
            ' Both codes are sent as parameters, not joined into the SQL text, so quotes or other
            ' characters in a code do not change the query. Each is declared as varchar of size
            ' 500, and ADO.NET cuts a longer value to that size before sending it.
            sdad.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
            sdad.SelectCommand.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode

            Dim dst As New System.Data.DataTable
            ' Fill opens dupcon if it is closed and closes it again afterwards. A connection that
            ' is already open is left open, so this works whether or not other code is holding it
            ' open.
            sdad.Fill(dst)
            Return dst
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
