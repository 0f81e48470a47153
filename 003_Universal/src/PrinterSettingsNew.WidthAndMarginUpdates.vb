' Loads printer settings when the form opens, switches per-layout width and margin inputs on and
' off as check boxes change, and writes print sizes and margins back to COMPANYMASTER. Each of the
' five check boxes gates one group: a width combo plus top, bottom, left and right margin boxes.
' The update functions come in two families, keyed by a suffix (8, 8b, 8d, 8e, h, est). One family
' writes a single Print_size column, and the other writes four margin columns plus formtype. Every
' update changes all rows whose status is 0, opening the connection from con1.dupcon only when it
' is closed and closing it afterwards. All margin updates write the same formtype column, so when
' several run in a row, the formtype from the last call is the one that stays.
Imports System.Data.SqlClient

Partial Public Class PrinterSettingsNew
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Declared WithEvents so a Handles clause can bind directly to these picture boxes' events.
    ''' </summary>
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox3 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' The four loaders run synchronously in this fixed order, and an exception in one stops the
    ''' ones after it from running.
    ''' </summary>
    Private Sub PrinterSettingsNew_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        FetchSettings()
        getPhoto()
        getupi()
        getpurseal()
    End Sub
    ''' <summary>
    ''' Enables the width combo and four margin boxes while the box is checked. Unchecking only
    ''' disables them and leaves their text as it was, so earlier values stay visible.
    ''' </summary>
    Private Sub cboForm8_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cboForm8.CheckedChanged

        If cboForm8.Checked = True Then
            cbowidth8.Enabled = True
            txttop8.Enabled = True
            txtBottom8.Enabled = True
            txtLeft8.Enabled = True
            txtRight8.Enabled = True
        Else

            cbowidth8.Enabled = False
            txttop8.Enabled = False
            txtBottom8.Enabled = False
            txtLeft8.Enabled = False
            txtRight8.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Same gating as cboForm8, applied to the 8b controls.
    ''' </summary>
    Private Sub cboForm8b_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cboForm8b.CheckedChanged

        If cboForm8b.Checked = True Then
            cbowidth8b.Enabled = True
            txttop8b.Enabled = True
            txtBottom8b.Enabled = True
            txtLeft8b.Enabled = True
            txtRight8b.Enabled = True
        Else

            cbowidth8b.Enabled = False
            txttop8b.Enabled = False
            txtBottom8b.Enabled = False
            txtLeft8b.Enabled = False
            txtRight8b.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Same gating as cboForm8, applied to the 8d controls.
    ''' </summary>
    Private Sub cboForm8d_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cboForm8d.CheckedChanged

        If cboForm8d.Checked = True Then
            cbowidth8d.Enabled = True
            txttop8d.Enabled = True
            txtBottom8d.Enabled = True
            txtLeft8d.Enabled = True
            txtRight8d.Enabled = True
        Else

            cbowidth8d.Enabled = False
            txttop8d.Enabled = False
            txtBottom8d.Enabled = False
            txtLeft8d.Enabled = False
            txtRight8d.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' The H group pairs cbowidthH with the txt...8h margin boxes, so both spellings must be kept
    ''' when renaming.
    ''' </summary>
    Private Sub cboFormH_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cboFormH.CheckedChanged

        If cboFormH.Checked = True Then
            cbowidthH.Enabled = True
            txttop8h.Enabled = True
            txtBottom8h.Enabled = True
            txtLeft8h.Enabled = True
            txtRight8h.Enabled = True
        Else

            cbowidthH.Enabled = False
            txttop8h.Enabled = False
            txtBottom8h.Enabled = False
            txtLeft8h.Enabled = False
            txtRight8h.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Bound through Handles cbxEstimate despite the method name, and it gates the Est width and
    ''' margin controls.
    ''' </summary>
    Private Sub Estimate_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbxEstimate.CheckedChanged

        If cbxEstimate.Checked = True Then
            cbowidthEst.Enabled = True
            txttop8Est.Enabled = True
            txtBottom8Est.Enabled = True
            txtLeftEst.Enabled = True
            txtRightEst.Enabled = True
        Else

            cbowidthEst.Enabled = False
            txttop8Est.Enabled = False
            txtBottom8Est.Enabled = False
            txtLeftEst.Enabled = False
            txtRightEst.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Stores one print size in Print_size8 for every status-0 row and returns the number of rows
    ''' changed. For example, with two status-0 rows it returns 2; with none it returns 0 and writes
    ''' nothing.
    ''' </summary>
    Public Function updatecompanymaster8(ByVal print_size As Double) As Integer
        Dim cmduup As New SqlCommand("update COMPANYMASTER set Print_size8=@Print_size8 where status=0  ", con1.dupcon())
        ' Float with size 8 is an 8-byte floating value, which matches Double, so the number
        ' reaches the column without narrowing.
        cmduup.Parameters.Add("@Print_size8", SqlDbType.Float, 8).Value = print_size
        ' The connection is opened only when closed, because SqlConnection.Open throws
        ' InvalidOperationException on a connection that is already open.
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        ' If ExecuteNonQuery throws, the exception goes to the caller and the Close line below is
        ' not reached.
        Dim i As Integer = cmduup.ExecuteNonQuery
        ' The connection is closed after every update, even when it was already open before this
        ' call, so callers must not expect it to stay open.
        con1.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same pattern as updatecompanymaster8, writing Print_size8e.
    ''' </summary>
    Public Function updatecompanymaster8e(ByVal print_size As Double) As Integer
        Dim cmduup As New SqlCommand("update COMPANYMASTER set Print_size8e=@Print_size8e where status=0  ", con1.dupcon())
        cmduup.Parameters.Add("@Print_size8e", SqlDbType.Float, 8).Value = print_size
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim i As Integer = cmduup.ExecuteNonQuery
        con1.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same pattern, writing Print_size8b.
    ''' </summary>
    Public Function updatecompanymaster8b(ByVal print_size As Double) As Integer
        Dim cmduup As New SqlCommand("update COMPANYMASTER set Print_size8b=@Print_size8b where status=0  ", con1.dupcon())
        cmduup.Parameters.Add("@Print_size8b", SqlDbType.Float, 8).Value = print_size
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim i As Integer = cmduup.ExecuteNonQuery
        con1.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same pattern, writing Print_size8d.
    ''' </summary>
    Public Function updatecompanymaster8d(ByVal print_size As Double) As Integer
        Dim cmduup As New SqlCommand("update COMPANYMASTER set Print_size8d=@Print_size8d where status=0  ", con1.dupcon())
        cmduup.Parameters.Add("@Print_size8d", SqlDbType.Float, 8).Value = print_size
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim i As Integer = cmduup.ExecuteNonQuery
        con1.dupcon.Close()
        Return i
    End Function
    Public Function updatecompanymaster8h(ByVal print_size As Double) As Integer
        Dim cmduup As New SqlCommand("update COMPANYMASTER set Print_sizeH=@Print_sizeh where status=0  ", con1.dupcon())
        cmduup.Parameters.Add("@Print_sizeh", SqlDbType.Float, 8).Value = print_size
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim i As Integer = cmduup.ExecuteNonQuery
        con1.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same pattern, writing Print_sizeest.
    ''' </summary>
    Public Function updatecompanymasterest(ByVal print_size As Double) As Integer
        Dim cmduup As New SqlCommand("update COMPANYMASTER set Print_sizeest=@Print_sizeest where status=0  ", con1.dupcon())
        cmduup.Parameters.Add("@Print_sizeest", SqlDbType.Float, 8).Value = print_size
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim i As Integer = cmduup.ExecuteNonQuery
        con1.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Writes the four margins for the 8 layout and formtype in one statement, so all five columns
    ''' change together for each status-0 row. Arguments go in the order top, left, right, bottom,
    ''' not the top, bottom, left, right order of the text boxes. For example, (5, 10, 12, 8, "A4")
    ''' stores topmargin8=5, leftmargin8=10, rightmargin8=12 and bottommargin8=8.
    ''' </summary>
    Public Function updatecompanymastermargin8(ByVal topmargin As Double, ByVal leftmargin As Double, ByVal rightmargin As Double, ByVal bottommargin As Double, ByVal formtype As String) As Integer
        Dim cmduup As New SqlCommand("update COMPANYMASTER set topmargin8=@topmargin8 , leftmargin8=@leftmargin8  , rightmargin8=@rightmargin8, bottommargin8=@bottommargin8,formtype=@formtype where status=0  ", con1.dupcon())
        cmduup.Parameters.Add("@topmargin8", SqlDbType.Float, 8).Value = topmargin
        cmduup.Parameters.Add("@leftmargin8", SqlDbType.Float, 8).Value = leftmargin
        cmduup.Parameters.Add("@rightmargin8", SqlDbType.Float, 8).Value = rightmargin
        cmduup.Parameters.Add("@bottommargin8", SqlDbType.Float, 8).Value = bottommargin
        ' A VarChar parameter with an explicit size of 500 sends at most 500 characters, so a
        ' longer formtype is cut to that length.
        cmduup.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = formtype
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim i As Integer = cmduup.ExecuteNonQuery
        con1.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same as updatecompanymastermargin8 for the 8b columns. It also overwrites the shared
    ''' formtype column.
    ''' </summary>
    Public Function updatecompanymastermargin8b(ByVal topmargin As Double, ByVal leftmargin As Double, ByVal rightmargin As Double, ByVal bottommargin As Double, ByVal formtype As String) As Integer
        Dim cmduup As New SqlCommand("update COMPANYMASTER set topmargin8b=@topmargin8b , leftmargin8b=@leftmargin8b  , rightmargin8b=@rightmargin8b, bottommargin8b=@bottommargin8b,formtype=@formtype where status=0  ", con1.dupcon())
        cmduup.Parameters.Add("@topmargin8b", SqlDbType.Float, 8).Value = topmargin
        cmduup.Parameters.Add("@leftmargin8b", SqlDbType.Float, 8).Value = leftmargin
        cmduup.Parameters.Add("@rightmargin8b", SqlDbType.Float, 8).Value = rightmargin
        cmduup.Parameters.Add("@bottommargin8b", SqlDbType.Float, 8).Value = bottommargin
        cmduup.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = formtype
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim i As Integer = cmduup.ExecuteNonQuery
        con1.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same as updatecompanymastermargin8 for the 8d columns. It also overwrites the shared
    ''' formtype column.
    ''' </summary>
    Public Function updatecompanymastermargin8d(ByVal topmargin As Double, ByVal leftmargin As Double, ByVal rightmargin As Double, ByVal bottommargin As Double, ByVal formtype As String) As Integer
        Dim cmduup As New SqlCommand("update COMPANYMASTER set topmargin8d=@topmargin8d , leftmargin8d=@leftmargin8d  , rightmargin8d=@rightmargin8d, bottommargin8d=@bottommargin8d,formtype=@formtype where status=0  ", con1.dupcon())
        cmduup.Parameters.Add("@topmargin8d", SqlDbType.Float, 8).Value = topmargin
        cmduup.Parameters.Add("@leftmargin8d", SqlDbType.Float, 8).Value = leftmargin
        cmduup.Parameters.Add("@rightmargin8d", SqlDbType.Float, 8).Value = rightmargin
        cmduup.Parameters.Add("@bottommargin8d", SqlDbType.Float, 8).Value = bottommargin
        cmduup.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = formtype
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim i As Integer = cmduup.ExecuteNonQuery
        con1.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same as updatecompanymastermargin8 for the 8e columns. It also overwrites the shared
    ''' formtype column.
    ''' </summary>
    Public Function updatecompanymastermargin8e(ByVal topmargin As Double, ByVal leftmargin As Double, ByVal rightmargin As Double, ByVal bottommargin As Double, ByVal formtype As String) As Integer
        Dim cmduup As New SqlCommand("update COMPANYMASTER set topmargin8e=@topmargin8e , leftmargin8e=@leftmargin8e  , rightmargin8e=@rightmargin8e, bottommargin8e=@bottommargin8e,formtype=@formtype where status=0  ", con1.dupcon())
        cmduup.Parameters.Add("@topmargin8e", SqlDbType.Float, 8).Value = topmargin
        cmduup.Parameters.Add("@leftmargin8e", SqlDbType.Float, 8).Value = leftmargin
        cmduup.Parameters.Add("@rightmargin8e", SqlDbType.Float, 8).Value = rightmargin
        cmduup.Parameters.Add("@bottommargin8e", SqlDbType.Float, 8).Value = bottommargin
        cmduup.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = formtype
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim i As Integer = cmduup.ExecuteNonQuery
        con1.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Writes the h margin columns, whose names carry no 8, and overwrites the shared formtype
    ''' column.
    ''' </summary>
    Public Function updatecompanymastermargin8h(ByVal topmargin As Double, ByVal leftmargin As Double, ByVal rightmargin As Double, ByVal bottommargin As Double, ByVal formtype As String) As Integer
        Dim cmduup As New SqlCommand("update COMPANYMASTER set topmarginh=@topmarginh , leftmarginh=@leftmarginh  , rightmarginh=@rightmarginh, bottommarginh=@bottommarginh,formtype=@formtype where status=0  ", con1.dupcon())
        cmduup.Parameters.Add("@topmarginh", SqlDbType.Float, 8).Value = topmargin
        cmduup.Parameters.Add("@leftmarginh", SqlDbType.Float, 8).Value = leftmargin
        cmduup.Parameters.Add("@rightmarginh", SqlDbType.Float, 8).Value = rightmargin
        cmduup.Parameters.Add("@bottommarginh", SqlDbType.Float, 8).Value = bottommargin
        cmduup.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = formtype
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim i As Integer = cmduup.ExecuteNonQuery
        con1.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Writes the est margin columns and overwrites the shared formtype column. The returned count
    ''' is the number of status-0 rows touched.
    ''' </summary>
    Public Function updatecompanymastermarginest(ByVal topmargin As Double, ByVal leftmargin As Double, ByVal rightmargin As Double, ByVal bottommargin As Double, ByVal formtype As String) As Integer
        Dim cmduup As New SqlCommand("update COMPANYMASTER set topmarginest=@topmarginest , leftmarginest=@leftmarginest  , rightmarginest=@rightmarginest, bottommarginest=@bottommarginest,formtype=@formtype where status=0  ", con1.dupcon())
        cmduup.Parameters.Add("@topmarginest", SqlDbType.Float, 8).Value = topmargin
        cmduup.Parameters.Add("@leftmarginest", SqlDbType.Float, 8).Value = leftmargin
        cmduup.Parameters.Add("@rightmarginest", SqlDbType.Float, 8).Value = rightmargin
        cmduup.Parameters.Add("@bottommarginest", SqlDbType.Float, 8).Value = bottommargin
        cmduup.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = formtype
        If con1.dupcon.State = ConnectionState.Closed Then
            con1.dupcon.Open()
        End If
        Dim i As Integer = cmduup.ExecuteNonQuery
        con1.dupcon.Close()
        Return i
    End Function

End Class
