' Reads and writes the Financialyearsettings table, plus company and state lookups, over the
' single connection held in CON.dupcon. Each method builds its own command or adapter, opens the
' connection if it is closed, runs one statement and closes the connection again. Rows are never
' physically removed: delete_dup sets status to 1, and every year query filters on status=0, so
' deleted years drop out of lists and duplicate checks. Company-specific reads take the company
' name from com.fetch_company.
Imports System.Data
Imports System.Data.SqlClient


Public Class Finantialclass
    ''' <summary>
    ''' Each instance owns its own connection wrapper, and every method here uses and closes its
    ''' dupcon.
    ''' </summary>
    Dim CON As New connection
    Dim com As New companyregisteration

    ''' <summary>
    ''' Adds a year range and returns the rows affected (1 on success); it does not look for an
    ''' identical existing range itself, duplication_dup is the separate check for that.
    ''' </summary>
    Public Function insert_dup(ByVal fyear As DateTime, ByVal tyear As DateTime) As Integer
        Dim cmd As New SqlCommand("Insert into Financialyearsettings(fYear,tyear) Values(@fYear,@tyear)", CON.dupcon)
        cmd.Parameters.Add("@fYear", SqlDbType.DateTime, 500).Value = fyear
        cmd.Parameters.Add("@tyear", SqlDbType.DateTime, 500).Value = tyear
        If CON.dupcon.State = ConnectionState.Closed Then CON.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        CON.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Changes both dates of an active row only; it returns 0 when slno does not exist or the row
    ''' has status 1. duplication_dup1 is the matching check against the other rows.
    ''' </summary>
    Public Function modify_dup(ByVal fyear As DateTime, ByVal tyear As DateTime, ByVal slno As Integer) As Integer
        Dim cmd As New SqlCommand("Update Financialyearsettings set tyear=@tyear,fYear=@fYear where slno=@slno and status=0", CON.dupcon)
        cmd.Parameters.Add("@fYear", SqlDbType.DateTime, 500).Value = fyear
        cmd.Parameters.Add("@tyear", SqlDbType.DateTime, 500).Value = tyear
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 500).Value = slno
        If CON.dupcon.State = ConnectionState.Closed Then CON.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        CON.dupcon.Close()
        Return i
    End Function

    Public Function delete_dup(ByVal slno As Integer) As Integer
        ' Soft delete: status 1 hides the row from every status=0 query in this class, and a
        ' second call on the same slno still returns 1 because the WHERE clause matches it.
        Dim cmd As New SqlCommand("Update Financialyearsettings set status=1 where slno=@slno ", CON.dupcon)
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 500).Value = slno
        If CON.dupcon.State = ConnectionState.Closed Then CON.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        CON.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Returns "Exist" when an active row has exactly this range; otherwise the function's return
    ''' variable is never set and the result is Nothing.
    ''' </summary>
    Public Function duplication_dup(ByVal fyear As DateTime, ByVal tyear As DateTime) As String
        Dim cmd As New SqlCommand("Select fYear,tyear from Financialyearsettings where fYear=@fYear and tyear=@tyear and status=0 ", CON.dupcon)
        cmd.Parameters.Add("@fYear", SqlDbType.DateTime, 500).Value = fyear
        cmd.Parameters.Add("@tYear", SqlDbType.DateTime, 500).Value = tyear
        If CON.dupcon.State = ConnectionState.Closed Then CON.dupcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If fyear = dr(0) And tyear = dr(1) Then
                duplication_dup = "Exist"
            End If
        End While
        dr.Close()
        CON.dupcon.Close()
    End Function

    ''' <summary>
    ''' Same check as duplication_dup but skips row slno, so a row being edited does not match
    ''' itself; saving row 5 with its own unchanged dates finds no other row and returns Nothing.
    ''' </summary>
    Public Function duplication_dup1(ByVal fyear As DateTime, ByVal tyear As DateTime, ByVal slno As Integer) As String
        Dim cmd As New SqlCommand("Select fYear,tyear from Financialyearsettings where fYear=@fYear and tyear=@tyear and status=0 and slno<>@slno ", CON.dupcon)
        cmd.Parameters.Add("@fYear", SqlDbType.DateTime, 500).Value = fyear
        cmd.Parameters.Add("@tYear", SqlDbType.DateTime, 500).Value = tyear
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 500).Value = slno
        If CON.dupcon.State = ConnectionState.Closed Then CON.dupcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If fyear = dr(0) And tyear = dr(1) Then
                duplication_dup1 = "Exist"
            End If
        End While
        dr.Close()
        CON.dupcon.Close()
    End Function

    Public Function loadgrid_dup() As DataTable
        ' Includes slno so a selected grid row can feed modify_dup and delete_dup.
        Dim da As New SqlDataAdapter("Select slno,fyear,tyear from Financialyearsettings where status=0 ", CON.dupcon)
        Dim dt As New DataTable
        If CON.dupcon.State = ConnectionState.Closed Then CON.dupcon.Open()
        da.Fill(dt)
        CON.dupcon.Close()
        Return dt
    End Function
    Public Function load_GST_Status() As String
        Dim da As New SqlDataAdapter("select gst_status from Companymaster where company=@company", CON.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 450).Value = com.fetch_company
        If CON.dupcon.State = ConnectionState.Closed Then CON.dupcon.Close()
        Dim dt As New DataTable
        ' Fill opens a closed connection itself and closes it again afterwards, so the query runs
        ' either way.
        da.Fill(dt)
        Dim st As String = ""
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0)(0)) Then
                If dt.Rows(0)(0) <> "" Or dt.Rows(0)(0) <> Nothing Then
                    ' Only the value YES yields "Based On GST"; a missing company row, NULL, empty
                    ' or any other value returns an empty string.
                    If dt.Rows(0)(0) = "YES" Then
                        st = "Based On GST"
                    End If
                End If
            End If
        End If
        CON.dupcon.Close()
        Return st
    End Function
    Public Function loadcombo_dup() As DataTable
        Dim da As New SqlDataAdapter("Select fyear,tyear from Financialyearsettings where status=0 ", CON.dupcon)
        Dim dt As New DataTable
        If CON.dupcon.State = ConnectionState.Closed Then CON.dupcon.Open()
        da.Fill(dt)
        CON.dupcon.Close()
        Return dt
    End Function
    Public Function load_set_retail() As DataTable
        ' Returns the raw ws_tprint column for the current company; the table is empty when the
        ' company is not found.
        Dim da As New SqlDataAdapter("select ws_tprint from Companymaster where company=@company ", CON.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 450).Value = com.fetch_company
        Dim dt As New DataTable
        If CON.dupcon.State = ConnectionState.Closed Then CON.dupcon.Open()
        da.Fill(dt)
        CON.dupcon.Close()
        Return dt
    End Function
    Public Function fetch_fina_year() As DataTable
        ' Narrows the active years to those with state=1, unlike loadcombo_dup and
        ' fetch_allfina_year, which run the same query without that filter.
        Dim da As New SqlDataAdapter("Select fyear,tyear from Financialyearsettings where status=0 and state=1 ", CON.dupcon)
        Dim dt As New DataTable
        If CON.dupcon.State = ConnectionState.Closed Then CON.dupcon.Open()
        da.Fill(dt)
        CON.dupcon.Close()
        Return dt
    End Function
    Public Function fetch_state() As DataTable
        Dim da As New SqlDataAdapter("Select STATE, STATE_CODE from STATEMASTER where status=0 ", CON.dupcon)
        Dim dt As New DataTable
        If CON.dupcon.State = ConnectionState.Closed Then CON.dupcon.Open()
        da.Fill(dt)
        CON.dupcon.Close()
        Return dt
    End Function
    Public Function fetch_allfina_year() As DataTable
        Dim da As New SqlDataAdapter("Select fyear,tyear from Financialyearsettings where status=0 ", CON.dupcon)
        Dim dt As New DataTable
        If CON.dupcon.State = ConnectionState.Closed Then CON.dupcon.Open()
        da.Fill(dt)
        CON.dupcon.Close()
        Return dt
    End Function
End Class
