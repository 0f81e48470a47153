Imports System.Data.SqlClient

''' <summary>
''' Look-ups that the sales entry and its sibling forms (the mango sales entry, the credit note, the
''' sales modification, the GST reports) call unqualified: moved here from the form that held them,
''' so that one definition serves all of them.
''' </summary>
Public Module SalesFunctions
    ''' <summary>
    ''' The chosen company's connections (connectionmodule's), so that a company picked later in
    ''' the run is followed.
    ''' </summary>
    ReadOnly Property con As connection
        Get
            Return current()
        End Get
    End Property

    ''' <summary>
    ''' Whether the company charges tax on free quantity (COMPANYMASTER.tax_on_free).
    ''' </summary>
    Public Function IsAllowTaxOnFree() As Boolean
        ' ExecuteScalar gives the first column of the first status-0 company row.
        Dim cmd As New SqlCommand("select tax_on_free from companymaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim val As Boolean = cmd.ExecuteScalar
        con.dupcon.Close()
        Return val
    End Function

    'Function To Fetch Unit
    Function fetch_uom(ByVal itemcode As String, ByVal fname As String) As String
        Dim dt As New DataTable
        ' fname names the column to read; callers pass punit, sunit or equatingunit. Only items
        ' with status 0 are found.
        Dim da As New SqlDataAdapter("select " & fname & " from itemmaster where itemcode=@itemcode and status=0 ", con.dupcon)
        da.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        da.Fill(dt)
        Dim uom As String
        ' With no active item row or a null column, Nothing is returned.
        If dt.Rows.Count > 0 Then
            If IsDBNull(dt.Rows(0).Item(0)) = False Then
                uom = dt.Rows(0).Item(0)
            End If
        End If
        Return uom
    End Function

    ''' <summary>
    ''' The MRP of a batch of an item, from its stock row (the mrp column that fetchpprice reads).
    ''' </summary>
    Public Function fetchmrp(ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal itemcode As String) As Double
        Return fetchpprice(company, item, bcode, "", "mrp", itemcode)
    End Function

    Public Function fetchmrp(ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal subcategory As String, ByVal itemcode As String) As Double
        Return fetchpprice(company, item, bcode, subcategory, "mrp", itemcode)
    End Function

    ''' <summary>
    ''' The GST state code of the company's state (STATEMASTER.state_code); "" when the state is
    ''' not listed.
    ''' </summary>
    Public Function fetchcompanystatecode() As String
        Dim cmd As New SqlCommand("select state_code from StateMaster where state=@state", con.dupcon)
        cmd.Parameters.Add("@state", SqlDbType.VarChar, 200).Value = fetchcompanystate()
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim o As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        Return IIf(o Is Nothing OrElse IsDBNull(o), "", o & "")
    End Function
End Module
