<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class about
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(about))
        tlpMain = New TableLayoutPanel()
        flpMainTopDown = New FlowLayoutPanel()
        Panel1 = New ReaLTaiizor.Controls.Panel()
        PictureBox1 = New PictureBox()
        tbTopText = New ReaLTaiizor.Controls.HopeRichTextBox()
        flpBuyMeACoffeeLR = New FlowLayoutPanel()
        LostPanel1 = New ReaLTaiizor.Controls.LostPanel()
        tbCoffeeText = New ReaLTaiizor.Controls.HopeRichTextBox()
        llPayPal = New ReaLTaiizor.Controls.DungeonLinkLabel()
        pbDonate = New ReaLTaiizor.Controls.HopePictureBox()
        TableLayoutPanel1 = New TableLayoutPanel()
        DungeonLinkLabel4 = New ReaLTaiizor.Controls.DungeonLinkLabel()
        DungeonLinkLabel3 = New ReaLTaiizor.Controls.DungeonLinkLabel()
        DungeonLinkLabel2 = New ReaLTaiizor.Controls.DungeonLinkLabel()
        DungeonLabel2 = New ReaLTaiizor.Controls.DungeonLabel()
        DungeonLabel1 = New ReaLTaiizor.Controls.DungeonLabel()
        DungeonLinkLabel1 = New ReaLTaiizor.Controls.DungeonLinkLabel()
        flpButtonsLeftRight = New FlowLayoutPanel()
        btnReleaseNotes = New ReaLTaiizor.Controls.HopeRoundButton()
        btnClose = New ReaLTaiizor.Controls.HopeRoundButton()
        tlpMain.SuspendLayout()
        flpMainTopDown.SuspendLayout()
        Panel1.SuspendLayout()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        flpBuyMeACoffeeLR.SuspendLayout()
        LostPanel1.SuspendLayout()
        CType(pbDonate, ComponentModel.ISupportInitialize).BeginInit()
        TableLayoutPanel1.SuspendLayout()
        flpButtonsLeftRight.SuspendLayout()
        SuspendLayout()
        ' 
        ' tlpMain
        ' 
        tlpMain.ColumnCount = 3
        tlpMain.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        tlpMain.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        tlpMain.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        tlpMain.Controls.Add(flpMainTopDown, 1, 1)
        tlpMain.Dock = DockStyle.Fill
        tlpMain.Location = New Point(0, 0)
        tlpMain.Name = "tlpMain"
        tlpMain.RowCount = 3
        tlpMain.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        tlpMain.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpMain.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        tlpMain.Size = New Size(931, 529)
        tlpMain.TabIndex = 0
        ' 
        ' flpMainTopDown
        ' 
        flpMainTopDown.Controls.Add(Panel1)
        flpMainTopDown.Controls.Add(tbTopText)
        flpMainTopDown.Controls.Add(flpBuyMeACoffeeLR)
        flpMainTopDown.Controls.Add(TableLayoutPanel1)
        flpMainTopDown.Controls.Add(flpButtonsLeftRight)
        flpMainTopDown.Dock = DockStyle.Fill
        flpMainTopDown.FlowDirection = FlowDirection.TopDown
        flpMainTopDown.Location = New Point(23, 23)
        flpMainTopDown.Name = "flpMainTopDown"
        flpMainTopDown.Size = New Size(885, 483)
        flpMainTopDown.TabIndex = 0
        ' 
        ' Panel1
        ' 
        Panel1.BackColor = Color.FromArgb(CByte(0), CByte(25), CByte(65))
        Panel1.Controls.Add(PictureBox1)
        Panel1.EdgeColor = Color.FromArgb(CByte(32), CByte(41), CByte(50))
        Panel1.Location = New Point(3, 3)
        Panel1.Name = "Panel1"
        Panel1.Padding = New Padding(5)
        Panel1.Size = New Size(868, 116)
        Panel1.SmoothingType = Drawing2D.SmoothingMode.HighQuality
        Panel1.TabIndex = 7
        Panel1.Text = "Panel1"
        ' 
        ' PictureBox1
        ' 
        PictureBox1.Anchor = AnchorStyles.None
        PictureBox1.BackColor = Color.Transparent
        PictureBox1.Image = My.Resources.Resources.logo
        PictureBox1.Location = New Point(21, 8)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(136, 103)
        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox1.TabIndex = 4
        PictureBox1.TabStop = False
        ' 
        ' tbTopText
        ' 
        tbTopText.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        tbTopText.Enabled = False
        tbTopText.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        tbTopText.ForeColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        tbTopText.Hint = ""
        tbTopText.HoverBorderColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        tbTopText.Location = New Point(3, 125)
        tbTopText.MaxLength = 32767
        tbTopText.Multiline = True
        tbTopText.Name = "tbTopText"
        tbTopText.PasswordChar = Nothing
        tbTopText.ScrollBars = ScrollBars.None
        tbTopText.SelectedText = ""
        tbTopText.SelectionLength = 0
        tbTopText.SelectionStart = 0
        tbTopText.Size = New Size(865, 83)
        tbTopText.TabIndex = 13
        tbTopText.TabStop = False
        tbTopText.UseSystemPasswordChar = False
        ' 
        ' flpBuyMeACoffeeLR
        ' 
        flpBuyMeACoffeeLR.Controls.Add(LostPanel1)
        flpBuyMeACoffeeLR.Location = New Point(3, 214)
        flpBuyMeACoffeeLR.Name = "flpBuyMeACoffeeLR"
        flpBuyMeACoffeeLR.Size = New Size(868, 103)
        flpBuyMeACoffeeLR.TabIndex = 9
        ' 
        ' LostPanel1
        ' 
        LostPanel1.BackColor = Color.White
        LostPanel1.Controls.Add(tbCoffeeText)
        LostPanel1.Controls.Add(llPayPal)
        LostPanel1.Controls.Add(pbDonate)
        LostPanel1.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        LostPanel1.ForeColor = Color.White
        LostPanel1.Location = New Point(3, 3)
        LostPanel1.Name = "LostPanel1"
        LostPanel1.Padding = New Padding(5)
        LostPanel1.ShowText = True
        LostPanel1.Size = New Size(865, 100)
        LostPanel1.TabIndex = 1
        LostPanel1.Text = "LostPanel1"
        ' 
        ' tbCoffeeText
        ' 
        tbCoffeeText.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        tbCoffeeText.Enabled = False
        tbCoffeeText.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        tbCoffeeText.ForeColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        tbCoffeeText.Hint = ""
        tbCoffeeText.HoverBorderColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        tbCoffeeText.Location = New Point(100, 3)
        tbCoffeeText.MaxLength = 32767
        tbCoffeeText.Multiline = True
        tbCoffeeText.Name = "tbCoffeeText"
        tbCoffeeText.PasswordChar = Nothing
        tbCoffeeText.ScrollBars = ScrollBars.None
        tbCoffeeText.SelectedText = ""
        tbCoffeeText.SelectionLength = 0
        tbCoffeeText.SelectionStart = 0
        tbCoffeeText.Size = New Size(762, 64)
        tbCoffeeText.TabIndex = 1
        tbCoffeeText.TabStop = False
        tbCoffeeText.Text = "This product is provided FREE OF CHARGE but if you would like to say thanks for the time and effort put into the app please consider making a donation!"
        tbCoffeeText.UseSystemPasswordChar = False
        ' 
        ' llPayPal
        ' 
        llPayPal.ActiveLinkColor = Color.FromArgb(CByte(221), CByte(72), CByte(20))
        llPayPal.AutoSize = True
        llPayPal.BackColor = Color.Transparent
        llPayPal.Font = New Font("Segoe UI", 11F, FontStyle.Regular, GraphicsUnit.Point)
        llPayPal.LinkBehavior = LinkBehavior.AlwaysUnderline
        llPayPal.LinkColor = Color.Blue
        llPayPal.Location = New Point(379, 67)
        llPayPal.Name = "llPayPal"
        llPayPal.Size = New Size(176, 20)
        llPayPal.TabIndex = 3
        llPayPal.TabStop = True
        llPayPal.Text = "Click HERE for more info!"
        llPayPal.VisitedLinkColor = Color.FromArgb(CByte(240), CByte(119), CByte(70))
        ' 
        ' pbDonate
        ' 
        pbDonate.BackColor = Color.FromArgb(CByte(192), CByte(196), CByte(204))
        pbDonate.Cursor = Cursors.Hand
        pbDonate.Image = My.Resources.Resources.donate
        pbDonate.Location = New Point(6, 3)
        pbDonate.Name = "pbDonate"
        pbDonate.PixelOffsetType = Drawing2D.PixelOffsetMode.HighQuality
        pbDonate.Size = New Size(91, 80)
        pbDonate.SizeMode = PictureBoxSizeMode.AutoSize
        pbDonate.SmoothingType = Drawing2D.SmoothingMode.HighQuality
        pbDonate.TabIndex = 0
        pbDonate.TabStop = False
        pbDonate.TextRenderingType = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.CellBorderStyle = TableLayoutPanelCellBorderStyle.Single
        TableLayoutPanel1.ColumnCount = 2
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel1.Controls.Add(DungeonLinkLabel4, 1, 2)
        TableLayoutPanel1.Controls.Add(DungeonLinkLabel3, 0, 2)
        TableLayoutPanel1.Controls.Add(DungeonLinkLabel2, 1, 1)
        TableLayoutPanel1.Controls.Add(DungeonLabel2, 1, 0)
        TableLayoutPanel1.Controls.Add(DungeonLabel1, 0, 0)
        TableLayoutPanel1.Controls.Add(DungeonLinkLabel1, 0, 1)
        TableLayoutPanel1.Location = New Point(4, 323)
        TableLayoutPanel1.Margin = New Padding(4, 3, 3, 3)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 3
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 33.3333321F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 33.3333321F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 33.3333321F))
        TableLayoutPanel1.Size = New Size(867, 96)
        TableLayoutPanel1.TabIndex = 10
        ' 
        ' DungeonLinkLabel4
        ' 
        DungeonLinkLabel4.ActiveLinkColor = Color.FromArgb(CByte(221), CByte(72), CByte(20))
        DungeonLinkLabel4.Anchor = AnchorStyles.None
        DungeonLinkLabel4.AutoSize = True
        DungeonLinkLabel4.BackColor = Color.Transparent
        DungeonLinkLabel4.Font = New Font("Segoe UI", 11F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLinkLabel4.LinkBehavior = LinkBehavior.AlwaysUnderline
        DungeonLinkLabel4.LinkColor = Color.Blue
        DungeonLinkLabel4.Location = New Point(515, 69)
        DungeonLinkLabel4.Name = "DungeonLinkLabel4"
        DungeonLinkLabel4.Size = New Size(269, 20)
        DungeonLinkLabel4.TabIndex = 5
        DungeonLinkLabel4.TabStop = True
        DungeonLinkLabel4.Text = "Galvitec Player Telegram Support Channel"
        DungeonLinkLabel4.VisitedLinkColor = Color.FromArgb(CByte(240), CByte(119), CByte(70))
        ' 
        ' DungeonLinkLabel3
        ' 
        DungeonLinkLabel3.ActiveLinkColor = Color.FromArgb(CByte(221), CByte(72), CByte(20))
        DungeonLinkLabel3.Anchor = AnchorStyles.None
        DungeonLinkLabel3.AutoSize = True
        DungeonLinkLabel3.BackColor = Color.Transparent
        DungeonLinkLabel3.Font = New Font("Segoe UI", 11F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLinkLabel3.LinkBehavior = LinkBehavior.AlwaysUnderline
        DungeonLinkLabel3.LinkColor = Color.Blue
        DungeonLinkLabel3.Location = New Point(176, 69)
        DungeonLinkLabel3.Name = "DungeonLinkLabel3"
        DungeonLinkLabel3.Size = New Size(81, 20)
        DungeonLinkLabel3.TabIndex = 4
        DungeonLinkLabel3.TabStop = True
        DungeonLinkLabel3.Text = "Live on Sat"
        DungeonLinkLabel3.VisitedLinkColor = Color.FromArgb(CByte(240), CByte(119), CByte(70))
        ' 
        ' DungeonLinkLabel2
        ' 
        DungeonLinkLabel2.ActiveLinkColor = Color.FromArgb(CByte(221), CByte(72), CByte(20))
        DungeonLinkLabel2.Anchor = AnchorStyles.None
        DungeonLinkLabel2.AutoSize = True
        DungeonLinkLabel2.BackColor = Color.Transparent
        DungeonLinkLabel2.Font = New Font("Segoe UI", 11F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLinkLabel2.LinkBehavior = LinkBehavior.AlwaysUnderline
        DungeonLinkLabel2.LinkColor = Color.Blue
        DungeonLinkLabel2.Location = New Point(577, 37)
        DungeonLinkLabel2.Name = "DungeonLinkLabel2"
        DungeonLinkLabel2.Size = New Size(146, 20)
        DungeonLinkLabel2.TabIndex = 3
        DungeonLinkLabel2.TabStop = True
        DungeonLinkLabel2.Text = "Galvitec Player Website"
        DungeonLinkLabel2.VisitedLinkColor = Color.FromArgb(CByte(240), CByte(119), CByte(70))
        ' 
        ' DungeonLabel2
        ' 
        DungeonLabel2.Anchor = AnchorStyles.None
        DungeonLabel2.AutoSize = True
        DungeonLabel2.BackColor = Color.Transparent
        DungeonLabel2.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        DungeonLabel2.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel2.Location = New Point(599, 6)
        DungeonLabel2.Name = "DungeonLabel2"
        DungeonLabel2.Size = New Size(102, 20)
        DungeonLabel2.TabIndex = 1
        DungeonLabel2.Text = "Support Links"
        ' 
        ' DungeonLabel1
        ' 
        DungeonLabel1.Anchor = AnchorStyles.None
        DungeonLabel1.AutoSize = True
        DungeonLabel1.BackColor = Color.Transparent
        DungeonLabel1.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        DungeonLabel1.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel1.Location = New Point(172, 6)
        DungeonLabel1.Name = "DungeonLabel1"
        DungeonLabel1.Size = New Size(90, 20)
        DungeonLabel1.TabIndex = 0
        DungeonLabel1.Text = "Sports Links"
        ' 
        ' DungeonLinkLabel1
        ' 
        DungeonLinkLabel1.ActiveLinkColor = Color.FromArgb(CByte(221), CByte(72), CByte(20))
        DungeonLinkLabel1.Anchor = AnchorStyles.None
        DungeonLinkLabel1.AutoSize = True
        DungeonLinkLabel1.BackColor = Color.Transparent
        DungeonLinkLabel1.Font = New Font("Segoe UI", 11F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLinkLabel1.LinkBehavior = LinkBehavior.AlwaysUnderline
        DungeonLinkLabel1.LinkColor = Color.Blue
        DungeonLinkLabel1.Location = New Point(171, 37)
        DungeonLinkLabel1.Name = "DungeonLinkLabel1"
        DungeonLinkLabel1.Size = New Size(92, 20)
        DungeonLinkLabel1.TabIndex = 2
        DungeonLinkLabel1.TabStop = True
        DungeonLinkLabel1.Text = "Sport Eventz"
        DungeonLinkLabel1.VisitedLinkColor = Color.FromArgb(CByte(240), CByte(119), CByte(70))
        ' 
        ' flpButtonsLeftRight
        ' 
        flpButtonsLeftRight.Controls.Add(btnReleaseNotes)
        flpButtonsLeftRight.Controls.Add(btnClose)
        flpButtonsLeftRight.Location = New Point(3, 425)
        flpButtonsLeftRight.Name = "flpButtonsLeftRight"
        flpButtonsLeftRight.Size = New Size(868, 50)
        flpButtonsLeftRight.TabIndex = 12
        ' 
        ' btnReleaseNotes
        ' 
        btnReleaseNotes.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        btnReleaseNotes.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        btnReleaseNotes.DangerColor = Color.FromArgb(CByte(245), CByte(108), CByte(108))
        btnReleaseNotes.DefaultColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        btnReleaseNotes.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        btnReleaseNotes.HoverTextColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        btnReleaseNotes.InfoColor = Color.FromArgb(CByte(144), CByte(147), CByte(153))
        btnReleaseNotes.Location = New Point(3, 3)
        btnReleaseNotes.Name = "btnReleaseNotes"
        btnReleaseNotes.PrimaryColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        btnReleaseNotes.Size = New Size(161, 40)
        btnReleaseNotes.SuccessColor = Color.FromArgb(CByte(103), CByte(194), CByte(58))
        btnReleaseNotes.TabIndex = 12
        btnReleaseNotes.Text = "Release Notes"
        btnReleaseNotes.TextColor = Color.White
        btnReleaseNotes.WarningColor = Color.FromArgb(CByte(230), CByte(162), CByte(60))
        ' 
        ' btnClose
        ' 
        btnClose.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        btnClose.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        btnClose.DangerColor = Color.FromArgb(CByte(245), CByte(108), CByte(108))
        btnClose.DefaultColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        btnClose.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        btnClose.HoverTextColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        btnClose.InfoColor = Color.FromArgb(CByte(144), CByte(147), CByte(153))
        btnClose.Location = New Point(170, 3)
        btnClose.Name = "btnClose"
        btnClose.PrimaryColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        btnClose.Size = New Size(102, 40)
        btnClose.SuccessColor = Color.FromArgb(CByte(103), CByte(194), CByte(58))
        btnClose.TabIndex = 11
        btnClose.Text = "Close"
        btnClose.TextColor = Color.White
        btnClose.WarningColor = Color.FromArgb(CByte(230), CByte(162), CByte(60))
        ' 
        ' about
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = SystemColors.GradientActiveCaption
        ClientSize = New Size(931, 529)
        Controls.Add(tlpMain)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        KeyPreview = True
        MaximizeBox = False
        MinimizeBox = False
        Name = "about"
        StartPosition = FormStartPosition.CenterParent
        Text = "About / Help / Support"
        tlpMain.ResumeLayout(False)
        flpMainTopDown.ResumeLayout(False)
        Panel1.ResumeLayout(False)
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        flpBuyMeACoffeeLR.ResumeLayout(False)
        LostPanel1.ResumeLayout(False)
        LostPanel1.PerformLayout()
        CType(pbDonate, ComponentModel.ISupportInitialize).EndInit()
        TableLayoutPanel1.ResumeLayout(False)
        TableLayoutPanel1.PerformLayout()
        flpButtonsLeftRight.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents flpMainTopDown As FlowLayoutPanel
    Friend WithEvents Panel1 As ReaLTaiizor.Controls.Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents flpBuyMeACoffeeLR As FlowLayoutPanel
    Friend WithEvents LostPanel1 As ReaLTaiizor.Controls.LostPanel
    Friend WithEvents llPayPal As ReaLTaiizor.Controls.DungeonLinkLabel
    Friend WithEvents pbDonate As ReaLTaiizor.Controls.HopePictureBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents DungeonLinkLabel4 As ReaLTaiizor.Controls.DungeonLinkLabel
    Friend WithEvents DungeonLinkLabel3 As ReaLTaiizor.Controls.DungeonLinkLabel
    Friend WithEvents DungeonLinkLabel2 As ReaLTaiizor.Controls.DungeonLinkLabel
    Friend WithEvents DungeonLabel2 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents DungeonLabel1 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents DungeonLinkLabel1 As ReaLTaiizor.Controls.DungeonLinkLabel
    Friend WithEvents btnClose As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents flpButtonsLeftRight As FlowLayoutPanel
    Friend WithEvents btnReleaseNotes As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents tbTopText As ReaLTaiizor.Controls.HopeRichTextBox
    Friend WithEvents tbCoffeeText As ReaLTaiizor.Controls.HopeRichTextBox
End Class
