<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class playersettings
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
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(playersettings))
        Me.tlpMain = New TableLayoutPanel()
        Me.flpMainTopDown = New FlowLayoutPanel()
        Me.TableLayoutPanel1 = New TableLayoutPanel()
        Me.lvAudioTracks = New ReaLTaiizor.Controls.MaterialListView()
        Me.ColumnHeader2 = New ColumnHeader()
        Me.DungeonLabel1 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.cbAspectRatio = New ReaLTaiizor.Controls.HopeComboBox()
        Me.lvSubtitles = New ReaLTaiizor.Controls.MaterialListView()
        Me.ColumnHeader1 = New ColumnHeader()
        Me.DungeonLabel8 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.DungeonLabel2 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.btnClose = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.tlpMain.SuspendLayout()
        Me.flpMainTopDown.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        ' tlpMain
        Me.tlpMain.ColumnCount = 3
        Me.tlpMain.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        Me.tlpMain.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        Me.tlpMain.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        Me.tlpMain.Controls.Add(Me.flpMainTopDown, 1, 1)
        Me.tlpMain.Dock = DockStyle.Fill
        Me.tlpMain.Location = New Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 3
        Me.tlpMain.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        Me.tlpMain.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        Me.tlpMain.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        Me.tlpMain.Size = New Size(687, 425)
        Me.tlpMain.TabIndex = 0
        ' flpMainTopDown
        Me.flpMainTopDown.Controls.Add(Me.TableLayoutPanel1)
        Me.flpMainTopDown.Controls.Add(Me.btnClose)
        Me.flpMainTopDown.Dock = DockStyle.Fill
        Me.flpMainTopDown.FlowDirection = FlowDirection.TopDown
        Me.flpMainTopDown.Location = New Point(23, 23)
        Me.flpMainTopDown.Name = "flpMainTopDown"
        Me.flpMainTopDown.Size = New Size(641, 379)
        Me.flpMainTopDown.TabIndex = 0
        ' TableLayoutPanel1
        Me.TableLayoutPanel1.BackColor = SystemColors.GradientActiveCaption
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.lvAudioTracks, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.DungeonLabel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cbAspectRatio, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lvSubtitles, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.DungeonLabel8, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.DungeonLabel2, 1, 0)
        Me.TableLayoutPanel1.Location = New Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New RowStyle())
        Me.TableLayoutPanel1.Size = New Size(631, 316)
        Me.TableLayoutPanel1.TabIndex = 23
        ' lvAudioTracks
        Me.lvAudioTracks.AutoSizeTable = False
        Me.lvAudioTracks.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        Me.lvAudioTracks.BorderStyle = BorderStyle.None
        Me.lvAudioTracks.Columns.AddRange(New ColumnHeader() {Me.ColumnHeader2})
        Me.lvAudioTracks.Depth = 0
        Me.lvAudioTracks.FullRowSelect = True
        Me.lvAudioTracks.HeaderStyle = ColumnHeaderStyle.None
        Me.lvAudioTracks.Location = New Point(209, 24)
        Me.lvAudioTracks.MinimumSize = New Size(200, 100)
        Me.lvAudioTracks.MouseLocation = New Point(-1, -1)
        Me.lvAudioTracks.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.OUT
        Me.lvAudioTracks.MultiSelect = False
        Me.lvAudioTracks.Name = "lvAudioTracks"
        Me.lvAudioTracks.OwnerDraw = True
        Me.lvAudioTracks.Size = New Size(200, 285)
        Me.lvAudioTracks.Sorting = SortOrder.Ascending
        Me.lvAudioTracks.TabIndex = 21
        Me.lvAudioTracks.UseCompatibleStateImageBehavior = False
        Me.lvAudioTracks.View = View.Details
        ' ColumnHeader2
        Me.ColumnHeader2.Text = ""
        ' DungeonLabel1
        Me.DungeonLabel1.Anchor = AnchorStyles.None
        Me.DungeonLabel1.AutoSize = True
        Me.DungeonLabel1.BackColor = Color.Transparent
        Me.DungeonLabel1.Font = New Font("Segoe UI", 12F, FontStyle.Bold, GraphicsUnit.Point)
        Me.DungeonLabel1.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        Me.DungeonLabel1.Location = New Point(64, 0)
        Me.DungeonLabel1.Name = "DungeonLabel1"
        Me.DungeonLabel1.Size = New Size(77, 21)
        Me.DungeonLabel1.TabIndex = 7
        Me.DungeonLabel1.Text = "Subtitles"
        ' cbAspectRatio
        Me.cbAspectRatio.DrawMode = DrawMode.OwnerDrawFixed
        Me.cbAspectRatio.FlatStyle = FlatStyle.Flat
        Me.cbAspectRatio.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        Me.cbAspectRatio.FormattingEnabled = True
        Me.cbAspectRatio.ItemHeight = 30
        Me.cbAspectRatio.Items.AddRange(New Object() {"Default", "Fill", "Best Fit", "16:9", "4:3"})
        Me.cbAspectRatio.Location = New Point(415, 24)
        Me.cbAspectRatio.Name = "cbAspectRatio"
        Me.cbAspectRatio.Size = New Size(154, 36)
        Me.cbAspectRatio.TabIndex = 18
        Me.cbAspectRatio.TabStop = False
        ' lvSubtitles
        Me.lvSubtitles.Activation = ItemActivation.OneClick
        Me.lvSubtitles.AutoSizeTable = False
        Me.lvSubtitles.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        Me.lvSubtitles.BorderStyle = BorderStyle.None
        Me.lvSubtitles.Columns.AddRange(New ColumnHeader() {Me.ColumnHeader1})
        Me.lvSubtitles.Depth = 0
        Me.lvSubtitles.FullRowSelect = True
        Me.lvSubtitles.HeaderStyle = ColumnHeaderStyle.None
        Me.lvSubtitles.HoverSelection = True
        Me.lvSubtitles.Location = New Point(3, 24)
        Me.lvSubtitles.MinimumSize = New Size(200, 100)
        Me.lvSubtitles.MouseLocation = New Point(-1, -1)
        Me.lvSubtitles.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.OUT
        Me.lvSubtitles.Name = "lvSubtitles"
        Me.lvSubtitles.OwnerDraw = True
        Me.lvSubtitles.Size = New Size(200, 285)
        Me.lvSubtitles.Sorting = SortOrder.Ascending
        Me.lvSubtitles.TabIndex = 20
        Me.lvSubtitles.UseCompatibleStateImageBehavior = False
        Me.lvSubtitles.View = View.Details
        ' ColumnHeader1
        Me.ColumnHeader1.Text = ""
        ' DungeonLabel8
        Me.DungeonLabel8.Anchor = AnchorStyles.None
        Me.DungeonLabel8.AutoSize = True
        Me.DungeonLabel8.BackColor = Color.Transparent
        Me.DungeonLabel8.Font = New Font("Segoe UI", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        Me.DungeonLabel8.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        Me.DungeonLabel8.Location = New Point(472, 0)
        Me.DungeonLabel8.Name = "DungeonLabel8"
        Me.DungeonLabel8.Size = New Size(98, 20)
        Me.DungeonLabel8.TabIndex = 19
        Me.DungeonLabel8.Text = "Aspect Ratio"
        ' DungeonLabel2
        Me.DungeonLabel2.Anchor = AnchorStyles.None
        Me.DungeonLabel2.AutoSize = True
        Me.DungeonLabel2.BackColor = Color.Transparent
        Me.DungeonLabel2.Font = New Font("Segoe UI", 12F, FontStyle.Bold, GraphicsUnit.Point)
        Me.DungeonLabel2.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        Me.DungeonLabel2.Location = New Point(255, 0)
        Me.DungeonLabel2.Name = "DungeonLabel2"
        Me.DungeonLabel2.Size = New Size(107, 21)
        Me.DungeonLabel2.TabIndex = 9
        Me.DungeonLabel2.Text = "Audio Tracks"
        ' btnClose
        Me.btnClose.Anchor = AnchorStyles.Right
        Me.btnClose.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        Me.btnClose.ButtonType = CType(1, ReaLTaiizor.Util.HopeButtonType)
        Me.btnClose.DangerColor = Color.FromArgb(CByte(245), CByte(108), CByte(108))
        Me.btnClose.DefaultColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        Me.btnClose.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        Me.btnClose.HoverTextColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        Me.btnClose.InfoColor = Color.FromArgb(CByte(144), CByte(147), CByte(153))
        Me.btnClose.Location = New Point(545, 325)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.PrimaryColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        Me.btnClose.Size = New Size(89, 40)
        Me.btnClose.SuccessColor = Color.FromArgb(CByte(103), CByte(194), CByte(58))
        Me.btnClose.TabIndex = 24
        Me.btnClose.Text = "Close"
        Me.btnClose.TextColor = Color.White
        Me.btnClose.WarningColor = Color.FromArgb(CByte(230), CByte(162), CByte(60))
        ' playersettings
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = SystemColors.ActiveCaption
        ClientSize = New Size(687, 425)
        Controls.Add(Me.tlpMain)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        KeyPreview = True
        MaximizeBox = False
        MinimizeBox = False
        Name = "playersettings"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Player Settings"
        Me.tlpMain.ResumeLayout(False)
        Me.flpMainTopDown.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents LostBorderPanel1 As ReaLTaiizor.Controls.LostBorderPanel
    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents flpMainTopDown As FlowLayoutPanel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lvAudioTracks As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents DungeonLabel1 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents cbAspectRatio As ReaLTaiizor.Controls.HopeComboBox
    Friend WithEvents lvSubtitles As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents DungeonLabel8 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents DungeonLabel2 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents btnClose As ReaLTaiizor.Controls.HopeRoundButton
End Class
