Imports Microsoft.VisualBasic
Imports System
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.Office.Interop.Excel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UniversalMaster
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares the controls of a main menu form (a panel, a company-name label and menu items for
    ''' reports, ledgers, quotations, manufacturing, staff, service work and card records), plus a
    ''' user ID, a user name and a GST string. Because the items are WithEvents fields, any part of
    ''' this partial class can attach handlers to them with Handles clauses.
    ''' </summary>
    Friend WithEvents SalesReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisplayLedgersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuotationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The trailing 1 keeps this field name distinct, so a Handles clause must name this exact
    ''' field to react to its clicks.
    ''' </summary>
    Friend WithEvents ManufacturingToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents StaffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServicesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComplaintRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AssignWorkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompleteWorkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServiceChequeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OverTimeEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkChangingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkPendingReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByBillToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This and ByBillToolStripMenuItem are separate items, so each needs its own handler.
    ''' </summary>
    Friend WithEvents ByBillToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCardMatser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblcompanyname As System.Windows.Forms.Label

    ''' <summary>
    ''' A SqlTransaction works only on the connection that began it, so Trans must come from con1.
    ''' Commands meant to join it must carry it, and closing con1 with Trans still pending rolls its
    ''' work back.
    ''' </summary>
    Dim Trans As SqlClient.SqlTransaction
    ''' <summary>
    ''' Being Public, other code can assign this before using the form; until then it holds 0.
    ''' </summary>
    Public User_ID As Integer
    ''' <summary>
    ''' Until assigned, this is Nothing, so string calls on it would throw.
    ''' </summary>
    Public UserName As String
    ''' <summary>
    ''' Only this class can read or set this, and it stays Nothing until assigned.
    ''' </summary>
    Private GST As String


End Class
