<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsSettings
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
        Me.btnUpdateCompany = New System.Windows.Forms.Button()
        Me.txtsetCompany = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.btnsubmits = New System.Windows.Forms.Button()
        Me.cbosalesdis = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnSetSoft = New System.Windows.Forms.Button()
        Me.cbosoftwaretype = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblSoftType = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnsubmitp = New System.Windows.Forms.Button()
        Me.cbopurDis = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbldistype = New System.Windows.Forms.Label()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUpdateCompany
        '
        Me.btnUpdateCompany.BackColor = System.Drawing.Color.SlateGray
        Me.btnUpdateCompany.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateCompany.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.btnUpdateCompany.Location = New System.Drawing.Point(406, 5)
        Me.btnUpdateCompany.Name = "btnUpdateCompany"
        Me.btnUpdateCompany.Size = New System.Drawing.Size(91, 30)
        Me.btnUpdateCompany.TabIndex = 21
        Me.btnUpdateCompany.Text = "Update"
        Me.btnUpdateCompany.UseVisualStyleBackColor = False
        '
        'txtsetCompany
        '
        Me.txtsetCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtsetCompany.Location = New System.Drawing.Point(143, 10)
        Me.txtsetCompany.Name = "txtsetCompany"
        Me.txtsetCompany.Size = New System.Drawing.Size(257, 23)
        Me.txtsetCompany.TabIndex = 20
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(138, 15)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = "Company Name(in Bill)"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.btnsubmits)
        Me.GroupBox6.Controls.Add(Me.cbosalesdis)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.Label32)
        Me.GroupBox6.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.GroupBox6.Location = New System.Drawing.Point(519, 40)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(252, 71)
        Me.GroupBox6.TabIndex = 24
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Sales settings"
        '
        'btnsubmits
        '
        Me.btnsubmits.BackColor = System.Drawing.Color.DimGray
        Me.btnsubmits.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsubmits.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnsubmits.Location = New System.Drawing.Point(184, 30)
        Me.btnsubmits.Name = "btnsubmits"
        Me.btnsubmits.Size = New System.Drawing.Size(56, 29)
        Me.btnsubmits.TabIndex = 18
        Me.btnsubmits.Text = "OK"
        Me.btnsubmits.UseVisualStyleBackColor = False
        '
        'cbosalesdis
        '
        Me.cbosalesdis.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbosalesdis.FormattingEnabled = True
        Me.cbosalesdis.Items.AddRange(New Object() {"Percentage", "Amount"})
        Me.cbosalesdis.Location = New System.Drawing.Point(7, 31)
        Me.cbosalesdis.Name = "cbosalesdis"
        Me.cbosalesdis.Size = New System.Drawing.Size(179, 25)
        Me.cbosalesdis.TabIndex = 1
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(5, 14)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(99, 17)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Discount Type"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label32.Location = New System.Drawing.Point(119, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 15)
        Me.Label32.TabIndex = 14
        Me.Label32.Text = "*"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.btnSetSoft)
        Me.GroupBox5.Controls.Add(Me.cbosoftwaretype)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.lblSoftType)
        Me.GroupBox5.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.GroupBox5.Location = New System.Drawing.Point(12, 39)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(264, 71)
        Me.GroupBox5.TabIndex = 23
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Software settings"
        '
        'btnSetSoft
        '
        Me.btnSetSoft.BackColor = System.Drawing.Color.DimGray
        Me.btnSetSoft.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetSoft.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnSetSoft.Location = New System.Drawing.Point(214, 34)
        Me.btnSetSoft.Name = "btnSetSoft"
        Me.btnSetSoft.Size = New System.Drawing.Size(47, 29)
        Me.btnSetSoft.TabIndex = 18
        Me.btnSetSoft.Text = "OK"
        Me.btnSetSoft.UseVisualStyleBackColor = False
        '
        'cbosoftwaretype
        '
        Me.cbosoftwaretype.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbosoftwaretype.FormattingEnabled = True
        Me.cbosoftwaretype.Items.AddRange(New Object() {"BATCHCODE", "BARCODE", "WOOD", "TEXTILE", "TEXTILE_BARCODE", "BATTERY"})
        Me.cbosoftwaretype.Location = New System.Drawing.Point(4, 36)
        Me.cbosoftwaretype.Name = "cbosoftwaretype"
        Me.cbosoftwaretype.Size = New System.Drawing.Size(208, 25)
        Me.cbosoftwaretype.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(2, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 17)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Software Type"
        '
        'lblSoftType
        '
        Me.lblSoftType.AutoSize = True
        Me.lblSoftType.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoftType.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblSoftType.Location = New System.Drawing.Point(127, 16)
        Me.lblSoftType.Name = "lblSoftType"
        Me.lblSoftType.Size = New System.Drawing.Size(14, 17)
        Me.lblSoftType.TabIndex = 4
        Me.lblSoftType.Text = "*"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.btnsubmitp)
        Me.GroupBox2.Controls.Add(Me.cbopurDis)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.lbldistype)
        Me.GroupBox2.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.GroupBox2.Location = New System.Drawing.Point(276, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(244, 71)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Purchase settings"
        '
        'btnsubmitp
        '
        Me.btnsubmitp.BackColor = System.Drawing.Color.DimGray
        Me.btnsubmitp.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsubmitp.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnsubmitp.Location = New System.Drawing.Point(186, 31)
        Me.btnsubmitp.Name = "btnsubmitp"
        Me.btnsubmitp.Size = New System.Drawing.Size(56, 29)
        Me.btnsubmitp.TabIndex = 18
        Me.btnsubmitp.Text = "OK"
        Me.btnsubmitp.UseVisualStyleBackColor = False
        '
        'cbopurDis
        '
        Me.cbopurDis.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopurDis.FormattingEnabled = True
        Me.cbopurDis.Items.AddRange(New Object() {"Percentage", "Amount"})
        Me.cbopurDis.Location = New System.Drawing.Point(5, 33)
        Me.cbopurDis.Name = "cbopurDis"
        Me.cbopurDis.Size = New System.Drawing.Size(179, 25)
        Me.cbopurDis.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(0, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 17)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Discount Type"
        '
        'lbldistype
        '
        Me.lbldistype.AutoSize = True
        Me.lbldistype.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldistype.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lbldistype.Location = New System.Drawing.Point(119, 16)
        Me.lbldistype.Name = "lbldistype"
        Me.lbldistype.Size = New System.Drawing.Size(13, 15)
        Me.lbldistype.TabIndex = 14
        Me.lbldistype.Text = "*"
        '
        'OptionsSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(959, 648)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnUpdateCompany)
        Me.Controls.Add(Me.txtsetCompany)
        Me.Controls.Add(Me.Label15)
        Me.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "OptionsSettings"
        Me.Text = "OptionsSettings"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnUpdateCompany As System.Windows.Forms.Button
    Friend WithEvents txtsetCompany As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnsubmits As System.Windows.Forms.Button
    Friend WithEvents cbosalesdis As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSetSoft As System.Windows.Forms.Button
    Friend WithEvents cbosoftwaretype As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblSoftType As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnsubmitp As System.Windows.Forms.Button
    Friend WithEvents cbopurDis As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbldistype As System.Windows.Forms.Label
End Class
