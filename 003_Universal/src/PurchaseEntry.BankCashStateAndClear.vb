' Supports the purchase entry form with database helpers and a reset routine. AutoGenerate and
' duplication_orign use con.dupcon, opening it if it is closed and closing it when done. The bank,
' cash and cheque helpers run inside a connection and transaction that is already open, either
' passed in or held in the form's con1 and trans. The bank and cash check functions read a state
' flag, and the matching change functions set that flag only on rows still at 0. A caller can
' therefore check and then mark an account or cash entry within one transaction. clear puts the
' input controls back to their starting values.
Imports System.Data.Sql
Imports System.Data.SqlClient
Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form

#Region "auto_generations"
    ''' <summary>
    ''' Returns the next serial number for CUSTOMERRECORDS as the highest slno plus one. For
    ''' example, if the highest slno is 41, it returns 42.
    ''' </summary>
    Function AutoGenerate() As Integer
        Dim code As Integer = 0
        Dim com As New SqlCommand("select max (slno) from CUSTOMERRECORDS", con.dupcon)

        Dim dr As Object

        If con.dupcon.State = ConnectionState.Closed Then


            con.dupcon.Open()

        End If

        ' On an empty table MAX returns NULL, which ExecuteScalar gives back as DBNull.Value, so
        ' numbering starts at 1.
        dr = com.ExecuteScalar

        If dr Is DBNull.Value Then

            code = 1

        Else

            ' The addition is late-bound on an Object, so it works for whatever numeric type the
            ' column returns.
            code = dr + 1
        End If
        ' Closes con.dupcon even if it was already open before this call.
        con.dupcon.Close()
        Return code
    End Function
    ''' <summary>
    ''' Runs on the caller's connection and transaction, so it sees uncommitted changes from the
    ''' same transaction. It returns 0 when no active row matches the bank name, place and account
    ''' number.
    ''' </summary>
    Function checkbankstate(ByVal bankname As String, ByVal branch As String, ByVal accno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer

        Dim state As Integer = 0
        Dim sstate As SqlClient.SqlCommand
        sstate = New SqlClient.SqlCommand("select bankstate from bankcreation where status=0 and bname=@bname and place=@place and accno=@accno", con1, trans)

        sstate.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        sstate.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        sstate.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        Dim i As SqlClient.SqlDataReader
        i = sstate.ExecuteReader
        ' Each matching row overwrites state, so if there are duplicates the last row read decides
        ' the result.
        While i.Read

            ' A bit column converted with CStr reads as "True", and a numeric flag reads as "1".
            ' Both count as set.
            If CStr(i(0)) = "True" Or CStr(i(0)) = "1" Then

                state = 1

            Else
                state = 0

            End If
        End While
        i.Close()
        Return state

    End Function
    ''' <summary>
    ''' Works the same as checkbankstate, but uses the form's con1 and trans instead of parameters,
    ''' so those must be open and assigned before it is called.
    ''' </summary>
    Function checkbankstatefortrans(ByVal bankname As String, ByVal branch As String, ByVal accno As String) As Integer

        Dim state As Integer = 0
        Dim sstate As SqlClient.SqlCommand
        sstate = New SqlClient.SqlCommand("select bankstate from bankcreation where status=0 and bname=@bname and place=@place and accno=@accno", con1, trans)

        sstate.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        sstate.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        sstate.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        Dim i As SqlClient.SqlDataReader
        i = sstate.ExecuteReader
        While i.Read

            If CStr(i(0)) = "True" Or CStr(i(0)) = "1" Then

                state = 1

            Else
                state = 0

            End If
        End While
        i.Close()
        Return state

    End Function

    ''' <summary>
    ''' Marks the bank account as used. Because of the bankstate=0 condition, a row that is already
    ''' set is not counted. The result is the number of rows changed, so 0 means no match or already
    ''' set.
    ''' </summary>
    Function changebankstate(ByVal bankname As String, ByVal branch As String, ByVal accno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer

        Dim a As Integer

        Dim update As New SqlClient.SqlCommand("update bankcreation set bankstate=1 where status=0 and bankstate=0 and bname=@bname and place=@place and accno=@accno", con1, trans)
        update.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        update.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        update.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        a = update.ExecuteNonQuery()
        Return a

    End Function

    ''' <summary>
    ''' The same update as changebankstate, but on the form's con1 and trans.
    ''' </summary>
    Function changebankstatetrans(ByVal bankname As String, ByVal branch As String, ByVal accno As String) As Integer

        Dim a As Integer

        Dim update As New SqlClient.SqlCommand("update bankcreation set bankstate=1 where status=0 and bankstate=0 and bname=@bname and place=@place and accno=@accno", con1, trans)
        update.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        update.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        update.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        a = update.ExecuteNonQuery()
        Return a

    End Function

    ''' <summary>
    ''' Reads the cash flag for a company in the caller's transaction. state starts at the Integer
    ''' default of 0, which is returned when no active row exists.
    ''' </summary>
    Function checkcashstate(ByVal company As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer


        Dim state As Integer
        Dim sstate As SqlClient.SqlCommand
        sstate = New SqlClient.SqlCommand("select cashstate from cash where status=0 and company=@company", con1, trans)

        sstate.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        Dim i As SqlClient.SqlDataReader
        i = sstate.ExecuteReader
        While i.Read

            ' These comparisons are late-bound, so the field is compared both as the text "True"
            ' and as the number 1.
            If i(0) = "True" Or i(0) = 1 Then

                state = 1

            Else
                state = 0

            End If
        End While
        i.Close()
        Return state

    End Function

    ''' <summary>
    ''' Sets cashstate to 1 only where it is still 0 and returns the rows changed. A second call for
    ''' the same company returns 0.
    ''' </summary>
    Function changecashstate(ByVal company As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer

        Dim a As Integer

        Dim update As New SqlClient.SqlCommand("update cash set cashstate=1 where status=0 and cashstate=0 and company=@company", con1, trans)
        update.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        a = update.ExecuteNonQuery()
        Return a

    End Function

    ''' <summary>
    ''' Same as checkcashstate, but uses the form's con1 and trans.
    ''' </summary>
    Function checkcashstatetrans(ByVal company As String) As Integer


        Dim state As Integer
        Dim sstate As SqlClient.SqlCommand
        sstate = New SqlClient.SqlCommand("select cashstate from cash where status=0 and company=@company", con1, trans)

        sstate.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        Dim i As SqlClient.SqlDataReader
        i = sstate.ExecuteReader
        While i.Read

            If i(0) = "True" Or i(0) = 1 Then

                state = 1

            Else
                state = 0

            End If
        End While
        i.Close()
        Return state

    End Function

    ''' <summary>
    ''' Same as changecashstate, but uses the form's con1 and trans.
    ''' </summary>
    Function changecashstatetrans(ByVal company As String) As Integer

        Dim a As Integer

        Dim update As New SqlClient.SqlCommand("update cash set cashstate=1 where status=0 and cashstate=0 and company=@company", con1, trans)
        update.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        a = update.ExecuteNonQuery()
        Return a

    End Function

    ''' <summary>
    ''' Returns the cancelstate of an active cheque, identified by bank name and cheque number, as a
    ''' string. It returns an empty string when no row matches or every match is NULL.
    ''' </summary>
    Function getcancelstate(ByVal bankname As String, ByVal chno As String) As String

        Dim state As String = ""
        Dim scancel As SqlClient.SqlCommand
        scancel = New SqlClient.SqlCommand("select cancelstate from bank_details where status=0 and bankname=@bankname and chno=@chno", con1, trans)

        scancel.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bankname
        scancel.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        Dim i As SqlClient.SqlDataReader
        i = scancel.ExecuteReader
        While i.Read
            ' NULL values are skipped, so an earlier non-null value is kept, and the last non-null
            ' value read wins.
            If i(0) Is DBNull.Value Then

            Else
                state = i(0)
            End If
        End While
        i.Close()
        Return state

    End Function
    ''' <summary>
    ''' Resets cancelstate to 0 for the active bank_details row with this id, with no condition on
    ''' its current value. It returns the rows affected.
    ''' </summary>
    Function changecancelstate(ByVal id As String) As Integer

        Dim a As Integer

        Dim updatecancel As New SqlClient.SqlCommand("update bank_details set cancelstate=0 where status=0 and id=@id", con1, trans)
        updatecancel.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        a = updatecancel.ExecuteNonQuery()
        Return a

    End Function

    ''' <summary>
    ''' Returns "exist" when an active other_expenses row has this id, otherwise an empty string. It
    ''' uses its own con.dupcon connection rather than the form's transaction.
    ''' </summary>
    Function duplication_orign(ByVal id As String) As String
        Dim res As String = ""
        Dim dr As SqlClient.SqlDataReader
        Dim cmd As New SqlClient.SqlCommand("Select id from other_expenses where id=@id and status=0", con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id
        If con.dupcon.State = ConnectionState.Closed Then

            con.dupcon.Open()

        End If
        dr = cmd.ExecuteReader
        While dr.Read

            ' The query already filters on id. This check only confirms the value read back.
            If id = dr(0) Then

                res = "exist"

            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return res
    End Function

#End Region

    ''' <summary>
    ''' Resets the purchase form for a new entry. Numeric assignments such as 0 become the text "0".
    ''' </summary>
    Sub clear()

        Me.chkgross.Checked = False
        Me.lblRefNo.Text = ""
        ' Totals, rates and prices go back to 0 instead of blank so that later arithmetic on them
        ' still has a number to read.
        Me.txtroundoff.Text = 0
        Me.txtdutytax.Text = 0
        Me.txtRemarks.Text = ""
        Me.txtBAmt.Text = ""
        Me.txtDistributer.Text = ""
        Me.txtPlace.Text = ""
        Me.txtPAmt.Text = ""
        Me.txtoldbalance.Clear()
        Me.txtInvoiceNo.Text = ""
        Me.txtTAmt.Text = ""
        Me.txtQty.Text = ""
        Me.cbocompany.Text = ""
        Me.txtlanding.Text = 0
        Me.rb1.Checked = True


        Me.txttin.Clear()
        ' The gross field is only reset and re-enabled when it is shown.
        If Me.txtgross.Visible = True Then
            Me.txtgross.Text = ""
            txtgross.Enabled = True
        End If

        Me.txtup.Enabled = True
        Me.txtsp.Enabled = True
        Me.txttaxvalue.Enabled = True
        Me.txtnetvalue.Clear()
        Me.txttax.Clear()

        Me.txtcess.Clear()

        ' The bank, branch and account boxes are emptied and disabled. They stay locked until
        ' other code enables them again.
        Me.cbobank.Text = ""
        Me.cbobank.Enabled = False
        Me.cbobranch.Text = ""
        Me.cbobranch.Enabled = False
        Me.cboaccno.Text = ""
        Me.cboaccno.Enabled = False
        Me.dgv.Rows.Clear()

        Me.txtsearchpno.Text = ""
        ' Clear followed by Text = 0 leaves the box holding "0", not empty.
        Me.txtbillamt.Clear()
        Me.txtbillamt.Text = 0
        Me.txtbankcash.Clear()
        Me.txtbankcash.Text = 0
        Me.txtwsp.Clear()
        Me.txtwsp.Text = 0
        Me.txtdis.Text = 0
        Me.txtfright.Text = 0
        Me.txtsp.Text = 0
        GroupBox1.Enabled = True
        Me.txtmrp.Text = 0
        Me.txtbcode.Text = ""
        Me.txtdisper.Text = ""
        Me.txtcust.Clear()
        Me.dtpcdate.Value = Date.Today
        Me.dtppDate.Value = Date.Today
        Me.txtNetDutyTax.Text = 0
        ' Starts each entry with a duty tax rate of 12.5 and the state KERALA as defaults.
        Me.txtDutyTaxPer.Text = "12.5"
        Me.cmbDecimals.Enabled = True
        Me.txtDistributer.Enabled = True

        Me.txtOrderNo.Clear()
        Me.txtOrderNo.Enabled = True

        ' The cess amount and percent boxes are left empty, while the GST boxes below are set to
        ' 0.
        Me.txtEcess.Clear()
        Me.txtECessPer.Clear()
        Me.txtHcess.Clear()
        Me.txtHcessPer.Clear()
        Me.txtcgst.Text = 0
        Me.txtsgst.Text = 0
        Me.txtcgstt.Text = 0
        Me.txtsgstt.Text = 0
        Me.txtgst.Text = ""
        Me.txtcess.Text = 0
        Me.txtcessnew.Text = 0
        Me.cmbstate.Text = "KERALA"



    End Sub


End Class
