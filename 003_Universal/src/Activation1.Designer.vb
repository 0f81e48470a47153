<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Activation1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Activation1))
        Me.btnActivatepackage = New System.Windows.Forms.Button()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.BtnAddSubPack = New System.Windows.Forms.Button()
        Me.lblSubPackage = New System.Windows.Forms.Label()
        Me.btnnext = New System.Windows.Forms.Button()
        Me.gbxcopystock = New System.Windows.Forms.GroupBox()
        Me.Cbogst = New System.Windows.Forms.ComboBox()
        Me.btnupdate = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_cess_save = New System.Windows.Forms.Button()
        Me.txt28 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt18 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt12 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt5 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txto = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.gbxcopystock.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnActivatepackage
        '
        Me.btnActivatepackage.BackColor = System.Drawing.Color.Snow
        Me.btnActivatepackage.Font = New System.Drawing.Font("Candara", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActivatepackage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnActivatepackage.Location = New System.Drawing.Point(21, 47)
        Me.btnActivatepackage.Name = "btnActivatepackage"
        Me.btnActivatepackage.Size = New System.Drawing.Size(339, 34)
        Me.btnActivatepackage.TabIndex = 0
        Me.btnActivatepackage.Text = "Click Here To Activate Your package Now"
        Me.btnActivatepackage.UseVisualStyleBackColor = False
        Me.btnActivatepackage.Visible = False
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.BackColor = System.Drawing.Color.Transparent
        Me.lblMsg.Font = New System.Drawing.Font("Candara", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblMsg.Location = New System.Drawing.Point(17, 21)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(27, 23)
        Me.lblMsg.TabIndex = 156
        Me.lblMsg.Text = "Hi"
        '
        'BtnAddSubPack
        '
        Me.BtnAddSubPack.BackColor = System.Drawing.Color.Snow
        Me.BtnAddSubPack.Font = New System.Drawing.Font("Candara", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddSubPack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAddSubPack.Location = New System.Drawing.Point(21, 115)
        Me.BtnAddSubPack.Name = "BtnAddSubPack"
        Me.BtnAddSubPack.Size = New System.Drawing.Size(339, 34)
        Me.BtnAddSubPack.TabIndex = 157
        Me.BtnAddSubPack.Text = "Click Here To Activate Subpackage Now"
        Me.BtnAddSubPack.UseVisualStyleBackColor = False
        Me.BtnAddSubPack.Visible = False
        '
        'lblSubPackage
        '
        Me.lblSubPackage.AutoSize = True
        Me.lblSubPackage.BackColor = System.Drawing.Color.Transparent
        Me.lblSubPackage.Font = New System.Drawing.Font("Candara", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubPackage.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblSubPackage.Location = New System.Drawing.Point(27, 89)
        Me.lblSubPackage.Name = "lblSubPackage"
        Me.lblSubPackage.Size = New System.Drawing.Size(27, 23)
        Me.lblSubPackage.TabIndex = 158
        Me.lblSubPackage.Text = "Hi"
        '
        'btnnext
        '
        Me.btnnext.BackColor = System.Drawing.Color.Gainsboro
        Me.btnnext.Enabled = False
        Me.btnnext.Location = New System.Drawing.Point(228, 161)
        Me.btnnext.Name = "btnnext"
        Me.btnnext.Size = New System.Drawing.Size(92, 26)
        Me.btnnext.TabIndex = 159
        Me.btnnext.Text = "Next>>"
        Me.btnnext.UseVisualStyleBackColor = False
        '
        'gbxcopystock
        '
        Me.gbxcopystock.BackColor = System.Drawing.Color.Transparent
        Me.gbxcopystock.Controls.Add(Me.Cbogst)
        Me.gbxcopystock.Controls.Add(Me.btnupdate)
        Me.gbxcopystock.Location = New System.Drawing.Point(12, 193)
        Me.gbxcopystock.Name = "gbxcopystock"
        Me.gbxcopystock.Size = New System.Drawing.Size(348, 74)
        Me.gbxcopystock.TabIndex = 160
        Me.gbxcopystock.TabStop = False
        Me.gbxcopystock.Text = "Tax Based On GST "
        '
        'Cbogst
        '
        Me.Cbogst.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbogst.FormattingEnabled = True
        Me.Cbogst.Items.AddRange(New Object() {"NO", "YES"})
        Me.Cbogst.Location = New System.Drawing.Point(6, 35)
        Me.Cbogst.Name = "Cbogst"
        Me.Cbogst.Size = New System.Drawing.Size(156, 25)
        Me.Cbogst.TabIndex = 179
        '
        'btnupdate
        '
        Me.btnupdate.BackColor = System.Drawing.Color.OliveDrab
        Me.btnupdate.BackgroundImage = CType(resources.GetObject("btnupdate.BackgroundImage"), System.Drawing.Image)
        Me.btnupdate.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnupdate.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnupdate.Location = New System.Drawing.Point(230, 32)
        Me.btnupdate.Name = "btnupdate"
        Me.btnupdate.Size = New System.Drawing.Size(103, 30)
        Me.btnupdate.TabIndex = 5
        Me.btnupdate.Text = "Save"
        Me.btnupdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnupdate.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox1.Controls.Add(Me.btn_cess_save)
        Me.GroupBox1.Controls.Add(Me.txt28)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txt18)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txt12)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txto)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 277)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(342, 118)
        Me.GroupBox1.TabIndex = 161
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cess Setting"
        '
        'btn_cess_save
        '
        Me.btn_cess_save.BackColor = System.Drawing.Color.OliveDrab
        Me.btn_cess_save.BackgroundImage = CType(resources.GetObject("btn_cess_save.BackgroundImage"), System.Drawing.Image)
        Me.btn_cess_save.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cess_save.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn_cess_save.Location = New System.Drawing.Point(224, 87)
        Me.btn_cess_save.Name = "btn_cess_save"
        Me.btn_cess_save.Size = New System.Drawing.Size(92, 25)
        Me.btn_cess_save.TabIndex = 181
        Me.btn_cess_save.Text = "Save"
        Me.btn_cess_save.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_cess_save.UseVisualStyleBackColor = False
        '
        'txt28
        '
        Me.txt28.Location = New System.Drawing.Point(66, 86)
        Me.txt28.Name = "txt28"
        Me.txt28.Size = New System.Drawing.Size(92, 25)
        Me.txt28.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 17)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "28 % :"
        '
        'txt18
        '
        Me.txt18.Location = New System.Drawing.Point(224, 56)
        Me.txt18.Name = "txt18"
        Me.txt18.Size = New System.Drawing.Size(92, 25)
        Me.txt18.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(163, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "18 % :"
        '
        'txt12
        '
        Me.txt12.Location = New System.Drawing.Point(66, 55)
        Me.txt12.Name = "txt12"
        Me.txt12.Size = New System.Drawing.Size(92, 25)
        Me.txt12.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "12 % :"
        '
        'txt5
        '
        Me.txt5.Location = New System.Drawing.Point(224, 25)
        Me.txt5.Name = "txt5"
        Me.txt5.Size = New System.Drawing.Size(92, 25)
        Me.txt5.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(171, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "5 % :"
        '
        'txto
        '
        Me.txto.Location = New System.Drawing.Point(66, 24)
        Me.txto.Name = "txto"
        Me.txto.Size = New System.Drawing.Size(92, 25)
        Me.txto.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "0 % :"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(326, 168)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 162
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Activation1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(377, 402)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbxcopystock)
        Me.Controls.Add(Me.btnnext)
        Me.Controls.Add(Me.lblSubPackage)
        Me.Controls.Add(Me.BtnAddSubPack)
        Me.Controls.Add(Me.btnActivatepackage)
        Me.Controls.Add(Me.lblMsg)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Activation1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "r"
        Me.TopMost = True
        Me.gbxcopystock.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnActivatepackage As System.Windows.Forms.Button
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents BtnAddSubPack As System.Windows.Forms.Button
    Friend WithEvents lblSubPackage As System.Windows.Forms.Label
    Friend WithEvents btnnext As System.Windows.Forms.Button
    Friend WithEvents gbxcopystock As System.Windows.Forms.GroupBox
    Friend WithEvents btnupdate As System.Windows.Forms.Button
    Friend WithEvents Cbogst As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_cess_save As System.Windows.Forms.Button
    Friend WithEvents txt28 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt18 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt12 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt5 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txto As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
