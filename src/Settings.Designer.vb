<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.ttClearSearch = New System.Windows.Forms.ToolTip(Me.components)
        Me.DungeonLabel7 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.lblUseSecure = New ReaLTaiizor.Controls.DungeonLabel()
        Me.ttSubWarning = New System.Windows.Forms.ToolTip(Me.components)
        Me.pbSubWarn = New System.Windows.Forms.PictureBox()
        Me.ttCredentials = New System.Windows.Forms.ToolTip(Me.components)
        Me.DungeonLabel1 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.ttRecordingFolder = New System.Windows.Forms.ToolTip(Me.components)
        Me.DungeonLabel6 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.flpMainTopDown = New System.Windows.Forms.FlowLayoutPanel()
        Me.flpCredentialsLeftRight = New System.Windows.Forms.FlowLayoutPanel()
        Me.tlpLoginDetails = New System.Windows.Forms.TableLayoutPanel()
        Me.DungeonLabel2 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.tbUsername = New ReaLTaiizor.Controls.DungeonTextBox()
        Me.DungeonLabel3 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.tbPassword = New ReaLTaiizor.Controls.DungeonTextBox()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnValidateSub = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnShowPassword = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.MaterialDivider1 = New ReaLTaiizor.Controls.MaterialDivider()
        Me.flpActiveConnTopDown = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel4 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.tbActiveConnections = New ReaLTaiizor.Controls.DungeonTextBox()
        Me.DungeonLabel5 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.tbMaxConnections = New ReaLTaiizor.Controls.DungeonTextBox()
        Me.lblExpiry = New ReaLTaiizor.Controls.DungeonLabel()
        Me.flpExpiryAndLogoLeftRight = New System.Windows.Forms.FlowLayoutPanel()
        Me.tbExpiryDate = New ReaLTaiizor.Controls.DungeonTextBox()
        Me.lblSubDaysRemaining = New ReaLTaiizor.Controls.DungeonLabel()
        Me.flpOptionsTopDown = New System.Windows.Forms.FlowLayoutPanel()
        Me.flpOptionsLeftRight = New System.Windows.Forms.FlowLayoutPanel()
        Me.tlpMiscSettings = New System.Windows.Forms.TableLayoutPanel()
        Me.flpAspect = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel8 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.cbAspectRatio = New ReaLTaiizor.Controls.HopeComboBox()
        Me.flpClearSearch = New System.Windows.Forms.FlowLayoutPanel()
        Me.swcClearSearch = New ReaLTaiizor.Controls.HopeSwitch()
        Me.swcUseSecure = New ReaLTaiizor.Controls.HopeSwitch()
        Me.flpRecordOptionsTopDown = New System.Windows.Forms.FlowLayoutPanel()
        Me.flpRecordLeftRight = New System.Windows.Forms.FlowLayoutPanel()
        Me.tbRecordingFolder = New ReaLTaiizor.Controls.DungeonTextBox()
        Me.btnSelectRecordingFolder = New ReaLTaiizor.Controls.HopeButton()
        Me.lblFreeSpace = New ReaLTaiizor.Controls.DungeonLabel()
        Me.flpToggleLeftRight = New System.Windows.Forms.FlowLayoutPanel()
        Me.flpRecordingTypeTopDown = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel9 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.flpRecordingTypeLeftRight = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel10 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.swcRecordingType = New ReaLTaiizor.Controls.HopeSwitch()
        Me.DungeonLabel11 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.flpStreamTypeTopDown = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblStreamType = New ReaLTaiizor.Controls.DungeonLabel()
        Me.flpStreamTypeLeftRight = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel12 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.swcStreamType = New ReaLTaiizor.Controls.HopeSwitch()
        Me.DungeonLabel13 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.lblTSAdvice = New ReaLTaiizor.Controls.DungeonLabel()
        Me.flpButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnClose = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnDiagnostics = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.llUpdateAvailable = New ReaLTaiizor.Controls.DungeonLinkLabel()
        CType(Me.pbSubWarn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpMain.SuspendLayout()
        Me.flpMainTopDown.SuspendLayout()
        Me.flpCredentialsLeftRight.SuspendLayout()
        Me.tlpLoginDetails.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.flpActiveConnTopDown.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.flpExpiryAndLogoLeftRight.SuspendLayout()
        Me.flpOptionsTopDown.SuspendLayout()
        Me.flpOptionsLeftRight.SuspendLayout()
        Me.tlpMiscSettings.SuspendLayout()
        Me.flpAspect.SuspendLayout()
        Me.flpClearSearch.SuspendLayout()
        Me.flpRecordOptionsTopDown.SuspendLayout()
        Me.flpRecordLeftRight.SuspendLayout()
        Me.flpToggleLeftRight.SuspendLayout()
        Me.flpRecordingTypeTopDown.SuspendLayout()
        Me.flpRecordingTypeLeftRight.SuspendLayout()
        Me.flpStreamTypeTopDown.SuspendLayout()
        Me.flpStreamTypeLeftRight.SuspendLayout()
        Me.flpButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'ttClearSearch
        '
        Me.ttClearSearch.IsBalloon = True
        '
        'DungeonLabel7
        '
        Me.DungeonLabel7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.DungeonLabel7.AutoSize = True
        Me.DungeonLabel7.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel7.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel7.Location = New System.Drawing.Point(3, 0)
        Me.DungeonLabel7.Name = "DungeonLabel7"
        Me.DungeonLabel7.Size = New System.Drawing.Size(94, 20)
        Me.DungeonLabel7.TabIndex = 13
        Me.DungeonLabel7.Text = "Clear Search"
        Me.ttClearSearch.SetToolTip(Me.DungeonLabel7, "Clear the search criteria each time?")
        '
        'lblUseSecure
        '
        Me.lblUseSecure.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUseSecure.AutoSize = True
        Me.lblUseSecure.BackColor = System.Drawing.Color.Transparent
        Me.lblUseSecure.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblUseSecure.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblUseSecure.Location = New System.Drawing.Point(3, 45)
        Me.lblUseSecure.Name = "lblUseSecure"
        Me.lblUseSecure.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.lblUseSecure.Size = New System.Drawing.Size(154, 27)
        Me.lblUseSecure.TabIndex = 14
        Me.lblUseSecure.Text = "Use Secure? (HTTPS)"
        Me.ttClearSearch.SetToolTip(Me.lblUseSecure, "Use Secure HTTPS or Insecure HTTP")
        '
        'ttSubWarning
        '
        Me.ttSubWarning.IsBalloon = True
        '
        'pbSubWarn
        '
        Me.pbSubWarn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbSubWarn.Image = Global.ValvaTro.My.Resources.Resources.sub_warning
        Me.pbSubWarn.Location = New System.Drawing.Point(177, 3)
        Me.pbSubWarn.Name = "pbSubWarn"
        Me.pbSubWarn.Size = New System.Drawing.Size(32, 32)
        Me.pbSubWarn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbSubWarn.TabIndex = 20
        Me.pbSubWarn.TabStop = False
        Me.ttSubWarning.SetToolTip(Me.pbSubWarn, "Your Sub expires soon!")
        Me.pbSubWarn.Visible = False
        '
        'ttCredentials
        '
        Me.ttCredentials.IsBalloon = True
        '
        'DungeonLabel1
        '
        Me.DungeonLabel1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.DungeonLabel1.AutoSize = True
        Me.DungeonLabel1.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel1.Location = New System.Drawing.Point(6, 3)
        Me.DungeonLabel1.Margin = New System.Windows.Forms.Padding(6, 3, 3, 0)
        Me.DungeonLabel1.Name = "DungeonLabel1"
        Me.DungeonLabel1.Size = New System.Drawing.Size(117, 20)
        Me.DungeonLabel1.TabIndex = 3
        Me.DungeonLabel1.Text = "Sub Credentials"
        Me.ttCredentials.SetToolTip(Me.DungeonLabel1, "Your Username and Password")
        '
        'ttRecordingFolder
        '
        Me.ttRecordingFolder.IsBalloon = True
        '
        'DungeonLabel6
        '
        Me.DungeonLabel6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.DungeonLabel6.AutoSize = True
        Me.DungeonLabel6.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel6.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel6.Location = New System.Drawing.Point(3, 0)
        Me.DungeonLabel6.Name = "DungeonLabel6"
        Me.DungeonLabel6.Size = New System.Drawing.Size(128, 20)
        Me.DungeonLabel6.TabIndex = 13
        Me.DungeonLabel6.Text = "Recording Folder"
        Me.ttRecordingFolder.SetToolTip(Me.DungeonLabel6, "Select where to store Recordings")
        '
        'FolderBrowser
        '
        Me.FolderBrowser.Description = "Select Recording Folder"
        Me.FolderBrowser.RootFolder = System.Environment.SpecialFolder.MyDocuments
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
        Me.tlpMain.Size = New System.Drawing.Size(748, 530)
        Me.tlpMain.TabIndex = 0
        '
        'flpMainTopDown
        '
        Me.flpMainTopDown.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.flpMainTopDown.Controls.Add(Me.DungeonLabel1)
        Me.flpMainTopDown.Controls.Add(Me.flpCredentialsLeftRight)
        Me.flpMainTopDown.Controls.Add(Me.flpOptionsTopDown)
        Me.flpMainTopDown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpMainTopDown.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpMainTopDown.Location = New System.Drawing.Point(23, 23)
        Me.flpMainTopDown.Name = "flpMainTopDown"
        Me.flpMainTopDown.Size = New System.Drawing.Size(702, 484)
        Me.flpMainTopDown.TabIndex = 0
        '
        'flpCredentialsLeftRight
        '
        Me.flpCredentialsLeftRight.Controls.Add(Me.tlpLoginDetails)
        Me.flpCredentialsLeftRight.Controls.Add(Me.MaterialDivider1)
        Me.flpCredentialsLeftRight.Controls.Add(Me.flpActiveConnTopDown)
        Me.flpCredentialsLeftRight.Location = New System.Drawing.Point(3, 26)
        Me.flpCredentialsLeftRight.Name = "flpCredentialsLeftRight"
        Me.flpCredentialsLeftRight.Size = New System.Drawing.Size(688, 163)
        Me.flpCredentialsLeftRight.TabIndex = 4
        '
        'tlpLoginDetails
        '
        Me.tlpLoginDetails.ColumnCount = 2
        Me.tlpLoginDetails.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpLoginDetails.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpLoginDetails.Controls.Add(Me.DungeonLabel2, 0, 0)
        Me.tlpLoginDetails.Controls.Add(Me.tbUsername, 1, 0)
        Me.tlpLoginDetails.Controls.Add(Me.DungeonLabel3, 0, 1)
        Me.tlpLoginDetails.Controls.Add(Me.tbPassword, 1, 1)
        Me.tlpLoginDetails.Controls.Add(Me.FlowLayoutPanel2, 1, 2)
        Me.tlpLoginDetails.Location = New System.Drawing.Point(3, 6)
        Me.tlpLoginDetails.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.tlpLoginDetails.Name = "tlpLoginDetails"
        Me.tlpLoginDetails.RowCount = 3
        Me.tlpLoginDetails.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLoginDetails.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 37.89474!))
        Me.tlpLoginDetails.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 62.10526!))
        Me.tlpLoginDetails.Size = New System.Drawing.Size(356, 120)
        Me.tlpLoginDetails.TabIndex = 21
        '
        'DungeonLabel2
        '
        Me.DungeonLabel2.AutoSize = True
        Me.DungeonLabel2.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel2.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel2.Location = New System.Drawing.Point(3, 0)
        Me.DungeonLabel2.Name = "DungeonLabel2"
        Me.DungeonLabel2.Size = New System.Drawing.Size(75, 20)
        Me.DungeonLabel2.TabIndex = 0
        Me.DungeonLabel2.Text = "Username"
        '
        'tbUsername
        '
        Me.tbUsername.BackColor = System.Drawing.Color.Transparent
        Me.tbUsername.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tbUsername.EdgeColor = System.Drawing.Color.White
        Me.tbUsername.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.tbUsername.ForeColor = System.Drawing.Color.DimGray
        Me.tbUsername.Location = New System.Drawing.Point(84, 3)
        Me.tbUsername.MaxLength = 100
        Me.tbUsername.Multiline = False
        Me.tbUsername.Name = "tbUsername"
        Me.tbUsername.ReadOnly = False
        Me.tbUsername.Size = New System.Drawing.Size(269, 30)
        Me.tbUsername.TabIndex = 1
        Me.tbUsername.TabStop = False
        Me.tbUsername.TextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.tbUsername.UseSystemPasswordChar = False
        '
        'DungeonLabel3
        '
        Me.DungeonLabel3.AutoSize = True
        Me.DungeonLabel3.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel3.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel3.Location = New System.Drawing.Point(3, 36)
        Me.DungeonLabel3.Name = "DungeonLabel3"
        Me.DungeonLabel3.Size = New System.Drawing.Size(70, 20)
        Me.DungeonLabel3.TabIndex = 0
        Me.DungeonLabel3.Text = "Password"
        '
        'tbPassword
        '
        Me.tbPassword.BackColor = System.Drawing.Color.Transparent
        Me.tbPassword.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tbPassword.EdgeColor = System.Drawing.Color.White
        Me.tbPassword.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.tbPassword.ForeColor = System.Drawing.Color.DimGray
        Me.tbPassword.Location = New System.Drawing.Point(84, 39)
        Me.tbPassword.MaxLength = 50
        Me.tbPassword.Multiline = False
        Me.tbPassword.Name = "tbPassword"
        Me.tbPassword.ReadOnly = False
        Me.tbPassword.Size = New System.Drawing.Size(269, 30)
        Me.tbPassword.TabIndex = 2
        Me.tbPassword.TextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.tbPassword.UseSystemPasswordChar = True
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.AutoSize = True
        Me.FlowLayoutPanel2.Controls.Add(Me.btnValidateSub)
        Me.FlowLayoutPanel2.Controls.Add(Me.btnShowPassword)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(84, 70)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(269, 47)
        Me.FlowLayoutPanel2.TabIndex = 22
        '
        'btnValidateSub
        '
        Me.btnValidateSub.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnValidateSub.BorderColor = System.Drawing.SystemColors.AppWorkspace
        Me.btnValidateSub.ButtonType = ReaLTaiizor.Util.HopeButtonType.Default
        Me.btnValidateSub.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnValidateSub.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnValidateSub.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnValidateSub.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnValidateSub.InfoColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnValidateSub.Location = New System.Drawing.Point(3, 3)
        Me.btnValidateSub.Name = "btnValidateSub"
        Me.btnValidateSub.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnValidateSub.Size = New System.Drawing.Size(100, 40)
        Me.btnValidateSub.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnValidateSub.TabIndex = 5
        Me.btnValidateSub.Text = "Login"
        Me.btnValidateSub.TextColor = System.Drawing.Color.White
        Me.btnValidateSub.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnShowPassword
        '
        Me.btnShowPassword.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnShowPassword.BorderColor = System.Drawing.SystemColors.AppWorkspace
        Me.btnShowPassword.ButtonType = ReaLTaiizor.Util.HopeButtonType.Default
        Me.btnShowPassword.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnShowPassword.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnShowPassword.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnShowPassword.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnShowPassword.InfoColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnShowPassword.Location = New System.Drawing.Point(109, 3)
        Me.btnShowPassword.Name = "btnShowPassword"
        Me.btnShowPassword.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnShowPassword.Size = New System.Drawing.Size(145, 40)
        Me.btnShowPassword.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnShowPassword.TabIndex = 18
        Me.btnShowPassword.Tag = "S"
        Me.btnShowPassword.Text = "Show Password"
        Me.btnShowPassword.TextColor = System.Drawing.Color.White
        Me.btnShowPassword.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'MaterialDivider1
        '
        Me.MaterialDivider1.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialDivider1.Depth = 0
        Me.MaterialDivider1.Location = New System.Drawing.Point(365, 3)
        Me.MaterialDivider1.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.HOVER
        Me.MaterialDivider1.Name = "MaterialDivider1"
        Me.MaterialDivider1.Size = New System.Drawing.Size(18, 150)
        Me.MaterialDivider1.TabIndex = 22
        Me.MaterialDivider1.Text = "MaterialDivider1"
        '
        'flpActiveConnTopDown
        '
        Me.flpActiveConnTopDown.Controls.Add(Me.DungeonLabel4)
        Me.flpActiveConnTopDown.Controls.Add(Me.FlowLayoutPanel1)
        Me.flpActiveConnTopDown.Controls.Add(Me.lblExpiry)
        Me.flpActiveConnTopDown.Controls.Add(Me.flpExpiryAndLogoLeftRight)
        Me.flpActiveConnTopDown.Controls.Add(Me.lblSubDaysRemaining)
        Me.flpActiveConnTopDown.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpActiveConnTopDown.Location = New System.Drawing.Point(389, 3)
        Me.flpActiveConnTopDown.Name = "flpActiveConnTopDown"
        Me.flpActiveConnTopDown.Size = New System.Drawing.Size(289, 150)
        Me.flpActiveConnTopDown.TabIndex = 23
        '
        'DungeonLabel4
        '
        Me.DungeonLabel4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.DungeonLabel4.AutoSize = True
        Me.DungeonLabel4.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel4.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel4.Location = New System.Drawing.Point(3, 0)
        Me.DungeonLabel4.Name = "DungeonLabel4"
        Me.DungeonLabel4.Size = New System.Drawing.Size(143, 20)
        Me.DungeonLabel4.TabIndex = 12
        Me.DungeonLabel4.Text = "Active Connections"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowLayoutPanel1.Controls.Add(Me.tbActiveConnections)
        Me.FlowLayoutPanel1.Controls.Add(Me.DungeonLabel5)
        Me.FlowLayoutPanel1.Controls.Add(Me.tbMaxConnections)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 23)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(125, 36)
        Me.FlowLayoutPanel1.TabIndex = 11
        '
        'tbActiveConnections
        '
        Me.tbActiveConnections.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbActiveConnections.BackColor = System.Drawing.Color.Transparent
        Me.tbActiveConnections.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tbActiveConnections.EdgeColor = System.Drawing.Color.White
        Me.tbActiveConnections.Enabled = False
        Me.tbActiveConnections.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.tbActiveConnections.ForeColor = System.Drawing.Color.DimGray
        Me.tbActiveConnections.Location = New System.Drawing.Point(3, 3)
        Me.tbActiveConnections.MaxLength = 100
        Me.tbActiveConnections.Multiline = False
        Me.tbActiveConnections.Name = "tbActiveConnections"
        Me.tbActiveConnections.ReadOnly = True
        Me.tbActiveConnections.Size = New System.Drawing.Size(42, 30)
        Me.tbActiveConnections.TabIndex = 4
        Me.tbActiveConnections.TabStop = False
        Me.tbActiveConnections.TextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.tbActiveConnections.UseSystemPasswordChar = False
        '
        'DungeonLabel5
        '
        Me.DungeonLabel5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel5.AutoSize = True
        Me.DungeonLabel5.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel5.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel5.Location = New System.Drawing.Point(51, 8)
        Me.DungeonLabel5.Name = "DungeonLabel5"
        Me.DungeonLabel5.Size = New System.Drawing.Size(23, 20)
        Me.DungeonLabel5.TabIndex = 3
        Me.DungeonLabel5.Text = "of"
        '
        'tbMaxConnections
        '
        Me.tbMaxConnections.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbMaxConnections.BackColor = System.Drawing.Color.Transparent
        Me.tbMaxConnections.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tbMaxConnections.EdgeColor = System.Drawing.Color.White
        Me.tbMaxConnections.Enabled = False
        Me.tbMaxConnections.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.tbMaxConnections.ForeColor = System.Drawing.Color.DimGray
        Me.tbMaxConnections.Location = New System.Drawing.Point(80, 3)
        Me.tbMaxConnections.MaxLength = 100
        Me.tbMaxConnections.Multiline = False
        Me.tbMaxConnections.Name = "tbMaxConnections"
        Me.tbMaxConnections.ReadOnly = True
        Me.tbMaxConnections.Size = New System.Drawing.Size(42, 30)
        Me.tbMaxConnections.TabIndex = 5
        Me.tbMaxConnections.TabStop = False
        Me.tbMaxConnections.TextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.tbMaxConnections.UseSystemPasswordChar = False
        '
        'lblExpiry
        '
        Me.lblExpiry.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblExpiry.AutoSize = True
        Me.lblExpiry.BackColor = System.Drawing.Color.Transparent
        Me.lblExpiry.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblExpiry.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblExpiry.Location = New System.Drawing.Point(3, 62)
        Me.lblExpiry.Name = "lblExpiry"
        Me.lblExpiry.Size = New System.Drawing.Size(90, 20)
        Me.lblExpiry.TabIndex = 13
        Me.lblExpiry.Text = "Expiry Date"
        '
        'flpExpiryAndLogoLeftRight
        '
        Me.flpExpiryAndLogoLeftRight.Controls.Add(Me.tbExpiryDate)
        Me.flpExpiryAndLogoLeftRight.Controls.Add(Me.pbSubWarn)
        Me.flpExpiryAndLogoLeftRight.Location = New System.Drawing.Point(3, 85)
        Me.flpExpiryAndLogoLeftRight.Name = "flpExpiryAndLogoLeftRight"
        Me.flpExpiryAndLogoLeftRight.Size = New System.Drawing.Size(216, 38)
        Me.flpExpiryAndLogoLeftRight.TabIndex = 14
        '
        'tbExpiryDate
        '
        Me.tbExpiryDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbExpiryDate.BackColor = System.Drawing.Color.Transparent
        Me.tbExpiryDate.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tbExpiryDate.EdgeColor = System.Drawing.Color.White
        Me.tbExpiryDate.Enabled = False
        Me.tbExpiryDate.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.tbExpiryDate.ForeColor = System.Drawing.Color.DimGray
        Me.tbExpiryDate.Location = New System.Drawing.Point(3, 4)
        Me.tbExpiryDate.MaxLength = 100
        Me.tbExpiryDate.Multiline = False
        Me.tbExpiryDate.Name = "tbExpiryDate"
        Me.tbExpiryDate.ReadOnly = True
        Me.tbExpiryDate.Size = New System.Drawing.Size(168, 30)
        Me.tbExpiryDate.TabIndex = 14
        Me.tbExpiryDate.TabStop = False
        Me.tbExpiryDate.TextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.tbExpiryDate.UseSystemPasswordChar = False
        '
        'lblSubDaysRemaining
        '
        Me.lblSubDaysRemaining.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSubDaysRemaining.AutoSize = True
        Me.lblSubDaysRemaining.BackColor = System.Drawing.Color.Transparent
        Me.lblSubDaysRemaining.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblSubDaysRemaining.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblSubDaysRemaining.Location = New System.Drawing.Point(6, 126)
        Me.lblSubDaysRemaining.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.lblSubDaysRemaining.Name = "lblSubDaysRemaining"
        Me.lblSubDaysRemaining.Size = New System.Drawing.Size(12, 20)
        Me.lblSubDaysRemaining.TabIndex = 15
        Me.lblSubDaysRemaining.Text = "."
        '
        'flpOptionsTopDown
        '
        Me.flpOptionsTopDown.Controls.Add(Me.flpOptionsLeftRight)
        Me.flpOptionsTopDown.Controls.Add(Me.flpButtons)
        Me.flpOptionsTopDown.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpOptionsTopDown.Location = New System.Drawing.Point(3, 195)
        Me.flpOptionsTopDown.Name = "flpOptionsTopDown"
        Me.flpOptionsTopDown.Size = New System.Drawing.Size(688, 283)
        Me.flpOptionsTopDown.TabIndex = 5
        '
        'flpOptionsLeftRight
        '
        Me.flpOptionsLeftRight.Controls.Add(Me.tlpMiscSettings)
        Me.flpOptionsLeftRight.Controls.Add(Me.flpRecordOptionsTopDown)
        Me.flpOptionsLeftRight.Location = New System.Drawing.Point(3, 3)
        Me.flpOptionsLeftRight.Name = "flpOptionsLeftRight"
        Me.flpOptionsLeftRight.Size = New System.Drawing.Size(675, 214)
        Me.flpOptionsLeftRight.TabIndex = 0
        '
        'tlpMiscSettings
        '
        Me.tlpMiscSettings.ColumnCount = 1
        Me.tlpMiscSettings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMiscSettings.Controls.Add(Me.flpAspect, 0, 0)
        Me.tlpMiscSettings.Controls.Add(Me.flpClearSearch, 0, 1)
        Me.tlpMiscSettings.Location = New System.Drawing.Point(3, 3)
        Me.tlpMiscSettings.Name = "tlpMiscSettings"
        Me.tlpMiscSettings.RowCount = 2
        Me.tlpMiscSettings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 36.76471!))
        Me.tlpMiscSettings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 63.23529!))
        Me.tlpMiscSettings.Size = New System.Drawing.Size(234, 193)
        Me.tlpMiscSettings.TabIndex = 24
        '
        'flpAspect
        '
        Me.flpAspect.Controls.Add(Me.DungeonLabel8)
        Me.flpAspect.Controls.Add(Me.cbAspectRatio)
        Me.flpAspect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpAspect.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpAspect.Location = New System.Drawing.Point(3, 3)
        Me.flpAspect.Name = "flpAspect"
        Me.flpAspect.Size = New System.Drawing.Size(228, 64)
        Me.flpAspect.TabIndex = 0
        '
        'DungeonLabel8
        '
        Me.DungeonLabel8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel8.AutoSize = True
        Me.DungeonLabel8.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel8.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel8.Location = New System.Drawing.Point(31, 0)
        Me.DungeonLabel8.Name = "DungeonLabel8"
        Me.DungeonLabel8.Size = New System.Drawing.Size(154, 20)
        Me.DungeonLabel8.TabIndex = 17
        Me.DungeonLabel8.Text = "Default Aspect Ratio"
        '
        'cbAspectRatio
        '
        Me.cbAspectRatio.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbAspectRatio.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbAspectRatio.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbAspectRatio.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.cbAspectRatio.FormattingEnabled = True
        Me.cbAspectRatio.ItemHeight = 30
        Me.cbAspectRatio.Items.AddRange(New Object() {"Default", "Fill", "Best Fit", "16:9", "4:3"})
        Me.cbAspectRatio.Location = New System.Drawing.Point(10, 23)
        Me.cbAspectRatio.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.cbAspectRatio.Name = "cbAspectRatio"
        Me.cbAspectRatio.Size = New System.Drawing.Size(203, 36)
        Me.cbAspectRatio.TabIndex = 16
        Me.cbAspectRatio.TabStop = False
        '
        'flpClearSearch
        '
        Me.flpClearSearch.Controls.Add(Me.DungeonLabel7)
        Me.flpClearSearch.Controls.Add(Me.swcClearSearch)
        Me.flpClearSearch.Controls.Add(Me.lblUseSecure)
        Me.flpClearSearch.Controls.Add(Me.swcUseSecure)
        Me.flpClearSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpClearSearch.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpClearSearch.Location = New System.Drawing.Point(3, 73)
        Me.flpClearSearch.Name = "flpClearSearch"
        Me.flpClearSearch.Size = New System.Drawing.Size(228, 117)
        Me.flpClearSearch.TabIndex = 1
        '
        'swcClearSearch
        '
        Me.swcClearSearch.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.swcClearSearch.AutoSize = True
        Me.swcClearSearch.BaseColor = System.Drawing.Color.White
        Me.swcClearSearch.BaseOffColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.swcClearSearch.BaseOnColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.swcClearSearch.Location = New System.Drawing.Point(38, 23)
        Me.swcClearSearch.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.swcClearSearch.Name = "swcClearSearch"
        Me.swcClearSearch.Size = New System.Drawing.Size(40, 20)
        Me.swcClearSearch.TabIndex = 2
        Me.swcClearSearch.Text = "Clear Search"
        Me.swcClearSearch.UseVisualStyleBackColor = True
        '
        'swcUseSecure
        '
        Me.swcUseSecure.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.swcUseSecure.AutoSize = True
        Me.swcUseSecure.BaseColor = System.Drawing.Color.White
        Me.swcUseSecure.BaseOffColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.swcUseSecure.BaseOnColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.swcUseSecure.Location = New System.Drawing.Point(38, 75)
        Me.swcUseSecure.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.swcUseSecure.Name = "swcUseSecure"
        Me.swcUseSecure.Size = New System.Drawing.Size(40, 20)
        Me.swcUseSecure.TabIndex = 15
        Me.swcUseSecure.Text = "Clear Search"
        Me.swcUseSecure.UseVisualStyleBackColor = True
        '
        'flpRecordOptionsTopDown
        '
        Me.flpRecordOptionsTopDown.Controls.Add(Me.DungeonLabel6)
        Me.flpRecordOptionsTopDown.Controls.Add(Me.flpRecordLeftRight)
        Me.flpRecordOptionsTopDown.Controls.Add(Me.lblFreeSpace)
        Me.flpRecordOptionsTopDown.Controls.Add(Me.flpToggleLeftRight)
        Me.flpRecordOptionsTopDown.Controls.Add(Me.lblTSAdvice)
        Me.flpRecordOptionsTopDown.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpRecordOptionsTopDown.Location = New System.Drawing.Point(243, 3)
        Me.flpRecordOptionsTopDown.Name = "flpRecordOptionsTopDown"
        Me.flpRecordOptionsTopDown.Size = New System.Drawing.Size(422, 204)
        Me.flpRecordOptionsTopDown.TabIndex = 25
        '
        'flpRecordLeftRight
        '
        Me.flpRecordLeftRight.Controls.Add(Me.tbRecordingFolder)
        Me.flpRecordLeftRight.Controls.Add(Me.btnSelectRecordingFolder)
        Me.flpRecordLeftRight.Location = New System.Drawing.Point(3, 23)
        Me.flpRecordLeftRight.Name = "flpRecordLeftRight"
        Me.flpRecordLeftRight.Size = New System.Drawing.Size(387, 39)
        Me.flpRecordLeftRight.TabIndex = 14
        '
        'tbRecordingFolder
        '
        Me.tbRecordingFolder.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRecordingFolder.BackColor = System.Drawing.Color.Transparent
        Me.tbRecordingFolder.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tbRecordingFolder.EdgeColor = System.Drawing.Color.White
        Me.tbRecordingFolder.Enabled = False
        Me.tbRecordingFolder.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.tbRecordingFolder.ForeColor = System.Drawing.Color.DimGray
        Me.tbRecordingFolder.Location = New System.Drawing.Point(10, 3)
        Me.tbRecordingFolder.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.tbRecordingFolder.MaxLength = 100
        Me.tbRecordingFolder.Multiline = False
        Me.tbRecordingFolder.Name = "tbRecordingFolder"
        Me.tbRecordingFolder.ReadOnly = False
        Me.tbRecordingFolder.Size = New System.Drawing.Size(331, 30)
        Me.tbRecordingFolder.TabIndex = 13
        Me.tbRecordingFolder.TabStop = False
        Me.tbRecordingFolder.TextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.tbRecordingFolder.UseSystemPasswordChar = False
        '
        'btnSelectRecordingFolder
        '
        Me.btnSelectRecordingFolder.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSelectRecordingFolder.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnSelectRecordingFolder.ButtonType = ReaLTaiizor.Util.HopeButtonType.Info
        Me.btnSelectRecordingFolder.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnSelectRecordingFolder.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSelectRecordingFolder.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnSelectRecordingFolder.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnSelectRecordingFolder.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnSelectRecordingFolder.Location = New System.Drawing.Point(347, 3)
        Me.btnSelectRecordingFolder.Name = "btnSelectRecordingFolder"
        Me.btnSelectRecordingFolder.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSelectRecordingFolder.Size = New System.Drawing.Size(34, 30)
        Me.btnSelectRecordingFolder.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnSelectRecordingFolder.TabIndex = 15
        Me.btnSelectRecordingFolder.Text = "..."
        Me.btnSelectRecordingFolder.TextColor = System.Drawing.Color.White
        Me.btnSelectRecordingFolder.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'lblFreeSpace
        '
        Me.lblFreeSpace.AutoSize = True
        Me.lblFreeSpace.BackColor = System.Drawing.Color.Transparent
        Me.lblFreeSpace.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblFreeSpace.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblFreeSpace.Location = New System.Drawing.Point(3, 65)
        Me.lblFreeSpace.Name = "lblFreeSpace"
        Me.lblFreeSpace.Size = New System.Drawing.Size(12, 20)
        Me.lblFreeSpace.TabIndex = 15
        Me.lblFreeSpace.Text = "."
        '
        'flpToggleLeftRight
        '
        Me.flpToggleLeftRight.Controls.Add(Me.flpRecordingTypeTopDown)
        Me.flpToggleLeftRight.Controls.Add(Me.flpStreamTypeTopDown)
        Me.flpToggleLeftRight.Location = New System.Drawing.Point(3, 88)
        Me.flpToggleLeftRight.Name = "flpToggleLeftRight"
        Me.flpToggleLeftRight.Size = New System.Drawing.Size(387, 72)
        Me.flpToggleLeftRight.TabIndex = 19
        '
        'flpRecordingTypeTopDown
        '
        Me.flpRecordingTypeTopDown.Controls.Add(Me.DungeonLabel9)
        Me.flpRecordingTypeTopDown.Controls.Add(Me.flpRecordingTypeLeftRight)
        Me.flpRecordingTypeTopDown.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpRecordingTypeTopDown.Location = New System.Drawing.Point(3, 3)
        Me.flpRecordingTypeTopDown.Name = "flpRecordingTypeTopDown"
        Me.flpRecordingTypeTopDown.Size = New System.Drawing.Size(146, 69)
        Me.flpRecordingTypeTopDown.TabIndex = 0
        '
        'DungeonLabel9
        '
        Me.DungeonLabel9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.DungeonLabel9.AutoSize = True
        Me.DungeonLabel9.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel9.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel9.Location = New System.Drawing.Point(3, 6)
        Me.DungeonLabel9.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.DungeonLabel9.Name = "DungeonLabel9"
        Me.DungeonLabel9.Size = New System.Drawing.Size(117, 20)
        Me.DungeonLabel9.TabIndex = 20
        Me.DungeonLabel9.Text = "Recording Type"
        '
        'flpRecordingTypeLeftRight
        '
        Me.flpRecordingTypeLeftRight.Controls.Add(Me.DungeonLabel10)
        Me.flpRecordingTypeLeftRight.Controls.Add(Me.swcRecordingType)
        Me.flpRecordingTypeLeftRight.Controls.Add(Me.DungeonLabel11)
        Me.flpRecordingTypeLeftRight.Location = New System.Drawing.Point(3, 29)
        Me.flpRecordingTypeLeftRight.Name = "flpRecordingTypeLeftRight"
        Me.flpRecordingTypeLeftRight.Size = New System.Drawing.Size(134, 23)
        Me.flpRecordingTypeLeftRight.TabIndex = 21
        '
        'DungeonLabel10
        '
        Me.DungeonLabel10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel10.AutoSize = True
        Me.DungeonLabel10.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel10.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel10.Location = New System.Drawing.Point(10, 2)
        Me.DungeonLabel10.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.DungeonLabel10.Name = "DungeonLabel10"
        Me.DungeonLabel10.Size = New System.Drawing.Size(25, 20)
        Me.DungeonLabel10.TabIndex = 15
        Me.DungeonLabel10.Text = "TS"
        '
        'swcRecordingType
        '
        Me.swcRecordingType.AutoSize = True
        Me.swcRecordingType.BaseColor = System.Drawing.Color.White
        Me.swcRecordingType.BaseOffColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.swcRecordingType.BaseOnColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.swcRecordingType.Location = New System.Drawing.Point(41, 3)
        Me.swcRecordingType.Name = "swcRecordingType"
        Me.swcRecordingType.Size = New System.Drawing.Size(40, 20)
        Me.swcRecordingType.TabIndex = 16
        Me.swcRecordingType.Text = "T"
        Me.swcRecordingType.UseVisualStyleBackColor = True
        '
        'DungeonLabel11
        '
        Me.DungeonLabel11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel11.AutoSize = True
        Me.DungeonLabel11.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel11.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel11.Location = New System.Drawing.Point(79, 2)
        Me.DungeonLabel11.Name = "DungeonLabel11"
        Me.DungeonLabel11.Size = New System.Drawing.Size(38, 20)
        Me.DungeonLabel11.TabIndex = 17
        Me.DungeonLabel11.Text = "MP4"
        '
        'flpStreamTypeTopDown
        '
        Me.flpStreamTypeTopDown.Controls.Add(Me.lblStreamType)
        Me.flpStreamTypeTopDown.Controls.Add(Me.flpStreamTypeLeftRight)
        Me.flpStreamTypeTopDown.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpStreamTypeTopDown.Location = New System.Drawing.Point(155, 3)
        Me.flpStreamTypeTopDown.Name = "flpStreamTypeTopDown"
        Me.flpStreamTypeTopDown.Size = New System.Drawing.Size(226, 69)
        Me.flpStreamTypeTopDown.TabIndex = 1
        '
        'lblStreamType
        '
        Me.lblStreamType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblStreamType.AutoSize = True
        Me.lblStreamType.BackColor = System.Drawing.Color.Transparent
        Me.lblStreamType.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblStreamType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblStreamType.Location = New System.Drawing.Point(3, 6)
        Me.lblStreamType.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblStreamType.Name = "lblStreamType"
        Me.lblStreamType.Size = New System.Drawing.Size(96, 20)
        Me.lblStreamType.TabIndex = 22
        Me.lblStreamType.Text = "Stream Type"
        '
        'flpStreamTypeLeftRight
        '
        Me.flpStreamTypeLeftRight.Controls.Add(Me.DungeonLabel12)
        Me.flpStreamTypeLeftRight.Controls.Add(Me.swcStreamType)
        Me.flpStreamTypeLeftRight.Controls.Add(Me.DungeonLabel13)
        Me.flpStreamTypeLeftRight.Location = New System.Drawing.Point(3, 29)
        Me.flpStreamTypeLeftRight.Name = "flpStreamTypeLeftRight"
        Me.flpStreamTypeLeftRight.Size = New System.Drawing.Size(128, 23)
        Me.flpStreamTypeLeftRight.TabIndex = 23
        '
        'DungeonLabel12
        '
        Me.DungeonLabel12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel12.AutoSize = True
        Me.DungeonLabel12.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel12.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel12.Location = New System.Drawing.Point(10, 2)
        Me.DungeonLabel12.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.DungeonLabel12.Name = "DungeonLabel12"
        Me.DungeonLabel12.Size = New System.Drawing.Size(25, 20)
        Me.DungeonLabel12.TabIndex = 16
        Me.DungeonLabel12.Text = "TS"
        '
        'swcStreamType
        '
        Me.swcStreamType.AutoSize = True
        Me.swcStreamType.BaseColor = System.Drawing.Color.White
        Me.swcStreamType.BaseOffColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.swcStreamType.BaseOnColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.swcStreamType.Location = New System.Drawing.Point(41, 3)
        Me.swcStreamType.Name = "swcStreamType"
        Me.swcStreamType.Size = New System.Drawing.Size(40, 20)
        Me.swcStreamType.TabIndex = 17
        Me.swcStreamType.Text = "T"
        Me.swcStreamType.UseVisualStyleBackColor = True
        '
        'DungeonLabel13
        '
        Me.DungeonLabel13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel13.AutoSize = True
        Me.DungeonLabel13.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel13.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel13.Location = New System.Drawing.Point(79, 2)
        Me.DungeonLabel13.Name = "DungeonLabel13"
        Me.DungeonLabel13.Size = New System.Drawing.Size(35, 20)
        Me.DungeonLabel13.TabIndex = 18
        Me.DungeonLabel13.Text = "HLS"
        '
        'lblTSAdvice
        '
        Me.lblTSAdvice.AutoSize = True
        Me.lblTSAdvice.BackColor = System.Drawing.Color.Transparent
        Me.lblTSAdvice.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblTSAdvice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblTSAdvice.Location = New System.Drawing.Point(3, 163)
        Me.lblTSAdvice.Name = "lblTSAdvice"
        Me.lblTSAdvice.Size = New System.Drawing.Size(389, 30)
        Me.lblTSAdvice.TabIndex = 18
        Me.lblTSAdvice.Text = "Note: TS uses far less resources when Recording - HLS is useful for lower speed co" &
    "nnections and can help prevent buffering"
        '
        'flpButtons
        '
        Me.flpButtons.Controls.Add(Me.btnClose)
        Me.flpButtons.Controls.Add(Me.btnDiagnostics)
        Me.flpButtons.Controls.Add(Me.llUpdateAvailable)
        Me.flpButtons.Location = New System.Drawing.Point(3, 223)
        Me.flpButtons.Name = "flpButtons"
        Me.flpButtons.Size = New System.Drawing.Size(675, 49)
        Me.flpButtons.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnClose.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnClose.ButtonType = ReaLTaiizor.Util.HopeButtonType.Default
        Me.btnClose.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnClose.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnClose.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnClose.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnClose.Location = New System.Drawing.Point(3, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClose.Size = New System.Drawing.Size(114, 40)
        Me.btnClose.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        Me.btnClose.TextColor = System.Drawing.Color.White
        Me.btnClose.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnDiagnostics
        '
        Me.btnDiagnostics.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDiagnostics.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnDiagnostics.ButtonType = ReaLTaiizor.Util.HopeButtonType.Default
        Me.btnDiagnostics.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnDiagnostics.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDiagnostics.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnDiagnostics.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnDiagnostics.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnDiagnostics.Location = New System.Drawing.Point(123, 3)
        Me.btnDiagnostics.Name = "btnDiagnostics"
        Me.btnDiagnostics.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDiagnostics.Size = New System.Drawing.Size(164, 40)
        Me.btnDiagnostics.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnDiagnostics.TabIndex = 1
        Me.btnDiagnostics.Text = "Diagnostics"
        Me.btnDiagnostics.TextColor = System.Drawing.Color.White
        Me.btnDiagnostics.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'llUpdateAvailable
        '
        Me.llUpdateAvailable.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.llUpdateAvailable.AutoSize = True
        Me.llUpdateAvailable.BackColor = System.Drawing.Color.Transparent
        Me.llUpdateAvailable.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.llUpdateAvailable.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.llUpdateAvailable.LinkColor = System.Drawing.SystemColors.Highlight
        Me.llUpdateAvailable.Location = New System.Drawing.Point(390, 10)
        Me.llUpdateAvailable.Margin = New System.Windows.Forms.Padding(100, 10, 3, 0)
        Me.llUpdateAvailable.Name = "llUpdateAvailable"
        Me.llUpdateAvailable.Size = New System.Drawing.Size(274, 20)
        Me.llUpdateAvailable.TabIndex = 2
        Me.llUpdateAvailable.TabStop = True
        Me.llUpdateAvailable.Text = "NEW VERSION AVAILABLE - CLICK HERE"
        Me.llUpdateAvailable.Visible = False
        Me.llUpdateAvailable.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(70, Byte), Integer))
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(748, 530)
        Me.Controls.Add(Me.tlpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Settings"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        CType(Me.pbSubWarn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpMain.ResumeLayout(False)
        Me.flpMainTopDown.ResumeLayout(False)
        Me.flpMainTopDown.PerformLayout()
        Me.flpCredentialsLeftRight.ResumeLayout(False)
        Me.tlpLoginDetails.ResumeLayout(False)
        Me.tlpLoginDetails.PerformLayout()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.flpActiveConnTopDown.ResumeLayout(False)
        Me.flpActiveConnTopDown.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.flpExpiryAndLogoLeftRight.ResumeLayout(False)
        Me.flpExpiryAndLogoLeftRight.PerformLayout()
        Me.flpOptionsTopDown.ResumeLayout(False)
        Me.flpOptionsLeftRight.ResumeLayout(False)
        Me.tlpMiscSettings.ResumeLayout(False)
        Me.flpAspect.ResumeLayout(False)
        Me.flpAspect.PerformLayout()
        Me.flpClearSearch.ResumeLayout(False)
        Me.flpClearSearch.PerformLayout()
        Me.flpRecordOptionsTopDown.ResumeLayout(False)
        Me.flpRecordOptionsTopDown.PerformLayout()
        Me.flpRecordLeftRight.ResumeLayout(False)
        Me.flpToggleLeftRight.ResumeLayout(False)
        Me.flpRecordingTypeTopDown.ResumeLayout(False)
        Me.flpRecordingTypeTopDown.PerformLayout()
        Me.flpRecordingTypeLeftRight.ResumeLayout(False)
        Me.flpRecordingTypeLeftRight.PerformLayout()
        Me.flpStreamTypeTopDown.ResumeLayout(False)
        Me.flpStreamTypeTopDown.PerformLayout()
        Me.flpStreamTypeLeftRight.ResumeLayout(False)
        Me.flpStreamTypeLeftRight.PerformLayout()
        Me.flpButtons.ResumeLayout(False)
        Me.flpButtons.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ttClearSearch As ToolTip
    Friend WithEvents ttSubWarning As ToolTip
    Friend WithEvents ttCredentials As ToolTip
    Friend WithEvents ttRecordingFolder As ToolTip
    Friend WithEvents FolderBrowser As FolderBrowserDialog
    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents flpMainTopDown As FlowLayoutPanel
    Friend WithEvents DungeonLabel1 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents flpCredentialsLeftRight As FlowLayoutPanel
    Friend WithEvents tlpLoginDetails As TableLayoutPanel
    Friend WithEvents DungeonLabel2 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents tbUsername As ReaLTaiizor.Controls.DungeonTextBox
    Friend WithEvents DungeonLabel3 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents tbPassword As ReaLTaiizor.Controls.DungeonTextBox
    Friend WithEvents MaterialDivider1 As ReaLTaiizor.Controls.MaterialDivider
    Friend WithEvents flpActiveConnTopDown As FlowLayoutPanel
    Friend WithEvents DungeonLabel4 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents tbActiveConnections As ReaLTaiizor.Controls.DungeonTextBox
    Friend WithEvents DungeonLabel5 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents tbMaxConnections As ReaLTaiizor.Controls.DungeonTextBox
    Friend WithEvents lblExpiry As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents tbExpiryDate As ReaLTaiizor.Controls.DungeonTextBox
    Friend WithEvents flpExpiryAndLogoLeftRight As FlowLayoutPanel
    Friend WithEvents pbSubWarn As PictureBox
    Friend WithEvents lblSubDaysRemaining As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents FlowLayoutPanel2 As FlowLayoutPanel
    Friend WithEvents btnValidateSub As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnShowPassword As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents flpOptionsTopDown As FlowLayoutPanel
    Friend WithEvents flpOptionsLeftRight As FlowLayoutPanel
    Friend WithEvents tlpMiscSettings As TableLayoutPanel
    Friend WithEvents flpAspect As FlowLayoutPanel
    Friend WithEvents DungeonLabel8 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents cbAspectRatio As ReaLTaiizor.Controls.HopeComboBox
    Friend WithEvents flpClearSearch As FlowLayoutPanel
    Friend WithEvents DungeonLabel7 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents swcClearSearch As ReaLTaiizor.Controls.HopeSwitch
    Friend WithEvents flpRecordOptionsTopDown As FlowLayoutPanel
    Friend WithEvents DungeonLabel6 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents flpRecordLeftRight As FlowLayoutPanel
    Friend WithEvents tbRecordingFolder As ReaLTaiizor.Controls.DungeonTextBox
    Friend WithEvents btnSelectRecordingFolder As ReaLTaiizor.Controls.HopeButton
    Friend WithEvents lblFreeSpace As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lblTSAdvice As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents flpToggleLeftRight As FlowLayoutPanel
    Friend WithEvents flpRecordingTypeTopDown As FlowLayoutPanel
    Friend WithEvents DungeonLabel9 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents flpRecordingTypeLeftRight As FlowLayoutPanel
    Friend WithEvents DungeonLabel10 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents swcRecordingType As ReaLTaiizor.Controls.HopeSwitch
    Friend WithEvents DungeonLabel11 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents flpStreamTypeTopDown As FlowLayoutPanel
    Friend WithEvents lblStreamType As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents flpStreamTypeLeftRight As FlowLayoutPanel
    Friend WithEvents DungeonLabel12 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents swcStreamType As ReaLTaiizor.Controls.HopeSwitch
    Friend WithEvents DungeonLabel13 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents flpButtons As FlowLayoutPanel
    Friend WithEvents btnClose As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnDiagnostics As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents llUpdateAvailable As ReaLTaiizor.Controls.DungeonLinkLabel
    Friend WithEvents lblUseSecure As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents swcUseSecure As ReaLTaiizor.Controls.HopeSwitch
End Class
