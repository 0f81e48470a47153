' Supplies the purchase entry form's database helpers and its reset routine. The serial-number and
' duplicate-id lookups open and close the shared dupcon connection themselves. The bank, cash and
' cheque helpers instead run on a connection and transaction, either passed in or taken from the
' con1 and trans names in scope, so the caller must already have that transaction open and must
' commit or roll it back. Each check function reads a state flag as 0 or 1, and the matching
' change function sets that flag from 0 to 1 and returns the affected row count. clear puts the
' input controls back to their starting values.
Imports System.Data.SqlClient
Partial Public Class PurchaseEntry_computer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the next serial number for CUSTOMERRECORDS as the current maximum slno plus one, so
    ''' a table whose maximum is 41 yields 42.
    ''' </summary>
    Public Function AutoGenerate() As Integer
        Dim cr As Integer = 0
        Dim cmd As New SqlCommand("select max (slno) from CUSTOMERRECORDS", con.dupcon)
        Dim ro As Object
        ' The connection may already be open from elsewhere, so it is opened only when closed; it
        ' is closed again before returning either way.
        If (con.dupcon.State = ConnectionState.Closed) Then
            con.dupcon.Open()
        End If
        ro = cmd.ExecuteScalar()
        ' MAX over an empty table returns NULL, which is seen here as DBNull, so the first record
        ' gets serial 1.
        If ro Is DBNull.Value Then
            cr = 1
        Else

            cr = ro + 1
        End If

        con.dupcon.Close()
        Return cr
    End Function
    ''' <summary>
    ''' Returns 1 when the matching active bank account has its bankstate flag set, otherwise 0,
    ''' including when no row matches.
    ''' </summary>
    Public Function checkbankstate(ByVal bankname As String, ByVal branch As String, ByVal accno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim ss As Integer = 0
        Dim cmd As New SqlCommand("select bankstate from bankcreation where status=0 and bname=@bname and place=@place and accno=@accno", con1, trans)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        Dim dr As SqlDataReader = cmd.ExecuteReader
        ' If several rows match, each read overwrites ss, so the last row read decides the result.
        While dr.Read
            ' The flag is accepted whether it comes back as a bit, as text or as a number. OrElse
            ' skips the number comparison once the text comparison matches.
            If CStr(dr(0)) = "True" OrElse dr(0) = 1 Then
                ss = 1
            Else
                ss = 0
            End If
        End While
        dr.Close()
        Return ss
    End Function
    ''' <summary>
    ''' Same lookup as checkbankstate, but it runs on the con1 and trans names in scope instead of
    ''' on parameters.
    ''' </summary>
    Public Function checkbankstatefortrans(ByVal bankname As String, ByVal branch As String, ByVal accno As String) As Integer
        Dim ss As Integer = 0
        Dim cmd As New SqlCommand("select bankstate from bankcreation where status=0 and bname=@bname and place=@place and accno=@accno", con1, trans)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If dr(0) = "True" Or dr(0) = 1 Then
                ss = 1
            Else
                ss = 0
            End If
        End While
        dr.Close()
        Return ss
    End Function
    ''' <summary>
    ''' Sets bankstate to 1 only where it is still 0, so the returned row count is 0 when the flag
    ''' was already set or no account matched, and 1 when this call set it.
    ''' </summary>
    Public Function changebankstate(ByVal bankname As String, ByVal branch As String, ByVal accno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("update bankcreation set bankstate=1 where status=0 and bankstate=0 and bname=@bname and place=@place and accno=@accno", con1, trans)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        Dim ss As Integer = cmd.ExecuteNonQuery
        Return ss
    End Function
    ''' <summary>
    ''' Same update as changebankstate, using the con1 and trans names in scope.
    ''' </summary>
    Public Function changebankstatetrans(ByVal bankname As String, ByVal branch As String, ByVal accno As String) As Integer
        Dim cmd As New SqlCommand("update bankcreation set bankstate=1 where status=0 and bankstate=0 and bname=@bname and place=@place and accno=@accno", con1, trans)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        Dim ss As Integer = cmd.ExecuteNonQuery
        Return ss
    End Function

    ''' <summary>
    ''' Returns 1 when the active cash row for the company has cashstate set, otherwise 0; an
    ''' unassigned Integer starts at 0, so no matching row gives 0.
    ''' </summary>
    Public Function checkcashstate(ByVal company As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim ss As Integer
        Dim cmd As New SqlCommand("select cashstate from cash where status=0 and company=@company", con1, trans)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If dr(0) = "True" Or dr(0) = 1 Then
                ss = 1
            Else
                ss = 0
            End If
        End While
        dr.Close()
        Return ss
    End Function
    ''' <summary>
    ''' Sets cashstate from 0 to 1 for the company's active cash row and returns the number of rows
    ''' changed, which is 0 if the flag was already 1.
    ''' </summary>
    Public Function changecashstate(ByVal company As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("update cash set cashstate=1 where status=0 and cashstate=0 and company=@company", con1, trans)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        Dim ss As Integer = cmd.ExecuteNonQuery
        Return ss
    End Function

    ''' <summary>
    ''' Same cash flag lookup as checkcashstate, but on the con1 and trans names in scope.
    ''' </summary>
    Public Function checkcashstatetrans(ByVal company As String) As Integer
        Dim ss As Integer
        Dim cmd As New SqlCommand("select cashstate from cash where status=0 and company=@company", con1, trans)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If dr(0) = "True" Or dr(0) = 1 Then
                ss = 1
            Else
                ss = 0
            End If
        End While
        dr.Close()
        Return ss
    End Function
    ''' <summary>
    ''' Same conditional update as changecashstate, on the con1 and trans names in scope.
    ''' </summary>
    Public Function changecashstatetrans(ByVal company As String) As Integer
        Dim cmd As New SqlCommand("update cash set cashstate=1 where status=0 and cashstate=0 and company=@company", con1, trans)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        Dim ss As Integer = cmd.ExecuteNonQuery
        Return ss
    End Function


    ''' <summary>
    ''' Returns the cancelstate stored for a cheque number at a bank, or an empty string when no
    ''' active row matches or every match holds NULL.
    ''' </summary>
    Public Function getcancelstate(ByVal bankname As String, ByVal chno As String) As String
        Dim cancelstate As String = ""
        Dim cmd As New SqlCommand("select cancelstate from bank_details where status=0 and bankname=@bankname and chno=@chno", con1, trans)
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            ' NULL values are skipped so they never replace a value already read; with several
            ' rows the last non-NULL one wins.
            If dr(0) Is DBNull.Value Then

            Else
                cancelstate = dr(0)
            End If
        End While
        dr.Close()
        Return cancelstate
    End Function
    ''' <summary>
    ''' Resets cancelstate to 0 for one active bank_details row by id and returns how many rows were
    ''' updated.
    ''' </summary>
    Public Function changecancelstate(ByVal id As String) As Integer
        Dim cmd As New SqlCommand("update bank_details set cancelstate=0 where status=0 and id=@id", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        Dim ss As Integer = cmd.ExecuteNonQuery
        Return ss
    End Function
    ''' <summary>
    ''' Returns "exist" when an active other_expenses row already has this id, otherwise an empty
    ''' string.
    ''' </summary>
    Function duplication_orign(ByVal id As String) As String
        Dim exist_ As String = ""
        Dim cmd As New SqlCommand("Select id from other_expenses where id=@id and status=0", con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id
        If (con.dupcon.State = ConnectionState.Closed) Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            ' The query already filters on id, so any row read makes this comparison true and
            ' marks the id as existing.
            If id = dr.Item(0) Then
                exist_ = "exist"
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return exist_
    End Function
    ''' <summary>
    ''' Returns the form to its blank entry state: amounts go to 0 or empty, dates to today, bank
    ''' fields are emptied and disabled, and locked fields are enabled again.
    ''' </summary>
    Public Sub clear()

        chkgross.Checked = False
        lblRefNo.Text = ""
        txtroundoff.Text = 0

        txtdutytax.Text = 0
        txtRemarks.Text = ""
        txtBAmt.Text = ""
        txtDistributer.Text = ""
        txtPlace.Text = ""
        txtPAmt.Text = ""
        txtoldbalance.Clear()
        txtInvoiceNo.Text = ""
        txtTAmt.Text = ""
        txtQty.Text = ""
        cbocompany.Text = ""
        ' Selecting rb1 resets the radio group to its first option.
        rb1.Checked = True
        txttin.Clear()
        txtup.Enabled = True
        txtsp.Enabled = True
        txttaxvalue.Enabled = True
        txtnetvalue.Clear()
        txttax.Clear()
        txtcess.Clear()
        cbobank.Text = ""
        ' The bank, branch and account boxes stay disabled until something enables them again.
        cbobank.Enabled = False
        cbobranch.Text = ""
        ' txtgross is reset and enabled only when it is shown; a hidden box keeps its value.
        If txtgross.Visible = True Then
            txtgross.Text = ""
            txtgross.Enabled = True
        End If

        cbobranch.Enabled = False
        cboaccno.Text = ""
        cboaccno.Enabled = False
        ' Clearing the grid removes every item row already entered for the previous purchase.
        dgv.Rows.Clear()
        txtsearchpno.Text = ""
        txtbillamt.Clear()
        ' Clear followed by a 0 leaves the box showing 0 rather than empty, so later numeric reads
        ' of it find a number.
        txtbillamt.Text = 0
        txtbankcash.Clear()
        txtbankcash.Text = 0
        txtwsp.Clear()
        txtwsp.Text = 0
        txtdis.Text = 0
        txtfright.Text = 0
        txtsp.Text = 0
        GroupBox1.Enabled = True
        txtmrp.Text = 0
        txtbcode.Text = ""
        txtdisper.Text = ""
        txtcust.Clear()
        dtpcdate.Value = DateTime.Today
        dtppDate.Value = DateTime.Today


        txtNetDutyTax.Text = 0
        ' The duty tax percent returns to its default of 12.5 rather than to 0.
        txtDutyTaxPer.Text = "12.5"
        cmbDecimals.Enabled = True
        txtDistributer.Enabled = True
        txtOrderNo.Clear()
        txtOrderNo.Enabled = True
        txtEcess.Clear()
        txtECessPer.Clear()
        txtHcess.Clear()
        txtHcessPer.Clear()
        txtcgst.Text = 0
        txtsgst.Text = 0
        txtcgstt.Text = 0
        txtsgstt.Text = 0
        txtgst.Text = ""
        ' The state selection returns to KERALA as its default.
        cmbstate.Text = "KERALA"

        txtSlNo.Text = ""
        ' The serial number box is emptied and enabled again so a new number can be entered or
        ' generated.
        txtSlNo.Enabled = True
    End Sub

End Class
