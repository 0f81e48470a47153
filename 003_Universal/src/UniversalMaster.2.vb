Imports System.Windows.Forms.SendKeys
Imports DevComponents.DotNetBar
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class UniversalMaster
    Inherits Office2007Form

    Dim st As New settingsclass
    Dim act As New activityclass
    Dim reg As New companyregisterationclass
    Dim log As New loginclass
    Dim op As New operations
    Dim com As New companyregisteration
    Dim con As New connection
    ''' <summary>
    ''' Initializers run in declaration order, so con must stay above this line; this creates the
    ''' connection without opening it.
    ''' </summary>
    Dim con1 As New SqlConnection(con.dupconstr())
    Public User As New clsUserRights

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skip on the finalizer path, or when the designer created no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
