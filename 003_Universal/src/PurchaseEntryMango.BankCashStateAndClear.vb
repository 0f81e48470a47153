' Serves a purchase entry form with database helpers and a form reset. The helpers generate the
' next serial number for CUSTOMERRECORDS, read and set the bankstate and cashstate flags in
' bankcreation and cash, read and reset a cheque's cancelstate in bank_details, and detect an
' existing other_expenses id. The bank and cash helpers come in pairs: one variant takes an open
' connection and transaction as arguments, and the "trans" variant uses the class-level con1 and
' trans, which the caller must already have opened and begun. AutoGenerate and duplication_orign
' instead use con.dupcon, opening it if closed and always closing it before returning.
Imports System.Data.SqlClient
Partial Public Class PurchaseEntryMango
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns one more than the largest slno in CUSTOMERRECORDS; for example, a maximum of 41
    ''' yields 42. The value is read and returned without being reserved, so two callers running
    ''' close together can receive the same number.
    ''' </summary>
    Function AutoGenerate() As Integer
        Dim com As SqlCommand
        Dim pur As Integer = 0
        com = New SqlCommand("select max (slno) from CUSTOMERRECORDS", con.dupcon)
        Dim murad As Object

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        murad = com.ExecuteScalar
        ' MAX over an empty table returns NULL, which arrives as DBNull, so the first record gets
        ' serial 1.
        If murad Is DBNull.Value Then
            pur = 1
        Else
            pur = murad + 1
        End If
        ' The connection is closed even if it was already open on entry, so a caller that relied
        ' on dupcon staying open will find it closed.
        con.dupcon.Close()
        Return pur
    End Function

    ''' <summary>
    ''' Looks up bankstate for the active (status=0) account that matches bank name, branch and
    ''' account number, inside the caller's transaction. It returns 1 when the flag reads as "True"
    ''' or 1, and returns 0 when the flag is anything else or no account matches.
    ''' </summary>
    Function checkbankstate(ByVal bankname As String, ByVal branch As String, ByVal accno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim status As Integer = 0
        Dim com As SqlCommand
        Dim dr As SqlDataReader
        com = New SqlCommand("select bankstate from bankcreation where status=0 and bname=@bname and place=@place and accno=@accno", con1, trans)
        com.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        com.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        com.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        dr = com.ExecuteReader
        ' When several accounts match, each row overwrites status, so the last row read decides
        ' the result.
        While dr.Read
            If dr(0) = "True" Or dr(0) = 1 Then
                status = 1
            Else
                status = 0
            End If
        End While
        dr.Close()
        Return status
    End Function

    ''' <summary>
    ''' Runs the same query as checkbankstate but on the form's con1 and trans fields, so it joins
    ''' whatever transaction the form currently holds.
    ''' </summary>
    Function checkbankstatefortrans(ByVal bankname As String, ByVal branch As String, ByVal accno As String) As Integer
        Dim status As Integer = 0
        Dim com As SqlCommand
        Dim dr As SqlDataReader
        com = New SqlCommand("select bankstate from bankcreation where status=0 and bname=@bname and place=@place and accno=@accno", con1, trans)
        com.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        com.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        com.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        dr = com.ExecuteReader
        While dr.Read
            If dr(0) = "True" Or dr(0) = 1 Then
                status = 1
            Else
                status = 0
            End If
        End While
        dr.Close()
        Return status
    End Function


    ''' <summary>
    ''' Sets bankstate to 1 only where it is still 0 and returns the number of rows changed. A
    ''' result of 0 means either no active account matches or the flag was already set, so the count
    ''' shows whether this call performed the change.
    ''' </summary>
    Function changebankstate(ByVal bankname As String, ByVal branch As String, ByVal accno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim com As New SqlCommand("update bankcreation set bankstate=1 where status=0 and bankstate=0 and bname=@bname and place=@place and accno=@accno", con1, trans)
        com.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        com.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        com.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        Dim count As Integer = com.ExecuteNonQuery
        Return count
    End Function

    ''' <summary>
    ''' Same update as changebankstate, run on the form's con1 and trans fields.
    ''' </summary>
    Function changebankstatetrans(ByVal bankname As String, ByVal branch As String, ByVal accno As String) As Integer
        Dim com As New SqlCommand("update bankcreation set bankstate=1 where status=0 and bankstate=0 and bname=@bname and place=@place and accno=@accno", con1, trans)
        com.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        com.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        com.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        Dim count As Integer = com.ExecuteNonQuery
        Return count
    End Function

    ''' <summary>
    ''' Reads cashstate for the company's active cash row within the given transaction and applies
    ''' the same "True"-or-1 rule as the bank check.
    ''' </summary>
    Function checkcashstate(ByVal company As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        ' Left unassigned, status starts at 0 in VB, so a company with no active cash row yields
        ' 0.
        Dim status As Integer
        Dim com As New SqlCommand("select cashstate from cash where status=0 and company=@company", con1, trans)
        com.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        Dim dr As SqlDataReader = com.ExecuteReader
        While dr.Read
            If dr(0) = "True" Or dr(0) = 1 Then
                status = 1
            Else
                status = 0
            End If
        End While
        dr.Close()
        Return status

    End Function

    ''' <summary>
    ''' Flips cashstate from 0 to 1 for the company and returns the count of affected rows; 0 means
    ''' the flag was already 1 or no row exists.
    ''' </summary>
    Function changecashstate(ByVal company As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim com As New SqlCommand("update cash set cashstate=1 where status=0 and cashstate=0 and company=@company", con1, trans)
        com.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        Dim count As Integer = com.ExecuteNonQuery
        Return count
    End Function

    ''' <summary>
    ''' Variant of checkcashstate that runs on the form's con1 and trans fields.
    ''' </summary>
    Function checkcashstatetrans(ByVal company As String) As Integer
        Dim status As Integer
        Dim com As New SqlCommand("select cashstate from cash where status=0 and company=@company", con1, trans)
        com.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        Dim dr As SqlDataReader = com.ExecuteReader
        While dr.Read
            If dr(0) = "True" Or dr(0) = 1 Then
                status = 1
            Else
                status = 0
            End If
        End While
        dr.Close()
        Return status
    End Function

    Function changecashstatetrans(ByVal company As String) As Integer
        Dim com As New SqlCommand("update cash set cashstate=1 where status=0 and cashstate=0 and company=@company", con1, trans)
        com.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        Dim count As Integer = com.ExecuteNonQuery
        Return count
    End Function

    ''' <summary>
    ''' Returns the cancelstate of the active bank_details row for a bank and cheque number as a
    ''' string, or "" when no row matches or the value is NULL.
    ''' </summary>
    Function getcancelstate(ByVal bankname As String, ByVal chno As String) As String
        Dim str As String = ""
        Dim com As New SqlCommand("select cancelstate from bank_details where status=0 and bankname=@bankname and chno=@chno", con1, trans)
        com.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bankname
        com.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        Dim dr As SqlDataReader
        dr = com.ExecuteReader
        While dr.Read
            ' NULL values are skipped, so they leave str at "" or at the value from an earlier
            ' row.
            If dr(0) Is DBNull.Value Then

            Else
                str = dr(0)
            End If
        End While
        dr.Close()
        Return str
    End Function

    ''' <summary>
    ''' Resets cancelstate to 0 on the active bank_details row with this id and returns the number
    ''' of rows updated.
    ''' </summary>
    Function changecancelstate(ByVal id As String) As Integer
        Dim com As New SqlCommand("update bank_details set cancelstate=0 where status=0 and id=@id", con1, trans)
        com.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        Dim count As Integer = com.ExecuteNonQuery
        Return count
    End Function

    ''' <summary>
    ''' Returns "exist" when an active other_expenses row has this id, otherwise "".
    ''' </summary>
    Function duplication_orign(ByVal id As String) As String
        Dim com As SqlCommand
        Dim statuss As String = ""
        com = New SqlCommand("Select id from other_expenses where id=@id and status=0", con.dupcon)
        com.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = com.ExecuteReader
        While dr.Read
            ' The query already filters on id, so any row read makes this comparison true.
            If (id = dr(0)) Then statuss = "exist"
        End While
        dr.Close()
        con.dupcon.Close()
        Return statuss
    End Function

    ''' <summary>
    ''' Restores the form to its blank entry state, resetting text, amounts, dates, grid rows and
    ''' the enabled state of controls.
    ''' </summary>
    Sub clear()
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
        txtlanding.Text = 0
        rb1.Checked = True
        txttin.Clear()
        ' txtgross is cleared and re-enabled only while it is visible, so a hidden gross box keeps
        ' its contents.
        If txtgross.Visible = True Then
            txtgross.Text = ""
            txtgross.Enabled = True
        End If


        txtup.Enabled = True
        txtsp.Enabled = True
        txttaxvalue.Enabled = True

        txtnetvalue.Clear()
        txttax.Clear()
        txtcess.Clear()


        ' Bank, branch and account pickers are emptied and disabled, and rb1 is selected above, so
        ' a fresh entry starts with bank details locked.
        cbobank.Text = ""
        cbobank.Enabled = False
        cbobranch.Text = ""
        cbobranch.Enabled = False
        cboaccno.Text = ""
        cboaccno.Enabled = False
        dgv.Rows.Clear()
        txtsearchpno.Text = ""
        txtbillamt.Clear()
        ' The box is cleared and then given 0, so amount fields show zero instead of empty text.
        txtbillamt.Text = 0
        txtbankcash.Clear()
        txtbankcash.Text = 0

        txtwsp.Clear()
        txtwsp.Text = 0

        txtdis.Text = 0
        txtfright.Text = 0
        txtsp.Text = 0
        GroupBox1.Enabled = True
        txtmrp.Text = "0"
        txtbcode.Text = ""
        txtdisper.Text = ""
        txtcust.Clear()
        dtpcdate.Value = DateTime.Today
        dtppDate.Value = DateTime.Today
        txtNetDutyTax.Text = 0
        ' Duty tax percent defaults to 12.5, and later the GST fields reset to 0 and the state to
        ' KERALA.
        txtDutyTaxPer.Text = "12.5"
        cmbDecimals.Enabled = True
        txtDistributer.Enabled = True
        txtOrderNo.Clear()
        txtOrderNo.Enabled = True

        txtEcess.Clear()
        txtECessPer.Clear()
        txtHcess.Clear()
        txtHcessPer.Clear()
        'gst


        txtcgst.Text = 0
        txtsgst.Text = 0
        txtcgstt.Text = 0
        txtsgstt.Text = 0
        txtgst.Text = ""
        txtcess.Text = 0
        txtcessnew.Text = 0
        cmbstate.Text = "KERALA"
    End Sub
End Class
