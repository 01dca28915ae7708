<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class appupdater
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(appupdater))
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.flpMainTopDown = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel1 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LostPanel2 = New ReaLTaiizor.Controls.LostPanel()
        Me.flpInstallers = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel2 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.llUpgradeExe = New ReaLTaiizor.Controls.DungeonLinkLabel()
        Me.llFullInstallExe = New ReaLTaiizor.Controls.DungeonLinkLabel()
        Me.llZippedFullInstallExe = New ReaLTaiizor.Controls.DungeonLinkLabel()
        Me.pnlUpdater = New ReaLTaiizor.Controls.LostPanel()
        Me.flpUpdaterApp = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel4 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.HopeRichTextBox1 = New ReaLTaiizor.Controls.HopeRichTextBox()
        Me.llAppUpdaterDownload = New ReaLTaiizor.Controls.DungeonLinkLabel()
        Me.LostPanel3 = New ReaLTaiizor.Controls.LostPanel()
        Me.flpDIY = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel3 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.llUpgradeZip = New ReaLTaiizor.Controls.DungeonLinkLabel()
        Me.llPortableZip = New ReaLTaiizor.Controls.DungeonLinkLabel()
        Me.LostPanel1 = New ReaLTaiizor.Controls.LostPanel()
        Me.btnClose = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.HopeRichTextBox2 = New ReaLTaiizor.Controls.HopeRichTextBox()
        Me.HopeRichTextBox3 = New ReaLTaiizor.Controls.HopeRichTextBox()
        Me.tlpMain.SuspendLayout()
        Me.flpMainTopDown.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.LostPanel2.SuspendLayout()
        Me.flpInstallers.SuspendLayout()
        Me.pnlUpdater.SuspendLayout()
        Me.flpUpdaterApp.SuspendLayout()
        Me.LostPanel3.SuspendLayout()
        Me.flpDIY.SuspendLayout()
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
        Me.tlpMain.Size = New System.Drawing.Size(1067, 520)
        Me.tlpMain.TabIndex = 0
        '
        'flpMainTopDown
        '
        Me.flpMainTopDown.Controls.Add(Me.DungeonLabel1)
        Me.flpMainTopDown.Controls.Add(Me.TableLayoutPanel1)
        Me.flpMainTopDown.Controls.Add(Me.btnClose)
        Me.flpMainTopDown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpMainTopDown.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpMainTopDown.Location = New System.Drawing.Point(23, 23)
        Me.flpMainTopDown.Name = "flpMainTopDown"
        Me.flpMainTopDown.Size = New System.Drawing.Size(1021, 474)
        Me.flpMainTopDown.TabIndex = 0
        '
        'DungeonLabel1
        '
        Me.DungeonLabel1.AutoSize = True
        Me.DungeonLabel1.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel1.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel1.Location = New System.Drawing.Point(15, 5)
        Me.DungeonLabel1.Margin = New System.Windows.Forms.Padding(15, 5, 3, 0)
        Me.DungeonLabel1.Name = "DungeonLabel1"
        Me.DungeonLabel1.Size = New System.Drawing.Size(141, 20)
        Me.DungeonLabel1.TabIndex = 2
        Me.DungeonLabel1.Text = "Update Application"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.40107!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.59893!))
        Me.TableLayoutPanel1.Controls.Add(Me.LostPanel2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlUpdater, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LostPanel3, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LostPanel1, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(10, 45)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(10, 20, 3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 46.01064!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 53.98936!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(922, 376)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'LostPanel2
        '
        Me.LostPanel2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LostPanel2.Controls.Add(Me.flpInstallers)
        Me.LostPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LostPanel2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.LostPanel2.ForeColor = System.Drawing.Color.White
        Me.LostPanel2.Location = New System.Drawing.Point(3, 176)
        Me.LostPanel2.Name = "LostPanel2"
        Me.LostPanel2.Padding = New System.Windows.Forms.Padding(5)
        Me.LostPanel2.ShowText = True
        Me.LostPanel2.Size = New System.Drawing.Size(458, 197)
        Me.LostPanel2.TabIndex = 7
        '
        'flpInstallers
        '
        Me.flpInstallers.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.flpInstallers.Controls.Add(Me.DungeonLabel2)
        Me.flpInstallers.Controls.Add(Me.HopeRichTextBox3)
        Me.flpInstallers.Controls.Add(Me.llUpgradeExe)
        Me.flpInstallers.Controls.Add(Me.llFullInstallExe)
        Me.flpInstallers.Controls.Add(Me.llZippedFullInstallExe)
        Me.flpInstallers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpInstallers.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpInstallers.Location = New System.Drawing.Point(0, 0)
        Me.flpInstallers.Name = "flpInstallers"
        Me.flpInstallers.Size = New System.Drawing.Size(458, 197)
        Me.flpInstallers.TabIndex = 0
        '
        'DungeonLabel2
        '
        Me.DungeonLabel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel2.AutoSize = True
        Me.DungeonLabel2.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel2.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel2.Location = New System.Drawing.Point(194, 0)
        Me.DungeonLabel2.Name = "DungeonLabel2"
        Me.DungeonLabel2.Size = New System.Drawing.Size(69, 20)
        Me.DungeonLabel2.TabIndex = 2
        Me.DungeonLabel2.Text = "Installers"
        '
        'llUpgradeExe
        '
        Me.llUpgradeExe.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.llUpgradeExe.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.llUpgradeExe.AutoSize = True
        Me.llUpgradeExe.BackColor = System.Drawing.Color.Transparent
        Me.llUpgradeExe.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.llUpgradeExe.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.llUpgradeExe.LinkColor = System.Drawing.Color.Blue
        Me.llUpgradeExe.Location = New System.Drawing.Point(101, 115)
        Me.llUpgradeExe.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.llUpgradeExe.Name = "llUpgradeExe"
        Me.llUpgradeExe.Size = New System.Drawing.Size(256, 20)
        Me.llUpgradeExe.TabIndex = 2
        Me.llUpgradeExe.TabStop = True
        Me.llUpgradeExe.Text = "Download and run the UPGRADE EXE"
        Me.llUpgradeExe.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(70, Byte), Integer))
        '
        'llFullInstallExe
        '
        Me.llFullInstallExe.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.llFullInstallExe.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.llFullInstallExe.AutoSize = True
        Me.llFullInstallExe.BackColor = System.Drawing.Color.Transparent
        Me.llFullInstallExe.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.llFullInstallExe.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.llFullInstallExe.LinkColor = System.Drawing.Color.Blue
        Me.llFullInstallExe.Location = New System.Drawing.Point(89, 138)
        Me.llFullInstallExe.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.llFullInstallExe.Name = "llFullInstallExe"
        Me.llFullInstallExe.Size = New System.Drawing.Size(279, 20)
        Me.llFullInstallExe.TabIndex = 3
        Me.llFullInstallExe.TabStop = True
        Me.llFullInstallExe.Text = "Download and run the FULL INSTALL EXE"
        Me.llFullInstallExe.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(70, Byte), Integer))
        '
        'llZippedFullInstallExe
        '
        Me.llZippedFullInstallExe.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.llZippedFullInstallExe.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.llZippedFullInstallExe.AutoSize = True
        Me.llZippedFullInstallExe.BackColor = System.Drawing.Color.Transparent
        Me.llZippedFullInstallExe.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.llZippedFullInstallExe.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.llZippedFullInstallExe.LinkColor = System.Drawing.Color.Blue
        Me.llZippedFullInstallExe.Location = New System.Drawing.Point(51, 161)
        Me.llZippedFullInstallExe.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.llZippedFullInstallExe.Name = "llZippedFullInstallExe"
        Me.llZippedFullInstallExe.Size = New System.Drawing.Size(356, 20)
        Me.llZippedFullInstallExe.TabIndex = 4
        Me.llZippedFullInstallExe.TabStop = True
        Me.llZippedFullInstallExe.Text = "Download a zipped version of the FULL INSTALL EXE"
        Me.llZippedFullInstallExe.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(70, Byte), Integer))
        '
        'pnlUpdater
        '
        Me.pnlUpdater.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlUpdater.Controls.Add(Me.flpUpdaterApp)
        Me.pnlUpdater.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlUpdater.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.pnlUpdater.ForeColor = System.Drawing.Color.White
        Me.pnlUpdater.Location = New System.Drawing.Point(3, 3)
        Me.pnlUpdater.Name = "pnlUpdater"
        Me.pnlUpdater.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlUpdater.ShowText = True
        Me.pnlUpdater.Size = New System.Drawing.Size(458, 167)
        Me.pnlUpdater.TabIndex = 9
        '
        'flpUpdaterApp
        '
        Me.flpUpdaterApp.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.flpUpdaterApp.Controls.Add(Me.DungeonLabel4)
        Me.flpUpdaterApp.Controls.Add(Me.HopeRichTextBox1)
        Me.flpUpdaterApp.Controls.Add(Me.llAppUpdaterDownload)
        Me.flpUpdaterApp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpUpdaterApp.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpUpdaterApp.Location = New System.Drawing.Point(0, 0)
        Me.flpUpdaterApp.Name = "flpUpdaterApp"
        Me.flpUpdaterApp.Size = New System.Drawing.Size(458, 167)
        Me.flpUpdaterApp.TabIndex = 0
        '
        'DungeonLabel4
        '
        Me.DungeonLabel4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel4.AutoSize = True
        Me.DungeonLabel4.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel4.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel4.Location = New System.Drawing.Point(118, 0)
        Me.DungeonLabel4.Name = "DungeonLabel4"
        Me.DungeonLabel4.Size = New System.Drawing.Size(222, 20)
        Me.DungeonLabel4.TabIndex = 3
        Me.DungeonLabel4.Text = "!NEW! - Silkworm Updater App"
        '
        'HopeRichTextBox1
        '
        Me.HopeRichTextBox1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.HopeRichTextBox1.Enabled = False
        Me.HopeRichTextBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.HopeRichTextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.HopeRichTextBox1.Hint = ""
        Me.HopeRichTextBox1.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HopeRichTextBox1.Location = New System.Drawing.Point(3, 23)
        Me.HopeRichTextBox1.MaxLength = 32767
        Me.HopeRichTextBox1.Multiline = True
        Me.HopeRichTextBox1.Name = "HopeRichTextBox1"
        Me.HopeRichTextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.HopeRichTextBox1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.HopeRichTextBox1.SelectedText = ""
        Me.HopeRichTextBox1.SelectionLength = 0
        Me.HopeRichTextBox1.SelectionStart = 0
        Me.HopeRichTextBox1.Size = New System.Drawing.Size(452, 96)
        Me.HopeRichTextBox1.TabIndex = 0
        Me.HopeRichTextBox1.TabStop = False
        Me.HopeRichTextBox1.Text = "This new UPDATER is all you need, no more messing about with Installers! Choose t" &
    "his option above all others!  This can also update Portables automatically, no m" &
    "ore DIY."
        Me.HopeRichTextBox1.UseSystemPasswordChar = False
        '
        'llAppUpdaterDownload
        '
        Me.llAppUpdaterDownload.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.llAppUpdaterDownload.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.llAppUpdaterDownload.AutoSize = True
        Me.llAppUpdaterDownload.BackColor = System.Drawing.Color.Transparent
        Me.llAppUpdaterDownload.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.llAppUpdaterDownload.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.llAppUpdaterDownload.LinkColor = System.Drawing.Color.Blue
        Me.llAppUpdaterDownload.Location = New System.Drawing.Point(39, 125)
        Me.llAppUpdaterDownload.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.llAppUpdaterDownload.Name = "llAppUpdaterDownload"
        Me.llAppUpdaterDownload.Size = New System.Drawing.Size(380, 30)
        Me.llAppUpdaterDownload.TabIndex = 10
        Me.llAppUpdaterDownload.TabStop = True
        Me.llAppUpdaterDownload.Text = "Download the SILKWORM Updater App"
        Me.llAppUpdaterDownload.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(70, Byte), Integer))
        '
        'LostPanel3
        '
        Me.LostPanel3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LostPanel3.Controls.Add(Me.flpDIY)
        Me.LostPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LostPanel3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.LostPanel3.ForeColor = System.Drawing.Color.White
        Me.LostPanel3.Location = New System.Drawing.Point(467, 3)
        Me.LostPanel3.Name = "LostPanel3"
        Me.LostPanel3.Padding = New System.Windows.Forms.Padding(5)
        Me.LostPanel3.ShowText = True
        Me.LostPanel3.Size = New System.Drawing.Size(452, 167)
        Me.LostPanel3.TabIndex = 8
        '
        'flpDIY
        '
        Me.flpDIY.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.flpDIY.Controls.Add(Me.DungeonLabel3)
        Me.flpDIY.Controls.Add(Me.HopeRichTextBox2)
        Me.flpDIY.Controls.Add(Me.llUpgradeZip)
        Me.flpDIY.Controls.Add(Me.llPortableZip)
        Me.flpDIY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpDIY.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpDIY.Location = New System.Drawing.Point(0, 0)
        Me.flpDIY.Name = "flpDIY"
        Me.flpDIY.Size = New System.Drawing.Size(452, 167)
        Me.flpDIY.TabIndex = 0
        '
        'DungeonLabel3
        '
        Me.DungeonLabel3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel3.AutoSize = True
        Me.DungeonLabel3.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel3.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel3.Location = New System.Drawing.Point(145, 0)
        Me.DungeonLabel3.Name = "DungeonLabel3"
        Me.DungeonLabel3.Size = New System.Drawing.Size(161, 20)
        Me.DungeonLabel3.TabIndex = 3
        Me.DungeonLabel3.Text = "DIY / Portable Options"
        '
        'llUpgradeZip
        '
        Me.llUpgradeZip.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.llUpgradeZip.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.llUpgradeZip.AutoSize = True
        Me.llUpgradeZip.BackColor = System.Drawing.Color.Transparent
        Me.llUpgradeZip.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.llUpgradeZip.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.llUpgradeZip.LinkColor = System.Drawing.Color.Blue
        Me.llUpgradeZip.Location = New System.Drawing.Point(98, 122)
        Me.llUpgradeZip.Name = "llUpgradeZip"
        Me.llUpgradeZip.Size = New System.Drawing.Size(256, 20)
        Me.llUpgradeZip.TabIndex = 5
        Me.llUpgradeZip.TabStop = True
        Me.llUpgradeZip.Text = "Download the Portable UPGRADE zip"
        Me.llUpgradeZip.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(70, Byte), Integer))
        '
        'llPortableZip
        '
        Me.llPortableZip.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.llPortableZip.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.llPortableZip.AutoSize = True
        Me.llPortableZip.BackColor = System.Drawing.Color.Transparent
        Me.llPortableZip.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.llPortableZip.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.llPortableZip.LinkColor = System.Drawing.Color.Blue
        Me.llPortableZip.Location = New System.Drawing.Point(115, 145)
        Me.llPortableZip.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.llPortableZip.Name = "llPortableZip"
        Me.llPortableZip.Size = New System.Drawing.Size(221, 20)
        Me.llPortableZip.TabIndex = 6
        Me.llPortableZip.TabStop = True
        Me.llPortableZip.Text = "Download the Portable FULL zip"
        Me.llPortableZip.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(70, Byte), Integer))
        '
        'LostPanel1
        '
        Me.LostPanel1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LostPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LostPanel1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.LostPanel1.ForeColor = System.Drawing.Color.White
        Me.LostPanel1.Location = New System.Drawing.Point(467, 176)
        Me.LostPanel1.Name = "LostPanel1"
        Me.LostPanel1.Padding = New System.Windows.Forms.Padding(5)
        Me.LostPanel1.ShowText = True
        Me.LostPanel1.Size = New System.Drawing.Size(452, 197)
        Me.LostPanel1.TabIndex = 10
        '
        'btnClose
        '
        Me.btnClose.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnClose.ButtonType = ReaLTaiizor.Util.HopeButtonType.Success
        Me.btnClose.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnClose.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnClose.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnClose.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnClose.Location = New System.Drawing.Point(3, 427)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClose.Size = New System.Drawing.Size(119, 40)
        Me.btnClose.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        Me.btnClose.TextColor = System.Drawing.Color.White
        Me.btnClose.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'FolderBrowserDialog
        '
        Me.FolderBrowserDialog.RootFolder = System.Environment.SpecialFolder.CommonDocuments
        '
        'HopeRichTextBox2
        '
        Me.HopeRichTextBox2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.HopeRichTextBox2.Enabled = False
        Me.HopeRichTextBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.HopeRichTextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.HopeRichTextBox2.Hint = ""
        Me.HopeRichTextBox2.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HopeRichTextBox2.Location = New System.Drawing.Point(3, 23)
        Me.HopeRichTextBox2.MaxLength = 32767
        Me.HopeRichTextBox2.Multiline = True
        Me.HopeRichTextBox2.Name = "HopeRichTextBox2"
        Me.HopeRichTextBox2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.HopeRichTextBox2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.HopeRichTextBox2.SelectedText = ""
        Me.HopeRichTextBox2.SelectionLength = 0
        Me.HopeRichTextBox2.SelectionStart = 0
        Me.HopeRichTextBox2.Size = New System.Drawing.Size(446, 96)
        Me.HopeRichTextBox2.TabIndex = 7
        Me.HopeRichTextBox2.TabStop = False
        Me.HopeRichTextBox2.Text = "These are ZIP files which can be unzipped to a place of your choosing and runnabl" &
    "e immediately.  If the Upgrade option is available just unzip that over your exi" &
    "sting install."
        Me.HopeRichTextBox2.UseSystemPasswordChar = False
        '
        'HopeRichTextBox3
        '
        Me.HopeRichTextBox3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.HopeRichTextBox3.Enabled = False
        Me.HopeRichTextBox3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.HopeRichTextBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.HopeRichTextBox3.Hint = ""
        Me.HopeRichTextBox3.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HopeRichTextBox3.Location = New System.Drawing.Point(3, 23)
        Me.HopeRichTextBox3.MaxLength = 32767
        Me.HopeRichTextBox3.Multiline = True
        Me.HopeRichTextBox3.Name = "HopeRichTextBox3"
        Me.HopeRichTextBox3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.HopeRichTextBox3.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.HopeRichTextBox3.SelectedText = ""
        Me.HopeRichTextBox3.SelectionLength = 0
        Me.HopeRichTextBox3.SelectionStart = 0
        Me.HopeRichTextBox3.Size = New System.Drawing.Size(452, 86)
        Me.HopeRichTextBox3.TabIndex = 5
        Me.HopeRichTextBox3.TabStop = False
        Me.HopeRichTextBox3.Text = "These classic installers are standard Windows install packages.  If the UPGRADE o" &
    "ption is available to select then you only need that, not the FULL INSTALL."
        Me.HopeRichTextBox3.UseSystemPasswordChar = False
        '
        'appupdater
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(1067, 520)
        Me.Controls.Add(Me.tlpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "appupdater"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "App Updater"
        Me.tlpMain.ResumeLayout(False)
        Me.flpMainTopDown.ResumeLayout(False)
        Me.flpMainTopDown.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.LostPanel2.ResumeLayout(False)
        Me.flpInstallers.ResumeLayout(False)
        Me.flpInstallers.PerformLayout()
        Me.pnlUpdater.ResumeLayout(False)
        Me.flpUpdaterApp.ResumeLayout(False)
        Me.flpUpdaterApp.PerformLayout()
        Me.LostPanel3.ResumeLayout(False)
        Me.flpDIY.ResumeLayout(False)
        Me.flpDIY.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents flpMainTopDown As FlowLayoutPanel
    Friend WithEvents DungeonLabel1 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents llPortableZip As ReaLTaiizor.Controls.DungeonLinkLabel
    Friend WithEvents llUpgradeZip As ReaLTaiizor.Controls.DungeonLinkLabel
    Friend WithEvents DungeonLabel3 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents llUpgradeExe As ReaLTaiizor.Controls.DungeonLinkLabel
    Friend WithEvents llFullInstallExe As ReaLTaiizor.Controls.DungeonLinkLabel
    Friend WithEvents llZippedFullInstallExe As ReaLTaiizor.Controls.DungeonLinkLabel
    Friend WithEvents btnClose As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents FolderBrowserDialog As FolderBrowserDialog
    Friend WithEvents LostPanel2 As ReaLTaiizor.Controls.LostPanel
    Friend WithEvents flpInstallers As FlowLayoutPanel
    Friend WithEvents DungeonLabel2 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents LostPanel3 As ReaLTaiizor.Controls.LostPanel
    Friend WithEvents flpDIY As FlowLayoutPanel
    Friend WithEvents pnlUpdater As ReaLTaiizor.Controls.LostPanel
    Friend WithEvents flpUpdaterApp As FlowLayoutPanel
    Friend WithEvents DungeonLabel4 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents llAppUpdaterDownload As ReaLTaiizor.Controls.DungeonLinkLabel
    Friend WithEvents LostPanel1 As ReaLTaiizor.Controls.LostPanel
    Friend WithEvents HopeRichTextBox1 As ReaLTaiizor.Controls.HopeRichTextBox
    Friend WithEvents HopeRichTextBox2 As ReaLTaiizor.Controls.HopeRichTextBox
    Friend WithEvents HopeRichTextBox3 As ReaLTaiizor.Controls.HopeRichTextBox
End Class
