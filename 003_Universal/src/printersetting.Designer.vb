<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Printersetting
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Printersetting))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbowidth = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txttop = New System.Windows.Forms.TextBox()
        Me.txtleft = New System.Windows.Forms.TextBox()
        Me.txtbottom = New System.Windows.Forms.TextBox()
        Me.txtright = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbotype = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnnext = New System.Windows.Forms.Button()
        Me.bntset = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Printer Settings"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Select Width:"
        '
        'cbowidth
        '
        Me.cbowidth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbowidth.FormattingEnabled = True
        Me.cbowidth.Items.AddRange(New Object() {"6", "8"})
        Me.cbowidth.Location = New System.Drawing.Point(127, 37)
        Me.cbowidth.Name = "cbowidth"
        Me.cbowidth.Size = New System.Drawing.Size(100, 28)
        Me.cbowidth.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(191, 9)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 20)
        Me.Label3.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 20)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Top Margin:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 129)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 20)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Left Margin:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(-5, 164)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 20)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Bottom Margin:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 203)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 20)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Right Margin:"
        '
        'txttop
        '
        Me.txttop.Location = New System.Drawing.Point(109, 95)
        Me.txttop.Name = "txttop"
        Me.txttop.Size = New System.Drawing.Size(96, 27)
        Me.txttop.TabIndex = 16
        '
        'txtleft
        '
        Me.txtleft.Location = New System.Drawing.Point(109, 129)
        Me.txtleft.Name = "txtleft"
        Me.txtleft.Size = New System.Drawing.Size(96, 27)
        Me.txtleft.TabIndex = 17
        '
        'txtbottom
        '
        Me.txtbottom.Location = New System.Drawing.Point(109, 163)
        Me.txtbottom.Name = "txtbottom"
        Me.txtbottom.Size = New System.Drawing.Size(96, 27)
        Me.txtbottom.TabIndex = 18
        '
        'txtright
        '
        Me.txtright.Location = New System.Drawing.Point(109, 197)
        Me.txtright.Name = "txtright"
        Me.txtright.Size = New System.Drawing.Size(96, 27)
        Me.txtright.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(211, 98)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 20)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "in"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(211, 126)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 20)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "in"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(211, 163)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 20)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "in"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(211, 200)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 20)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "in"
        '
        'cbotype
        '
        Me.cbotype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbotype.FormattingEnabled = True
        Me.cbotype.Items.AddRange(New Object() {"Form8", "Form8b", "Form8d", "FormH", "Estimate"})
        Me.cbotype.Location = New System.Drawing.Point(358, 37)
        Me.cbotype.Name = "cbotype"
        Me.cbotype.Size = New System.Drawing.Size(126, 28)
        Me.cbotype.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(231, 41)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(128, 20)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Select Form type:"
        '
        'btnnext
        '
        Me.btnnext.Location = New System.Drawing.Point(383, 249)
        Me.btnnext.Name = "btnnext"
        Me.btnnext.Size = New System.Drawing.Size(79, 26)
        Me.btnnext.TabIndex = 155
        Me.btnnext.Text = "Next>>"
        Me.btnnext.UseVisualStyleBackColor = True
        '
        'bntset
        '
        Me.bntset.BackgroundImage = CType(resources.GetObject("bntset.BackgroundImage"), System.Drawing.Image)
        Me.bntset.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bntset.Location = New System.Drawing.Point(295, 249)
        Me.bntset.Name = "bntset"
        Me.bntset.Size = New System.Drawing.Size(64, 27)
        Me.bntset.TabIndex = 10
        Me.bntset.Text = "Set"
        Me.bntset.UseVisualStyleBackColor = True
        '
        'Printersetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 318)
        Me.Controls.Add(Me.btnnext)
        Me.Controls.Add(Me.cbotype)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtright)
        Me.Controls.Add(Me.txtbottom)
        Me.Controls.Add(Me.txtleft)
        Me.Controls.Add(Me.txttop)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.bntset)
        Me.Controls.Add(Me.cbowidth)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Printersetting"
        Me.Text = "Printersetting"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbowidth As System.Windows.Forms.ComboBox
    Friend WithEvents bntset As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txttop As System.Windows.Forms.TextBox
    Friend WithEvents txtleft As System.Windows.Forms.TextBox
    Friend WithEvents txtbottom As System.Windows.Forms.TextBox
    Friend WithEvents txtright As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbotype As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnnext As System.Windows.Forms.Button
End Class
