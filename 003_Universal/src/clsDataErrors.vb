' Checks whether matching rows already exist in SQL Server tables, all through one connection per
' instance built from the connection class's dupconstr string. Each check opens that connection if
' it is closed, runs a select, tests only whether any row came back, and closes the connection
' before returning. Calls on one instance therefore run one after another. Field and table names
' are joined into the query text, while the values being compared are sent as parameters. Most
' checks catch any exception, show its message in a message box, and then return the Boolean
' default of False.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient

Public Class clsDataErrors
    Dim con As New connection
    Dim con1 As New SqlConnection(con.dupconstr)
    Dim trans As SqlTransaction
    ''' <summary>
    ''' Maps an error code string to a message. "5" gives the transaction message, and the literal
    ''' text "&amp;H5" gives the already-exists message. Any other code leaves the function's
    ''' implicit result as Nothing.
    ''' </summary>
    Public Function ErrorType(ByVal ErrCode As String) As String

        If ErrCode = "5" Then
            ErrorType = " Transaction Exist !!!"

        ElseIf ErrCode = "&H5" Then

            ErrorType = " Already Exist !!!"

        End If

        ErrorType = ErrorType
    End Function
    Public Function IsAlreadyExist(ByVal fldname As String, ByVal tablename As String, ByVal find As String, Optional ByVal NextFld As String = "", Optional ByVal SecondWhrPart As String = "") As Boolean
        Dim res As Boolean = False
        Dim cmd As SqlCommand
        Dim rs As SqlDataReader
        Try
            If con1.State = ConnectionState.Closed Then con1.Open()
            If NextFld <> "" Then
                cmd = New SqlCommand("select " & fldname & " from " & tablename & " where " & fldname & "=@fldname and " & NextFld & "=@fldName1", con1, trans)
                cmd.Parameters.Add("@fldname", SqlDbType.VarChar, 550).Value = find
                cmd.Parameters.Add("@fldname1", SqlDbType.VarChar, 550).Value = SecondWhrPart
                rs = cmd.ExecuteReader

            Else
                cmd = New SqlCommand("select " & fldname & " from " & tablename & " where " & fldname & "=@fldname", con1, trans)
                cmd.Parameters.Add("@fldname", SqlDbType.VarChar, 550).Value = find
                rs = cmd.ExecuteReader
            End If


            ' HasRows is true for one or more matches. No row is actually read.
            If rs.HasRows Then
                res = True
            Else
                res = False
            End If
            con1.Close()
            rs.Close()
            Return res
        Catch er As Exception
            ' Execution then falls off the end of the function, so the caller gets False after the
            ' message box.
            con1.Close()
            MsgBox(er.Message)
        End Try

    End Function
    ''' <summary>
    ''' A typ of "Integer" binds find as an Int parameter, and the string is converted when the
    ''' command runs. A non-numeric find such as "12a" then fails inside the Try and yields False.
    ''' Any other typ compares as varchar.
    ''' </summary>
    Public Function TranExist(ByVal fldname As String, ByVal tablename As String, ByVal find As String, ByVal typ As String) As Boolean
        Dim res As Boolean = False
        Dim cmd As SqlCommand
        Dim rs As SqlDataReader
        Try
            If con1.State = ConnectionState.Closed Then con1.Open()
            cmd = New SqlCommand("select " & fldname & " from " & tablename & " where " & fldname & "=@fldname", con1, trans)
            If typ = "Integer" Then
                cmd.Parameters.Add("@fldname", SqlDbType.Int).Value = find
            Else
                cmd.Parameters.Add("@fldname", SqlDbType.VarChar, 550).Value = find
            End If

            rs = cmd.ExecuteReader
            If rs.HasRows Then
                res = True
            Else
                res = False
            End If
            con1.Close()
            rs.Close()
            Return res
        Catch er As Exception
            con1.Close()
            MsgBox(er.Message)
        End Try
    End Function
    ''' <summary>
    ''' This is the varchar-only form of TranExist. It has a single field match against the given
    ''' table.
    ''' </summary>
    Public Function IsPartyTranExist(ByVal fldname As String, ByVal tablename As String, ByVal find As String) As Boolean
        Dim res As Boolean = False
        Dim cmd As SqlCommand
        Dim rs As SqlDataReader
        Try
            If con1.State = ConnectionState.Closed Then con1.Open()
            cmd = New SqlCommand("select " & fldname & " from " & tablename & " where " & fldname & "=@fldname", con1, trans)
            cmd.Parameters.Add("@fldname", SqlDbType.VarChar, 550).Value = find
            rs = cmd.ExecuteReader
            If rs.HasRows Then
                res = True
            Else
                res = False
            End If
            con1.Close()
            rs.Close()
            Return res
        Catch er As Exception
            con1.Close()
            MsgBox(er.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the readonly column of the acc_ledger row for acc_id. With no matching row the
    ''' result stays False, and with several rows the last one read wins. There is no Catch, so
    ''' errors reach the caller, but Finally still closes the connection.
    ''' </summary>
    Public Function RightToChangeOpening(ByVal acc_id As String) As Boolean
        Dim res As Boolean = False
        Try
            If con1.State = ConnectionState.Closed Then con1.Open()
            Dim cmd As SqlCommand = New SqlCommand("select readonly from acc_ledger where acc_id=@acc_id", con1)
            cmd.Parameters.Add("@acc_id", SqlDbType.VarChar, 550).Value = acc_id
            Using rs As SqlDataReader = cmd.ExecuteReader
                Do While rs.Read
                    res = rs(0)
                Loop
            End Using
        Finally
            con1.Close()
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Flags a cheque number already used with the same bank on a voucher whose refno differs. A
    ''' voucher being edited therefore does not match its own cheque. No return type is declared, so
    ''' the Boolean comes back as Object.
    ''' </summary>
    Public Function IsDupCheque(ByVal cheqNo As String, ByVal RefNo As String, ByVal BankId As Integer)
        Dim res As Boolean = False
        Dim cmd As SqlCommand
        Dim rs As SqlDataReader
        Try
            If con1.State = ConnectionState.Closed Then con1.Open()
            cmd = New SqlCommand("select cheqno from voc_header where refno<>@refno and cheqNo=@cheqNo and bankID=@BankID", con1, trans)
            cmd.Parameters.Add("@cheqNo", SqlDbType.VarChar, 550).Value = cheqNo
            cmd.Parameters.Add("@refno", SqlDbType.VarChar, 550).Value = RefNo
            cmd.Parameters.Add("@BankID", SqlDbType.Int).Value = BankId
            rs = cmd.ExecuteReader

            If rs.HasRows Then
                res = True
            Else
                res = False
            End If
            con1.Close()
            rs.Close()
            Return res
        Catch er As Exception
            con1.Close()
            MsgBox(er.Message)
        End Try
    End Function

End Class
