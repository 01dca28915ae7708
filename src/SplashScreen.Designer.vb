<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SplashScreen))
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.flpMainTopDown = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel1 = New ReaLTaiizor.Controls.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblTitle = New ReaLTaiizor.Controls.DungeonLabel()
        Me.tbStartupText = New ReaLTaiizor.Controls.DungeonRichTextBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnCloseSplashScreen = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.lblAutoClose = New ReaLTaiizor.Controls.DungeonLabel()
        Me.lblNewVersion = New ReaLTaiizor.Controls.DungeonLabel()
        Me.tmrAutoClose = New System.Windows.Forms.Timer(Me.components)
        Me.tlpMain.SuspendLayout()
        Me.flpMainTopDown.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 3
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Controls.Add(Me.flpMainTopDown, 1, 1)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 3
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Size = New System.Drawing.Size(813, 629)
        Me.tlpMain.TabIndex = 0
        '
        'flpMainTopDown
        '
        Me.flpMainTopDown.Controls.Add(Me.Panel1)
        Me.flpMainTopDown.Controls.Add(Me.tbStartupText)
        Me.flpMainTopDown.Controls.Add(Me.FlowLayoutPanel1)
        Me.flpMainTopDown.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpMainTopDown.Location = New System.Drawing.Point(23, 23)
        Me.flpMainTopDown.Name = "flpMainTopDown"
        Me.flpMainTopDown.Size = New System.Drawing.Size(767, 572)
        Me.flpMainTopDown.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.EdgeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(764, 135)
        Me.Panel1.SmoothingType = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        Me.Panel1.TabIndex = 6
        Me.Panel1.Text = "Panel1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.logo
        Me.PictureBox1.Location = New System.Drawing.Point(0, -3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(173, 135)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Segoe UI Emoji", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(201, 57)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(19, 32)
        Me.lblTitle.TabIndex = 2
        Me.lblTitle.Text = "."
        '
        'tbStartupText
        '
        Me.tbStartupText.AutoWordSelection = False
        Me.tbStartupText.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.tbStartupText.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tbStartupText.EdgeColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.tbStartupText.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.tbStartupText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer))
        Me.tbStartupText.Location = New System.Drawing.Point(3, 144)
        Me.tbStartupText.Name = "tbStartupText"
        Me.tbStartupText.ReadOnly = True
        Me.tbStartupText.Size = New System.Drawing.Size(764, 360)
        Me.tbStartupText.TabIndex = 7
        Me.tbStartupText.TabStop = False
        Me.tbStartupText.TextBackColor = System.Drawing.Color.White
        Me.tbStartupText.WordWrap = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCloseSplashScreen)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblAutoClose)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblNewVersion)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 510)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(764, 48)
        Me.FlowLayoutPanel1.TabIndex = 9
        '
        'btnCloseSplashScreen
        '
        Me.btnCloseSplashScreen.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnCloseSplashScreen.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnCloseSplashScreen.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCloseSplashScreen.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCloseSplashScreen.Enabled = False
        Me.btnCloseSplashScreen.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnCloseSplashScreen.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnCloseSplashScreen.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnCloseSplashScreen.Location = New System.Drawing.Point(3, 3)
        Me.btnCloseSplashScreen.Name = "btnCloseSplashScreen"
        Me.btnCloseSplashScreen.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCloseSplashScreen.Size = New System.Drawing.Size(87, 40)
        Me.btnCloseSplashScreen.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnCloseSplashScreen.TabIndex = 5
        Me.btnCloseSplashScreen.Text = "Close"
        Me.btnCloseSplashScreen.TextColor = System.Drawing.Color.White
        Me.btnCloseSplashScreen.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'lblAutoClose
        '
        Me.lblAutoClose.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblAutoClose.AutoSize = True
        Me.lblAutoClose.BackColor = System.Drawing.Color.Transparent
        Me.lblAutoClose.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblAutoClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblAutoClose.Location = New System.Drawing.Point(96, 13)
        Me.lblAutoClose.Name = "lblAutoClose"
        Me.lblAutoClose.Size = New System.Drawing.Size(113, 20)
        Me.lblAutoClose.TabIndex = 6
        Me.lblAutoClose.Text = "Autoclosing in..."
        Me.lblAutoClose.Visible = False
        '
        'lblNewVersion
        '
        Me.lblNewVersion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblNewVersion.AutoSize = True
        Me.lblNewVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblNewVersion.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblNewVersion.ForeColor = System.Drawing.Color.Red
        Me.lblNewVersion.Location = New System.Drawing.Point(362, 8)
        Me.lblNewVersion.Margin = New System.Windows.Forms.Padding(150, 0, 3, 0)
        Me.lblNewVersion.Name = "lblNewVersion"
        Me.lblNewVersion.Size = New System.Drawing.Size(235, 30)
        Me.lblNewVersion.TabIndex = 7
        Me.lblNewVersion.Text = "NEW VERSION FOUND!"
        Me.lblNewVersion.Visible = False
        '
        'tmrAutoClose
        '
        Me.tmrAutoClose.Interval = 1000
        '
        'SplashScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(813, 629)
        Me.ControlBox = False
        Me.Controls.Add(Me.tlpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "SplashScreen"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.tlpMain.ResumeLayout(False)
        Me.flpMainTopDown.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents flpMainTopDown As FlowLayoutPanel
    Friend WithEvents Panel1 As ReaLTaiizor.Controls.Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lblTitle As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents tbStartupText As ReaLTaiizor.Controls.DungeonRichTextBox
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents btnCloseSplashScreen As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents lblAutoClose As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lblNewVersion As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents tmrAutoClose As Timer
End Class
