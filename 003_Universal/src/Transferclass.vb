' Reads and writes stock transfers, each stored as one header row in StockTransferMaster and its
' line rows in Stocktransferdetails, linked by the id column. An id is first obtained from
' fetch_id or fetch_idforsr and then passed to the insert methods for the header and each line.
' Most methods share the con field's dupcon connection: they open it only when it is closed and
' close it again before returning. The methods that take con1 and trans run on the caller's
' connection inside the caller's transaction, and they never open, close, commit or roll back.
' Reads and updates act only on rows with status 0, while deletes ignore status.
Imports System.Data.SqlClient


Public Class Transferclass
    ''' <summary>
    ''' One connection holder shared by every method without a con1 argument, so calls on the same
    ''' instance all use the same dupcon.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Builds a "T"-prefixed id from the largest slno in StockTransferMaster plus one. For example,
    ''' a maximum of 41 gives "T42", and an empty table, where max is NULL, gives "T1".
    ''' </summary>
    Public Function fetch_id() As String
        Dim slno As String = ""
        Dim cmdslno As New SqlCommand("Select max(slno) from StockTransferMaster", con.dupcon)
        ' The connection is opened only when closed, because Open on an already open SqlConnection
        ' throws.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim rd As SqlDataReader = cmdslno.ExecuteReader
        While rd.Read
            If rd(0) Is System.DBNull.Value Then
                slno = "T" & 1
            Else
                ' Addition binds tighter than &, so rd(0) + 1 is worked out first and then
                ' appended to "T".
                slno = "T" & rd(0) + 1
            End If
        End While
        rd.Close()
        con.dupcon.Close()
        Return slno
    End Function
    ''' <summary>
    ''' The number is the state prefix plus one more than the count of that state's headers. For
    ''' example, state "K" with 5 headers gives "K6". A number whose id is already used by a
    ''' header or a line is skipped, moving on to the next free number.
    ''' </summary>
    Public Function fetch_idforsr(ByVal state As String) As String
        Dim slno As String = ""
        ' A count rather than a maximum is used, so deleted headers can leave the count below ids
        ' that already exist; the probe loop below steps past those ids.
        Dim cmdslno As New SqlCommand("Select count(slno) from StockTransferMaster where state=@state", con.dupcon)
        cmdslno.Parameters.Add("@state", SqlDbType.VarChar, 500).Value = state
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim rd As SqlDataReader = cmdslno.ExecuteReader
        While rd.Read
            If rd(0) Is System.DBNull.Value Then
                slno = state & 1
            Else
                slno = state & rd(0) + 1
            End If
        End While
        ' The reader must be closed first, because cmdid runs on the same connection and cannot
        ' execute while this reader is open.
        rd.Close()
        ' Matches from both tables are added together, so an id still held only by lines counts as
        ' taken. The query runs on the connection that was left open above.
        Dim cmdid As New SqlCommand("Select (select count(*) from StockTransferMaster where id=@id) + (select count(*) from Stocktransferdetails where id=@id)", con.dupcon)
        cmdid.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = slno
        ' Recovers the numeric suffix to increment. For state "K" and slno "K6", Substring(1) is
        ' "6", so n starts at 6; if K6 and K7 are both taken, the loop ends on "K8".
        Dim n As Integer = CInt(slno.Substring(state.Length))
        While CInt(cmdid.ExecuteScalar()) > 0
            n += 1
            slno = state & n
            ' Only the parameter value changes, so each pass of the loop re-runs the same command
            ' once.
            cmdid.Parameters("@id").Value = slno
        End While
        con.dupcon.Close()
        Return slno
    End Function
    ''' <summary>
    ''' Inserts a header with only the basic columns on the shared connection and returns the rows
    ''' affected, which is normally 1.
    ''' </summary>
    Public Function insertmaster(ByVal id As String, ByVal purpose As String, ByVal tdate As Date, ByVal fyear As String, ByVal state As String) As Integer
        Dim cmd As New SqlCommand("INSERT INTO StockTransferMaster (id, purpose, trans_date,fina_year,state) VALUES  (@id, @purpose, @trans_date,@fina_year,@state)", con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@trans_date", SqlDbType.DateTime, 500).Value = tdate
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@state", SqlDbType.VarChar, 500).Value = state
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Inserts one line for transfer id with the basic stock fields only. Parameters are matched by
    ''' name, so the order they are added in need not follow the column list.
    ''' </summary>
    Public Function insertdetails(ByVal id As String, ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal rack As String, ByVal tdate As Date, ByVal qty As Double, ByVal fyear As String, ByVal subcategory As String, ByVal Taxper As Double, ByVal itemcode As String) As Integer

        Dim cmd As New SqlCommand("INSERT INTO Stocktransferdetails (id, company, item, bcode, qty, rack,tdate,fina_year,subcategory,Taxper,itemcode) VALUES (@id, @company, @item, @bcode, @qty, @rack,@tdate,@fina_year,@subcategory,@Taxper,@itemcode)", con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        cmd.Parameters.Add("@qty", SqlDbType.Float, 500).Value = qty
        cmd.Parameters.Add("@tdate", SqlDbType.DateTime, 500).Value = tdate
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 500).Value = rack
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@Taxper", SqlDbType.Float, 500).Value = Taxper
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Transactional form of insertmaster that also stores the recipient, transport details and GST
    ''' totals. The caller must already have opened con1 and begun trans, and the caller commits or
    ''' rolls back.
    ''' </summary>
    Public Function insertmaster1(ByVal id As String, ByVal purpose As String, ByVal tdate As Date, ByVal fyear As String, ByVal state As String, ByVal CLIENTNAME As String, ByVal CLIENTADDRESS As String, ByVal TRANSPORTER As String, ByVal VEHICLENO As String, ByVal TOTCGST As Double, ByVal TOTSGST As Double, ByVal totgst As Double, ByVal TOTTAXABLE As Double, ByVal TOTVAL As Double, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("INSERT INTO StockTransferMaster (id, purpose, trans_date,fina_year,state,TONAME, ADDRESS, TRANSPORTER, VEHICLENO, TOTCGST, TOTSGST, TOTGST,TOTTAXABLE,TOTVAL) VALUES  (@id, @purpose, @trans_date,@fina_year,@state,@CLIENTNAME, @CLIENTADDRESS, @TRANSPORTER, @VEHICLENO, @TOTCGST, @TOTSGST, @TOTIGST,@TOTTAXABLE,@TOTVAL)", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@trans_date", SqlDbType.DateTime, 500).Value = tdate
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@state", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@CLIENTNAME", SqlDbType.VarChar, 500).Value = CLIENTNAME
        cmd.Parameters.Add("@CLIENTADDRESS", SqlDbType.VarChar, 550).Value = CLIENTADDRESS
        cmd.Parameters.Add("@TRANSPORTER", SqlDbType.VarChar, 500).Value = TRANSPORTER
        cmd.Parameters.Add("@VEHICLENO", SqlDbType.VarChar, 500).Value = VEHICLENO
        ' The totals are sent as Money, so the Double values are stored with four decimal places.
        cmd.Parameters.Add("@TOTCGST", SqlDbType.Money).Value = TOTCGST
        cmd.Parameters.Add("@TOTSGST", SqlDbType.Money).Value = TOTSGST
        ' The totgst argument is bound to the parameter named @TOTIGST, and the statement writes
        ' that parameter into the TOTGST column.
        cmd.Parameters.Add("@TOTIGST", SqlDbType.Money).Value = totgst
        cmd.Parameters.Add("@TOTTAXABLE", SqlDbType.Money).Value = TOTTAXABLE
        cmd.Parameters.Add("@TOTVAL", SqlDbType.Money).Value = TOTVAL
        Dim i As Integer = cmd.ExecuteNonQuery
        Return i
    End Function

    ''' <summary>
    ''' Transactional line insert that adds the line number, HSN, rate, CGST and SGST amounts and
    ''' percentages, taxable value and total. When it runs under the same trans as insertmaster1,
    ''' the header and its lines commit or roll back together.
    ''' </summary>
    Public Function insertdetails1(ByVal id As String, ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal rack As String, ByVal tdate As Date, ByVal qty As Double, ByVal fyear As String, ByVal subcategory As String, ByVal Taxper As Double, ByVal itemcode As String, ByVal LINESLNO As Integer, ByVal CGST As Double, ByVal SGST As Double, ByVal HSN As String, ByVal RATE As Double, ByVal TAXABLE As Double, ByVal TOTAL As Double, ByVal cgstper As Double, ByVal sgstper As Double, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer

        Dim cmd As New SqlCommand("INSERT INTO Stocktransferdetails (id, company, item, bcode, qty, rack,tdate,fina_year,subcategory,Taxper,itemcode,LINESLNO, CGST, SGST, HSN, RATE, TAXABLE, TOTAL,cgstper,sgstper) VALUES (@id, @company, @item, @bcode, @qty, @rack,@tdate,@fina_year,@subcategory,@Taxper,@itemcode,@LINESLNO, @CGST, @SGST, @HSN, @RATE, @TAXABLE, @TOTAL,@cgstper,@sgstper)", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        cmd.Parameters.Add("@qty", SqlDbType.Float, 500).Value = qty
        cmd.Parameters.Add("@tdate", SqlDbType.DateTime, 500).Value = tdate
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 500).Value = rack
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@Taxper", SqlDbType.Float, 500).Value = Taxper
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        cmd.Parameters.Add("@LINESLNO", SqlDbType.Int).Value = LINESLNO
        cmd.Parameters.Add("@CGST", SqlDbType.Money).Value = CGST
        cmd.Parameters.Add("@SGST", SqlDbType.Money).Value = SGST
        cmd.Parameters.Add("@cgstper", SqlDbType.Float).Value = cgstper
        cmd.Parameters.Add("@sgstper", SqlDbType.Float).Value = sgstper
        cmd.Parameters.Add("@HSN", SqlDbType.VarChar, 500).Value = HSN
        cmd.Parameters.Add("@RATE", SqlDbType.Money).Value = RATE
        cmd.Parameters.Add("@TAXABLE", SqlDbType.Money).Value = TAXABLE
        cmd.Parameters.Add("@TOTAL", SqlDbType.Money).Value = TOTAL
        Dim i As Integer = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Lists each distinct purpose among open headers of the given state, one per row.
    ''' </summary>
    Public Function getpurpose(ByVal state As String) As DataTable
        Dim cmd As New SqlDataAdapter("select distinct(purpose) from StockTransferMaster where status=0 and state=@state", con.dupcon)
        cmd.SelectCommand.Parameters.Add("@state", SqlDbType.VarChar, 500).Value = state
        Dim dt As New DataTable
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        cmd.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Returns the distinct tax percentages on open lines of open headers for the state. The
    ''' SUBSTRING test also keeps only lines whose id starts with the state value itself, so a state
    ''' longer than one character matches no row.
    ''' </summary>
    Public Function gettax(ByVal state As String) As DataTable
        Dim cmd As New SqlDataAdapter("select distinct(taxper) from StockTransferdetails d inner join StockTransferMaster h on d.id=h.id  where d.status=0 and h.status=0 and state=@state AND (SUBSTRING(d.id, 1, 1) =@state)", con.dupcon)
        cmd.SelectCommand.Parameters.Add("@state", SqlDbType.VarChar, 500).Value = state
        Dim dt As New DataTable
        ' There is no explicit Open here, because Fill opens a closed connection for the query and
        ' closes it again afterwards.
        cmd.Fill(dt)
        Return dt
    End Function
    ''' <summary>
    ''' Fills an autocomplete list with the distinct purposes of all open headers, across every
    ''' state. A SqlException is caught after the connection is closed, so the caller gets whatever
    ''' was read before the error, possibly nothing.
    ''' </summary>
    Public Function autocompletepurpose() As AutoCompleteStringCollection
        Dim collection As New AutoCompleteStringCollection
        collection.Clear()
        Try
            Dim cmd As New SqlCommand("select distinct(purpose) from  StockTransferMaster where status=0", con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim rd As SqlDataReader = cmd.ExecuteReader
            While rd.Read
                collection.Add(rd(0).ToString)
            End While
            rd.Close()
            con.dupcon.Close()
        Catch ex As SqlException
            con.dupcon.Close()

        End Try
        Return collection
    End Function
    ''' <summary>
    ''' Follows the same pattern as autocompletepurpose, but lists the distinct batch codes in
    ''' stockreport for one item code, limited to rows with status 0.
    ''' </summary>
    Public Function autocompletebcode(ByVal itemcode As String) As AutoCompleteStringCollection
        Dim collection As New AutoCompleteStringCollection
        collection.Clear()
        Try
            Dim cmd As New SqlCommand("select distinct(batchcode) from  stockreport where itemcode=@itemcode and status=0", con.dupcon)
            cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim rd As SqlDataReader = cmd.ExecuteReader
            While rd.Read
                collection.Add(rd(0).ToString)
            End While
            rd.Close()
            con.dupcon.Close()
        Catch ex As SqlException
            con.dupcon.Close()

        End Try
        Return collection
    End Function
    ''' <summary>
    ''' Overwrites the editable fields of every open line with this id using the same values. A
    ''' transfer with several lines therefore ends up with identical values in these columns on
    ''' every line. Returns the number of lines changed, or 0 when none are open.
    ''' </summary>
    Public Function updatedetails(ByVal id As String, ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal rack As String, ByVal tdate As Date, ByVal qty As Double) As Integer
        Dim cmd As New SqlCommand("update  Stocktransferdetails set  company=@company, item=@item, bcode=@bcode, qty=@qty, rack=@rack,tdate=@tdate where id=@id and status=0", con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        cmd.Parameters.Add("@qty", SqlDbType.Float, 500).Value = qty
        cmd.Parameters.Add("@tdate", SqlDbType.DateTime, 500).Value = tdate
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 500).Value = rack
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    Public Function updatemaster1(ByVal id As String, ByVal purpose As String, ByVal tdate As Date, ByVal CLIENTNAME As String, ByVal CLIENTADDRESS As String, ByVal TRANSPORTER As String, ByVal VEHICLENO As String, ByVal TOTCGST As Double, ByVal TOTSGST As Double, ByVal TOTTAXABLE As Double, ByVal TOTVAL As Double, ByVal totgst As Double, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("update StockTransferMaster set purpose=@purpose, trans_date=@trans_date ,TONAME=@CLIENTNAME, ADDRESS=@CLIENTADDRESS, TRANSPORTER=@TRANSPORTER, VEHICLENO=@VEHICLENO, TOTCGST=@TOTCGST, TOTSGST=@TOTSGST, TOTTAXABLE=@TOTTAXABLE,TOTVAL=@TOTVAL,totgst=@totgst where id=@id and status=0", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@trans_date", SqlDbType.DateTime, 500).Value = tdate
        cmd.Parameters.Add("@CLIENTNAME", SqlDbType.VarChar, 500).Value = CLIENTNAME
        cmd.Parameters.Add("@CLIENTADDRESS", SqlDbType.VarChar, 550).Value = CLIENTADDRESS
        cmd.Parameters.Add("@TRANSPORTER", SqlDbType.VarChar, 500).Value = TRANSPORTER
        cmd.Parameters.Add("@VEHICLENO", SqlDbType.VarChar, 500).Value = VEHICLENO
        cmd.Parameters.Add("@TOTCGST", SqlDbType.Money).Value = TOTCGST
        cmd.Parameters.Add("@TOTSGST", SqlDbType.Money).Value = TOTSGST
        cmd.Parameters.Add("@totgst", SqlDbType.Money).Value = totgst
        cmd.Parameters.Add("@TOTTAXABLE", SqlDbType.Money).Value = TOTTAXABLE
        cmd.Parameters.Add("@TOTVAL", SqlDbType.Money).Value = TOTVAL
        Dim i As Integer = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Updates only the purpose and date on the shared connection. A header whose status is not 0
    ''' is left alone, and 0 is returned.
    ''' </summary>
    Public Function updatemaster(ByVal id As String, ByVal purpose As String, ByVal tdate As Date) As Integer
        Dim cmd As New SqlCommand("update StockTransferMaster set purpose=@purpose, trans_date=@trans_date where id=@id and status=0", con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@trans_date", SqlDbType.DateTime, 500).Value = tdate
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Returns the open lines of a transfer with their basic and GST columns. There is no ORDER BY,
    ''' so the row order is not guaranteed.
    ''' </summary>
    Public Function fetch_detals(ByVal id As String) As DataTable
        Dim cmd As New SqlDataAdapter("select company, item, bcode, qty, rack,subcategory,taxper,itemcode,LINESLNO, CGST, SGST, HSN, RATE, TAXABLE, TOTAL  from Stocktransferdetails where id=@id and status=0", con.dupcon)
        cmd.SelectCommand.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        Dim dt As New DataTable
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        cmd.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Joins each open line to the stockreport rows with the same company, subcategory, item and
    ''' batch code to pick up prices, tax and commission. A line with no matching stock row is
    ''' dropped, and a line that matches several rows appears once per match.
    ''' </summary>
    Public Function fetch_detals_return(ByVal id As String) As DataTable
        Dim cmd As New SqlDataAdapter("select b.company, a.item, a.bcode, a.qty, a.rack,a.subcategory,b.itemcode,b.p_price,b.s_price,b.tax,b.category,b.fina_year,w_s_price,b.comm,b.wcomm,b.mrp,a.id from Stocktransferdetails a,stockreport b where a.id=@id and a.status=0 and a.company=b.company and a.subcategory=b.subcategory and a.bcode=b.batchcode and a.item=b.item", con.dupcon)
        cmd.SelectCommand.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        Dim dt As New DataTable
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        cmd.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function


    ''' <summary>
    ''' Returns the open header for id only when it also belongs to state, so an id from another
    ''' state gives an empty table.
    ''' </summary>
    Public Function fetch_detals_master(ByVal id As String, ByVal state As String) As DataTable
        Dim cmd As New SqlDataAdapter("select purpose,trans_date,TONAME, ADDRESS, VEHICLENO, TRANSPORTER, TOTCGST, TOTSGST, TOTTAXABLE, TOTGST, TOTVAL  from StockTransferMaster where id=@id and status=0 and state=@state", con.dupcon)
        cmd.SelectCommand.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.SelectCommand.Parameters.Add("@state", SqlDbType.VarChar, 500).Value = state
        Dim dt As New DataTable
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        cmd.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Deletes every line of the transfer, whatever its status, on the shared connection, and
    ''' returns how many lines were removed.
    ''' </summary>
    Public Function deleteTransferdetails(ByVal invoiceno As String) As Integer
        Dim cmd As New SqlCommand("delete from Stocktransferdetails  where id=@id", con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = invoiceno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Running under trans lets this deletion roll back together with any header or line writes
    ''' made in the same transaction.
    ''' </summary>
    Public Function deleteTransferdetails(ByVal invoiceno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("delete from Stocktransferdetails  where id=@id", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = invoiceno
        Dim i As Integer = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Deletes the header whatever its status. This statement touches only StockTransferMaster, and
    ''' the lines in Stocktransferdetails are removed through deleteTransferdetails.
    ''' </summary>
    Public Function deleteTransfermaster(ByVal invoiceno As String) As Integer
        Dim cmd As New SqlCommand("delete from Stocktransfermaster  where id=@id", con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = invoiceno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

End Class
