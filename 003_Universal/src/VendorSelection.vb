' Lets the user pick a vendor for a mango purchase from three grids: lease, party and normal
' vendors. When a cell is clicked, that row's name, address and phone are copied onto the
' MangoPurchase form along with a vendor type label. The party's old balance is then looked up by
' the upper-cased, trimmed name, and the picker closes. Each click handler calls CLEARPURCHASE
' first, so fields from an earlier pick are wiped before new values are written.
Imports Universal.connection
Imports PartyAdvancePaymentModule
Imports System.Data.SqlClient

Public Class VendorSelection
    Dim con As New connection
    Dim p As New PartyMaster
    Dim mp As New MangoPurchase
    Private Sub VendorSelection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Unbinding every grid first makes each load start from a fresh binding rather than a
        ' previous source.
        dgvLeaseVendor.DataSource = Nothing
        dgvNormalVendor.DataSource = Nothing
        dgvPArtyVendor.DataSource = Nothing

        ' One call feeds two grids, split by its flag: True fills the lease grid and False fills
        ' the party grid.
        dgvLeaseVendor.DataSource = p.GetMasterRecordwithJoin(True)
        dgvPArtyVendor.DataSource = p.GetMasterRecordwithJoin(False)
        dgvNormalVendor.DataSource = mp.getPartyDetails1("")


    End Sub
    ''' <summary>
    ''' Clears the vendor fields on the MangoPurchase form; every click handler runs this before
    ''' filling them again.
    ''' </summary>
    Public Sub CLEARPURCHASE()
         MangoPurchase.Party.Clear()
         MangoPurchase.PartyAddress.Clear()
         MangoPurchase.Phone.Text = ""
         MangoPurchase.txtOldBal.Clear()
         MangoPurchase.lblVendorType.Text = ""
    End Sub
    ''' <summary>
    ''' Values are trimmed and upper-cased, and the row's PID goes into lblPartyId.
    ''' </summary>
    Private Sub dgvLeaseVendor_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvLeaseVendor.CellContentClick
        CLEARPURCHASE()
        MangoPurchase.Party.Text = dgvLeaseVendor.CurrentRow.Cells("PARTYNAME").Value.ToString.ToUpper.Trim
        MangoPurchase.PartyAddress.Text = dgvLeaseVendor.CurrentRow.Cells("PARTYADDRESS").Value.ToString.Trim.ToUpper
        MangoPurchase.Phone.Text = dgvLeaseVendor.CurrentRow.Cells("MOBILE").Value.ToString.Trim.ToUpper
        MangoPurchase.lblVendorType.Text = "Lease"
        MangoPurchase.lblPartyId.Text = dgvLeaseVendor.CurrentRow.Cells("PID").Value.ToString.Trim.ToUpper
        Dim dt As DataTable

        Dim dt1 As New DataTable
        Dim pe As New PaymentExpense
        ' The party name is bound to @param rather than joined into the SQL text; the query sums
        ' ADVANCEAMT over rows with status 0 and type 'Lease'.
        dt1 = pe.GetPartyAdavanceBy("SELECT sum(ADVANCEAMT) FROM    PARTYADVANCE  where status=0 and PartyName=@param and type='Lease' ", dgvLeaseVendor.CurrentRow.Cells("PARTYNAME").Value.ToString.Trim.ToUpper)

        dt = New DataTable
        dt = mp.getOldBal(dgvLeaseVendor.CurrentRow.Cells("PARTYNAME").Value.ToString.ToUpper.Trim)
        Try
        Catch ex As IndexOutOfRangeException

            MangoPurchase.txtOldBal.Text = 0
        End Try
        ' Closing the picker returns the user to the purchase form with the fields filled.
        Me.Close()
    End Sub

    Private Sub dgvPArtyVendor_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvPArtyVendor.CellContentClick
        CLEARPURCHASE()
        MangoPurchase.Party.Text = dgvPArtyVendor.CurrentRow.Cells("PARTYNAME").Value.ToString.ToUpper.Trim
        MangoPurchase.PartyAddress.Text = dgvPArtyVendor.CurrentRow.Cells("PARTYADDRESS").Value.ToString.Trim.ToUpper
        MangoPurchase.Phone.Text = dgvPArtyVendor.CurrentRow.Cells("MOBILE").Value.ToString.Trim.ToUpper
        MangoPurchase.lblVendorType.Text = "Party"
        MangoPurchase.lblPartyId.Text = dgvPArtyVendor.CurrentRow.Cells("PID").Value.ToString.Trim.ToUpper
        Dim dt As DataTable

        Dim dt1 As New DataTable
        Dim pe As New PaymentExpense
        ' This is the same query as for lease vendors, but filtered on type 'Party Advance'.
        dt1 = pe.GetPartyAdavanceBy("SELECT sum(ADVANCEAMT) FROM    PARTYADVANCE  where status=0 and Partyname=@param and type='Party Advance' ", dgvPArtyVendor.CurrentRow.Cells("PARTYNAME").Value.ToString.Trim.ToUpper)

        dt = New DataTable
        dt = mp.getOldBal(dgvPArtyVendor.CurrentRow.Cells("PARTYNAME").Value.ToString.ToUpper.Trim)
        Try
            ' Val reads leading digits only, so a Balance of "" gives 0 and "150.5" gives 150.5.
            MangoPurchase.txtOldBal.Text = Val(dt.Rows(0).Item("Balance").ToString())
        Catch ex As IndexOutOfRangeException

            ' If getOldBal returns no rows, Rows(0) throws, and the old balance is shown as 0.
            MangoPurchase.txtOldBal.Text = 0
        End Try

        Me.Close()
    End Sub

    Private Sub dgvNormalVendor_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvNormalVendor.CellContentClick
        CLEARPURCHASE()
        ' This grid uses the columns PARTY and PHONE instead of PARTYNAME and MOBILE, and sets no
        ' party id.
        MangoPurchase.Party.Text = dgvNormalVendor.CurrentRow.Cells("PARTY").Value.ToString.ToUpper.Trim
        MangoPurchase.PartyAddress.Text = dgvNormalVendor.CurrentRow.Cells("PARTYADDRESS").Value.ToString.Trim.ToUpper
        MangoPurchase.Phone.Text = dgvNormalVendor.CurrentRow.Cells("PHONE").Value.ToString.Trim.ToUpper
        MangoPurchase.lblVendorType.Text = "Normal"


        Dim dt As New DataTable

        dt = mp.getOldBal(dgvNormalVendor.CurrentRow.Cells("PARTY").Value.ToString.ToUpper.Trim)
        MangoPurchase.txtOldBal.Text = Val(dt.Rows(0).Item("Balance").ToString())
        ' Only a normal-vendor pick makes the cash-paid box editable.
        MangoPurchase.txtCashpaid.ReadOnly = False

        Me.Close()
    End Sub
End Class
