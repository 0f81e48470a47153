' Helper routines for the purchase return form that read and set flags on bank account and cash
' records, read and reset a cheque's cancel state, look up an existing other-expenses id, and
' reset the form. The bank and cash helpers come in pairs: one version takes the connection and
' transaction as arguments, and the other uses the con1 and trans already in scope on the class.
' Each check runs a parameterized select and returns 1 or 0. Each change sets the flag to 1 only
' where it is still 0 and returns the affected row count, so a caller can check and then change
' inside one transaction.
Imports System.Data.SqlClient
Partial Public Class PurchaseEntryReturn

    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns the flag of the last matching row, because every row read overwrites state. With no
    ''' matching row the result stays 0. The flag counts as set when it reads as "True" or as 1, so
    ''' either a boolean or a numeric column works.
    ''' </summary>
    Function checkbankstate(ByVal bankname As String, ByVal branch As String, ByVal accno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader


        Dim state As Integer = 0

        ' Only rows with status 0 are considered. Name, branch and account number must all match.
        cmd = New SqlCommand("select bankstate from bankcreation where status=0 and bname=@bname and place=@place and accno=@accno", con1, trans)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno


        dr = cmd.ExecuteReader

        While dr.Read
            If dr(0) = "True" Or dr(0) = 1 Then
                state = 1
            Else
                state = 0
            End If
        End While

        ' The reader is closed before returning because the connection is shared with the
        ' transaction, and further commands on it would fail while the reader is still open.
        dr.Close()

        Return state


    End Function
    ''' <summary>
    ''' Same logic as checkbankstate, but it uses the class's con1 and trans. Those must already be
    ''' open and begun before this is called.
    ''' </summary>
    Function checkbankstatefortrans(ByVal bankname As String, ByVal branch As String, ByVal accno As String) As Integer
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader


        Dim state As Integer = 0

        cmd = New SqlCommand("select bankstate from bankcreation where status=0 and bname=@bname and place=@place and accno=@accno", con1, trans)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno


        dr = cmd.ExecuteReader

        While dr.Read
            If dr(0) = "True" Or dr(0) = 1 Then
                state = 1
            Else
                state = 0
            End If
        End While

        dr.Close()

        Return state


    End Function

    ''' <summary>
    ''' Because of the bankstate=0 condition, the first call on an unset account returns the number
    ''' of rows it changed, for example 1. A repeat call returns 0, which lets a caller tell whether
    ''' it was the one that set the flag.
    ''' </summary>
    Function changebankstate(ByVal bankname As String, ByVal branch As String, ByVal accno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As SqlCommand

        cmd = New SqlCommand("update bankcreation set bankstate=1 where status=0 and bankstate=0 and bname=@bname and place=@place and accno=@accno", con1, trans)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno


        Dim i As Integer
        i = cmd.ExecuteNonQuery()
        Return i

    End Function
    ''' <summary>
    ''' Transaction-scoped twin of changebankstate that uses the class's con1 and trans.
    ''' </summary>
    Function changebankstatetrans(ByVal bankname As String, ByVal branch As String, ByVal accno As String) As Integer
        Dim cmd As SqlCommand

        cmd = New SqlCommand("update bankcreation set bankstate=1 where status=0 and bankstate=0 and bname=@bname and place=@place and accno=@accno", con1, trans)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno


        Dim i As Integer
        i = cmd.ExecuteNonQuery()
        Return i

    End Function

    ''' <summary>
    ''' state is not assigned before the loop, but an Integer starts at 0, so a company with no cash
    ''' row yields 0. If several rows match, the last one decides.
    ''' </summary>
    Function checkcashstate(ByVal company As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader

        Dim state As Integer

        cmd = New SqlCommand("select cashstate from cash where status=0 and company=@company", con1, trans)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company

        dr = cmd.ExecuteReader

        While dr.Read
            If dr(0) = "True" Or dr(0) = 1 Then
                state = 1
            Else
                state = 0
            End If
        End While

        dr.Close()

        Return state

    End Function

    ''' <summary>
    ''' Sets cashstate to 1 only on rows that are still 0. It returns 0 when the flag was already
    ''' set or no row matched.
    ''' </summary>
    Function changecashstate(ByVal company As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As SqlCommand

        cmd = New SqlCommand("update cash set cashstate=1 where status=0 and cashstate=0 and company=@company", con1, trans)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        Dim i As Integer
        i = cmd.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Class-connection version of checkcashstate with the same 0/1 result rules.
    ''' </summary>
    Function checkcashstatetrans(ByVal company As String) As Integer
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader

        Dim state As Integer

        cmd = New SqlCommand("select cashstate from cash where status=0 and company=@company", con1, trans)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company

        dr = cmd.ExecuteReader

        While dr.Read
            If dr(0) = "True" Or dr(0) = 1 Then
                state = 1
            Else
                state = 0
            End If
        End While

        dr.Close()

        Return state

    End Function

    ''' <summary>
    ''' Class-connection version of changecashstate, returning the affected row count.
    ''' </summary>
    Function changecashstatetrans(ByVal company As String) As Integer
        Dim cmd As SqlCommand

        cmd = New SqlCommand("update cash set cashstate=1 where status=0 and cashstate=0 and company=@company", con1, trans)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        Dim i As Integer
        i = cmd.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Returns the cancelstate of the last matching cheque whose value is not null. Null rows are
    ''' skipped and keep any earlier value. If no usable row exists, the String is still Nothing
    ''' when it is returned.
    ''' </summary>
    Function getcancelstate(ByVal bankname As String, ByVal chno As String) As String
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader

        Dim cstate As String

        cmd = New SqlCommand("select cancelstate from bank_details where status=0 and bankname=@bankname and chno=@chno", con1, trans)
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno

        dr = cmd.ExecuteReader

        While dr.Read
            If dr(0) Is DBNull.Value Then

            Else
                cstate = dr(0)
            End If
        End While

        dr.Close()

        Return cstate
    End Function
    ''' <summary>
    ''' Sets cancelstate back to 0 for the bank_details row with this id, among rows with status 0.
    ''' It returns how many rows changed.
    ''' </summary>
    Function changecancelstate(ByVal id As String) As Integer
        Dim cmd As SqlCommand

        cmd = New SqlCommand("update bank_details set cancelstate=0 where status=0 and id=@id", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        Dim i As Integer
        i = cmd.ExecuteNonQuery()
        Return i
    End Function

    ''' <summary>
    ''' Runs on con.dupcon rather than con1, so it sits outside the class's transaction. It returns
    ''' "exist" when a row with status 0 has this id; otherwise it returns Nothing.
    ''' </summary>
    Function duplication_orign(ByVal id As String) As String
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        cmd = New SqlCommand("Select id from other_expenses where id=@id and status=0", con.dupcon)

        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id

        ' The connection is opened only if it is closed, and it is always closed again after
        ' reading.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        dr = cmd.ExecuteReader
        Dim ba As String
        While dr.Read()

            If id = dr(0) Then
                ba = "exist"

            End If


        End While
        dr.Close()
        con.dupcon.Close()

        Return ba
    End Function
    ''' <summary>
    ''' Resets the entry form for a new return. Amount fields get 0 rather than blank, and inputs
    ''' that may have been locked are re-enabled.
    ''' </summary>
    Sub clear()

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
        ' Selecting rb1 goes together with clearing and disabling the bank, branch and account
        ' boxes below.
        rb1.Checked = True
        txttin.Clear()

        txtup.Enabled = True

        txtsp.Enabled = True
        txttaxvalue.Enabled = True
        txtnetvalue.Clear()
        txttax.Clear()
        txtcess.Clear()



        cbobank.Text = ""
        cbobank.Enabled = False

        cbobranch.Text = ""
        cbobranch.Enabled = False
        cboaccno.Text = ""
        cboaccno.Enabled = False


        dgv.Rows.Clear()


        txtsearchpno.Text = ""

        ' Clear followed by setting 0 leaves the box showing "0".
        txtbillamt.Clear()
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

        dtpcdate.Value = Date.Today
        dtppDate.Value = Date.Today


        txtNetDutyTax.Text = 0
        ' The duty tax percentage goes back to its default of 12.5 rather than being blanked.
        txtDutyTaxPer.Text = "12.5"

        cmbDecimals.Enabled = True
        txtDistributer.Enabled = True


        txtOrderNo.Clear()
        txtOrderNo.Enabled = True

        txtEcess.Clear()
        txtECessPer.Clear()
        txtHcess.Clear()
        txtHcessPer.Clear()

        txtDupBal.Text = 0

        ' These class-level payment details are cleared so that bank or cheque data from the
        ' previous entry does not carry into the next one.
        OldPayment = 0
        BankName = ""
        BranchName = ""
        AccountNo = ""
        ChNo = ""

        txtgst.Text = ""
        cmbstate.Text = "KERALA"
        ' txtcess was cleared above, and this line leaves it showing 0.
        txtcess.Text = 0
        Txtcessnew.Text = 0
    End Sub

End Class
