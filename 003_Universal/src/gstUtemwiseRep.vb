Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports OnBarcode.Barcode.WinForms


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class gstUtemwiseRep
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares the text-box columns of a form's data grid view on the designer side of a partial
    ''' class, each as a Friend WithEvents field. Code in the same assembly can reach any column
    ''' directly, and handlers in the class can attach to its events through Handles clauses.
    ''' </summary>
    Friend WithEvents coltype1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' DataGridViewTextBoxColumn69, 70 and 71 keep designer-style numbered names and are used as
    ''' they stand. Renaming any field here means changing every reference and every Handles clause
    ''' that names it, or the project stops compiling.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn69 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn70 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The order of these fields does not set the order of the columns on screen. A grid shows
    ''' columns in the order they are added to its Columns collection, unless a DisplayIndex value
    ''' overrides that order.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colstate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colgst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Each of these fields holds Nothing until a column object is assigned to it. Touching a
    ''' column's properties before that assignment throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents colhsn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpunit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Assigning a new column to a WithEvents field detaches the Handles-based handlers from the
    ''' old column and attaches them to the new one. Swapping columns at run time therefore keeps
    ''' event wiring without any AddHandler calls.
    ''' </summary>
    Friend WithEvents colCGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcgstamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsgstamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitemtottax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPno1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltpe As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Cells in a DataGridViewTextBoxColumn expose Value typed as Object. Reading a number from any
    ''' of these columns needs a conversion and a check for Nothing or DBNull, because an empty cell
    ''' holds no number.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn71 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Public field that stays Nothing until some caller assigns it. As a plain field it raises no
    ''' change event, so setting it after the form is shown triggers nothing by itself.
    ''' </summary>
    Public Trn_Type As String
    ''' <summary>
    ''' Starts as Nothing rather than an empty string.
    ''' </summary>
    Dim state As String

End Class
