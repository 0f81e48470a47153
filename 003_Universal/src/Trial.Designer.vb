<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Trial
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Trial))
        Me.pb = New System.Windows.Forms.ProgressBar()
        Me.btnContinue = New System.Windows.Forms.Button()
        Me.btnPurchase = New System.Windows.Forms.Button()
        Me.btnquit = New System.Windows.Forms.Button()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.lblMsg = New DevComponents.DotNetBar.LabelX()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pb
        '
        Me.pb.BackColor = System.Drawing.Color.Azure
        Me.pb.ForeColor = System.Drawing.Color.Gold
        Me.pb.Location = New System.Drawing.Point(12, 98)
        Me.pb.Maximum = 30
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(577, 19)
        Me.pb.TabIndex = 4
        Me.pb.Value = 1
        '
        'btnContinue
        '
        Me.btnContinue.BackgroundImage = CType(resources.GetObject("btnContinue.BackgroundImage"), System.Drawing.Image)
        Me.btnContinue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnContinue.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnContinue.Location = New System.Drawing.Point(48, 144)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(112, 33)
        Me.btnContinue.TabIndex = 0
        Me.btnContinue.Text = "Continue Trial"
        Me.btnContinue.UseVisualStyleBackColor = True
        '
        'btnPurchase
        '
        Me.btnPurchase.BackgroundImage = CType(resources.GetObject("btnPurchase.BackgroundImage"), System.Drawing.Image)
        Me.btnPurchase.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPurchase.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPurchase.Location = New System.Drawing.Point(166, 144)
        Me.btnPurchase.Name = "btnPurchase"
        Me.btnPurchase.Size = New System.Drawing.Size(109, 33)
        Me.btnPurchase.TabIndex = 1
        Me.btnPurchase.Text = "Purchase Now"
        Me.btnPurchase.UseVisualStyleBackColor = True
        '
        'btnquit
        '
        Me.btnquit.BackgroundImage = CType(resources.GetObject("btnquit.BackgroundImage"), System.Drawing.Image)
        Me.btnquit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnquit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnquit.Location = New System.Drawing.Point(281, 144)
        Me.btnquit.Name = "btnquit"
        Me.btnquit.Size = New System.Drawing.Size(115, 33)
        Me.btnquit.TabIndex = 2
        Me.btnquit.Text = "Quit"
        Me.btnquit.UseVisualStyleBackColor = True
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.Button1)
        Me.PanelEx1.Controls.Add(Me.lblMsg)
        Me.PanelEx1.Controls.Add(Me.pb)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(601, 207)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Maroon
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.OrangeRed
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 5
        Me.PanelEx1.Text = "PanelEx1"
        '
        'lblMsg
        '
        Me.lblMsg.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.SystemColors.Window
        Me.lblMsg.Location = New System.Drawing.Point(12, 24)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(568, 68)
        Me.lblMsg.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblMsg.TabIndex = 0
        Me.lblMsg.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblMsg.WordWrap = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.ForeColor = System.Drawing.Color.DarkGreen
        Me.Button1.Location = New System.Drawing.Point(402, 144)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(178, 33)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Pay Online and Activate"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Trial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(601, 207)
        Me.Controls.Add(Me.btnquit)
        Me.Controls.Add(Me.btnPurchase)
        Me.Controls.Add(Me.btnContinue)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Trial"
        Me.Text = "Trial"
        Me.TopMost = True
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pb As System.Windows.Forms.ProgressBar
    Friend WithEvents btnContinue As System.Windows.Forms.Button
    Friend WithEvents btnPurchase As System.Windows.Forms.Button
    Friend WithEvents btnquit As System.Windows.Forms.Button
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblMsg As DevComponents.DotNetBar.LabelX
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
