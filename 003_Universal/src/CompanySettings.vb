' Designer-generated half of a partial DotNetBar Office2007Form class, declaring private fields
' for several other types and a SQL Server connection, all starting as Nothing.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CompanySettings
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim sc As SelectCompany
    Dim con As connection
    Dim com As companyregisteration
    Dim alt As AlterTable
    Dim slc As selectcom_name
    Dim cn As SqlConnection

End Class
