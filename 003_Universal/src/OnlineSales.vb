''' <summary>
''' Copies accounting data from the local database reached through con.dupcon to the web database
''' reached through con.sqlconweb, using SqlBulkCopy. copyFromDesktopToWeb fully refreshes each
''' table named in tbl: truncateAboveTables empties the web copy, and then every local row is
''' written back. EntryTowebVariants handles the tables in tblvariants incrementally, appending only
''' the rows of one invoice number and deleting nothing first. Each step opens sqlconweb if it is
''' closed and closes it afterwards, so no open connection carries over from one table to the next.
''' </summary>
Public Class OnlineSales
    Dim con As New connection
    Public tbl() As String = {"bankcreation", "cash", "bank_details", "salesaccounts", "stockreport", "sundry_details", "other_expenses"}
    Public tblvariants() As String = {"salesmaster", "salesdetails", "BillMaster", "customer_invoice"}
    Dim k As Integer = 0

    Public Sub New()

    End Sub

    Function copyFromDesktopToWeb() As Integer
        For i As Integer = 0 To tbl.Length - 1
            ' Truncation happens before the read, so if the select or bulk copy below throws, that
            ' web table is left empty and the remaining tables are not processed.
            k = truncateAboveTables(tbl(i).ToString.Trim.ToUpper)

            Dim c As String = "select * from  [" + tbl(i).ToString.Trim.ToUpper.Replace("]", "]]") + "] "
            Dim da As New SqlClient.SqlDataAdapter(c, con.dupcon)
            Dim dt As New DataTable
            da.Fill(dt)

            If dt.Rows.Count > 0 Then
                ' A table whose first returned row has a null in its first column is skipped as
                ' though it were empty.
                If Not IsDBNull(dt.Rows(0)(0)) Then
                    If con.sqlconweb.State = ConnectionState.Closed Then
                        con.sqlconweb.Open()
                    End If
                    Dim bulk As New SqlClient.SqlBulkCopy(con.sqlconweb)
                    Try
                        bulk.DestinationTableName = tbl(i).ToString.Trim.ToUpper
                        bulk.WriteToServer(dt)
                    Finally
                        bulk.Close()
                        con.sqlconweb.Close()
                    End Try
                End If
            End If
        Next
    End Function
    Function EntryTowebVariants(ByVal invoiceno As String) As Integer
        ' Rows are appended with no prior delete, so running this twice for the same invoice
        ' inserts the rows again unless a constraint on the web table rejects them.
        For i As Integer = 0 To tblvariants.Length - 1

            Dim c As String = "select * from  [" + tblvariants(i).ToString.Trim.ToUpper.Replace("]", "]]") + "] where Invoiceno=@Invoiceno "
            Dim da As New SqlClient.SqlDataAdapter(c, con.dupcon)
            da.SelectCommand.Parameters.Add("@Invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
            Dim dt As New DataTable
            da.Fill(dt)

            If dt.Rows.Count > 0 Then
                If Not IsDBNull(dt.Rows(0)(0)) Then
                    If con.sqlconweb.State = ConnectionState.Closed Then
                        con.sqlconweb.Open()
                    End If
                    Dim bulk As New SqlClient.SqlBulkCopy(con.sqlconweb)
                    Try
                        bulk.DestinationTableName = tblvariants(i).ToString.Trim.ToUpper
                        bulk.WriteToServer(dt)
                    Finally
                        bulk.Close()
                        con.sqlconweb.Close()
                    End Try
                End If
            End If
        Next
    End Function

    Function truncateAboveTables(ByVal tablename As String) As Integer
        Dim k As Integer = 0
        Dim cmd As New SqlClient.SqlCommand("truncate table [" + tablename.Replace("]", "]]") + "] ", con.sqlconweb)
        Try
            If con.sqlconweb.State = ConnectionState.Closed Then
                con.sqlconweb.Open()
            End If
            ' For TRUNCATE, ExecuteNonQuery returns -1, because it reports affected rows only for
            ' INSERT, UPDATE and DELETE.
            k = cmd.ExecuteNonQuery()
        Finally
            con.sqlconweb.Close()
            cmd.Dispose()
        End Try
        Return k
    End Function
End Class
