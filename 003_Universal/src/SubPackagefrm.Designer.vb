<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubPackagefrm
    Inherits DevComponents.DotNetBar.Office2007Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ChkManu = New System.Windows.Forms.CheckBox()
        Me.ChkSer = New System.Windows.Forms.CheckBox()
        Me.BtnSubmit = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(14, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Please Select Sub Package"
        '
        'ChkManu
        '
        Me.ChkManu.AutoSize = True
        Me.ChkManu.ForeColor = System.Drawing.Color.Blue
        Me.ChkManu.Location = New System.Drawing.Point(14, 39)
        Me.ChkManu.Name = "ChkManu"
        Me.ChkManu.Size = New System.Drawing.Size(116, 20)
        Me.ChkManu.TabIndex = 1
        Me.ChkManu.Text = "Manufacturing"
        Me.ChkManu.UseVisualStyleBackColor = True
        '
        'ChkSer
        '
        Me.ChkSer.AutoSize = True
        Me.ChkSer.ForeColor = System.Drawing.Color.Blue
        Me.ChkSer.Location = New System.Drawing.Point(138, 39)
        Me.ChkSer.Name = "ChkSer"
        Me.ChkSer.Size = New System.Drawing.Size(90, 20)
        Me.ChkSer.TabIndex = 2
        Me.ChkSer.Text = "Serviceing"
        Me.ChkSer.UseVisualStyleBackColor = True
        '
        'BtnSubmit
        '
        Me.BtnSubmit.Location = New System.Drawing.Point(17, 78)
        Me.BtnSubmit.Name = "BtnSubmit"
        Me.BtnSubmit.Size = New System.Drawing.Size(86, 25)
        Me.BtnSubmit.TabIndex = 3
        Me.BtnSubmit.Text = "&Submit"
        Me.BtnSubmit.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(138, 78)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(86, 25)
        Me.BtnClose.TabIndex = 4
        Me.BtnClose.Text = "&Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'SubPackagefrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(250, 128)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnSubmit)
        Me.Controls.Add(Me.ChkSer)
        Me.Controls.Add(Me.ChkManu)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SubPackagefrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SubPackage"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ChkManu As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSer As System.Windows.Forms.CheckBox
    Friend WithEvents BtnSubmit As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
End Class
