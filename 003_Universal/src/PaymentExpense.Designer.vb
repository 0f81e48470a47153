<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentExpense
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents toolStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents PartyAdvance As System.Windows.Forms.TabPage
    Friend WithEvents LABOURSALARY As System.Windows.Forms.TabPage
    Friend WithEvents LABOURADITIONALCASH As System.Windows.Forms.TabPage
    Friend WithEvents THOTTAMEXPENCE As System.Windows.Forms.TabPage
    Friend WithEvents SHEDEXPENCE As System.Windows.Forms.TabPage
    Friend WithEvents VEHICLE_FUEL As System.Windows.Forms.TabPage
    Friend WithEvents VHICLEEXPENCE As System.Windows.Forms.TabPage
    Friend WithEvents OTHERVEHICLEFUEL As System.Windows.Forms.TabPage
    Friend WithEvents PELTEREN_GARDETEC_EXPENCE As System.Windows.Forms.TabPage
    Friend WithEvents KH_EXPENCE As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpexpdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtAdvanceamt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPartyname As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPayId As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents dgvExpence As System.Windows.Forms.DataGridView
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtPARemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtLabSalRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtLabSalAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtAddLabRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtAddLabCash As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtThottamRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtThottamExp As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtShedRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtShedExp As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtOwnVehiclFuelRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtOwnVehFuel As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtOwnVehExpRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtOwnVehiExp As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtOtherFuelRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtOtherFuelexp As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtPelterenRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtshajiexp As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtKhremarks As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtKhExp As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents dgvPA As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtPASearch As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents btnPADelete As System.Windows.Forms.Button
    Friend WithEvents btnPAModify As System.Windows.Forms.Button
    Friend WithEvents btnPASave As System.Windows.Forms.Button
    Friend WithEvents btnPASearch As System.Windows.Forms.Button
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents txtPA_AdvanceSearch As System.Windows.Forms.TextBox
    Friend WithEvents Cachedtmr_8eprint1 As Cachedtmr_8eprint
    Friend WithEvents DTPPartyadvPaydate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblPartyPayDate As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents dgvLabSal As System.Windows.Forms.DataGridView
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents dtpLabSalEntry As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblLabEntryDate As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents dgvAddLab As System.Windows.Forms.DataGridView
    Friend WithEvents btnAddLabDelete As System.Windows.Forms.Button
    Friend WithEvents btnAddLabModify As System.Windows.Forms.Button
    Friend WithEvents btnAddLabSave As System.Windows.Forms.Button
    Friend WithEvents dtpAddLabCash As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents dgvThottam As System.Windows.Forms.DataGridView
    Friend WithEvents btnThottamDelete As System.Windows.Forms.Button
    Friend WithEvents btnThottamModify As System.Windows.Forms.Button
    Friend WithEvents btnThottamSave As System.Windows.Forms.Button
    Friend WithEvents dgvShed As System.Windows.Forms.DataGridView
    Friend WithEvents btnShedDelete As System.Windows.Forms.Button
    Friend WithEvents btnShedModify As System.Windows.Forms.Button
    Friend WithEvents btnShedSave As System.Windows.Forms.Button
    Friend WithEvents dgvOwnFuel As System.Windows.Forms.DataGridView
    Friend WithEvents btnOwnFuelDelete As System.Windows.Forms.Button
    Friend WithEvents btnOwnFuelModify As System.Windows.Forms.Button
    Friend WithEvents btnOwnFuelSave As System.Windows.Forms.Button
    Friend WithEvents dgvOwnVehExp As System.Windows.Forms.DataGridView
    Friend WithEvents btnOwnVehExpDelete As System.Windows.Forms.Button
    Friend WithEvents btnOwnVehExpModify As System.Windows.Forms.Button
    Friend WithEvents btnOwnVehExpSave As System.Windows.Forms.Button
    Friend WithEvents dgvOther As System.Windows.Forms.DataGridView
    Friend WithEvents btnOtherDelete As System.Windows.Forms.Button
    Friend WithEvents btnOtherModify As System.Windows.Forms.Button
    Friend WithEvents btnOtherSave As System.Windows.Forms.Button
    Friend WithEvents dgvPelteren As System.Windows.Forms.DataGridView
    Friend WithEvents btnPelterenDelete As System.Windows.Forms.Button
    Friend WithEvents btnPelterenModify As System.Windows.Forms.Button
    Friend WithEvents btnPelterenSave As System.Windows.Forms.Button
    Friend WithEvents dgvKh As System.Windows.Forms.DataGridView
    Friend WithEvents btnKhDelete As System.Windows.Forms.Button
    Friend WithEvents btnKhModify As System.Windows.Forms.Button
    Friend WithEvents btnKhSave As System.Windows.Forms.Button
    Friend WithEvents btnPrintAll As System.Windows.Forms.Button
    Friend WithEvents btnPrintAdv As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents lblNumericMessage As System.Windows.Forms.Label
    Friend WithEvents pnlPartyAdvance As System.Windows.Forms.Panel
    Friend WithEvents btnprintnew As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnMaster As System.Windows.Forms.Button
    Friend WithEvents LEASE As System.Windows.Forms.TabPage
    Friend WithEvents btnLeaseClear As System.Windows.Forms.Button
    Friend WithEvents btnLeasePrint As System.Windows.Forms.Button
    Friend WithEvents btnLeaseGridLoadAll As System.Windows.Forms.Button
    Friend WithEvents txtLeaseGridSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents btnLeaseDelete As System.Windows.Forms.Button
    Friend WithEvents btnLeaseModify As System.Windows.Forms.Button
    Friend WithEvents btnLeaseSave As System.Windows.Forms.Button
    Friend WithEvents dgvLease As System.Windows.Forms.DataGridView
    Friend WithEvents txtLeasePartyRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtLeasePartyAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtLeasePArtyAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtLeasePArtyMob As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtLeaseTakenAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtBalanceLeaseTobePaid As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtTotalLeasePaid As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lblAgrementFor As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtLeasePartyName1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCashBal As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents chkLock As System.Windows.Forms.CheckBox
End Class
