<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class playlist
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(playlist))
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.flpMainTopDown = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblPlaylist = New ReaLTaiizor.Controls.DungeonLabel()
        Me.lblSorting = New ReaLTaiizor.Controls.DungeonLabel()
        Me.lvPlaylist = New ReaLTaiizor.Controls.MaterialListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.flpButtonsLeftRight = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnPlaySelected = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnDeleteSelected = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnResetSort = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnClose = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.tmrAutoClose = New System.Windows.Forms.Timer(Me.components)
        Me.tlpMain.SuspendLayout()
        Me.flpMainTopDown.SuspendLayout()
        Me.flpButtonsLeftRight.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 3
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.tlpMain.Controls.Add(Me.flpMainTopDown, 1, 1)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 3
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Size = New System.Drawing.Size(818, 545)
        Me.tlpMain.TabIndex = 0
        '
        'flpMainTopDown
        '
        Me.flpMainTopDown.Controls.Add(Me.lblPlaylist)
        Me.flpMainTopDown.Controls.Add(Me.lblSorting)
        Me.flpMainTopDown.Controls.Add(Me.lvPlaylist)
        Me.flpMainTopDown.Controls.Add(Me.flpButtonsLeftRight)
        Me.flpMainTopDown.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpMainTopDown.Location = New System.Drawing.Point(23, 23)
        Me.flpMainTopDown.Name = "flpMainTopDown"
        Me.flpMainTopDown.Size = New System.Drawing.Size(777, 499)
        Me.flpMainTopDown.TabIndex = 0
        '
        'lblPlaylist
        '
        Me.lblPlaylist.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblPlaylist.AutoSize = True
        Me.lblPlaylist.BackColor = System.Drawing.Color.Transparent
        Me.lblPlaylist.Font = New System.Drawing.Font("Segoe UI Semibold", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblPlaylist.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblPlaylist.Location = New System.Drawing.Point(346, 0)
        Me.lblPlaylist.Name = "lblPlaylist"
        Me.lblPlaylist.Size = New System.Drawing.Size(79, 30)
        Me.lblPlaylist.TabIndex = 1
        Me.lblPlaylist.Text = "Playlist"
        '
        'lblSorting
        '
        Me.lblSorting.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSorting.AutoSize = True
        Me.lblSorting.BackColor = System.Drawing.Color.Transparent
        Me.lblSorting.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblSorting.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblSorting.Location = New System.Drawing.Point(99, 30)
        Me.lblSorting.Name = "lblSorting"
        Me.lblSorting.Size = New System.Drawing.Size(572, 20)
        Me.lblSorting.TabIndex = 4
        Me.lblSorting.Text = "Default view is oldest added to newest added - Click Description to toggle A-Z / " &
    "Z-A"
        '
        'lvPlaylist
        '
        Me.lvPlaylist.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lvPlaylist.AutoSizeTable = False
        Me.lvPlaylist.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvPlaylist.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvPlaylist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvPlaylist.Depth = 0
        Me.lvPlaylist.FullRowSelect = True
        Me.lvPlaylist.Location = New System.Drawing.Point(3, 53)
        Me.lvPlaylist.MinimumSize = New System.Drawing.Size(200, 100)
        Me.lvPlaylist.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.lvPlaylist.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.OUT
        Me.lvPlaylist.Name = "lvPlaylist"
        Me.lvPlaylist.OwnerDraw = True
        Me.lvPlaylist.Size = New System.Drawing.Size(765, 387)
        Me.lvPlaylist.TabIndex = 2
        Me.lvPlaylist.UseCompatibleStateImageBehavior = False
        Me.lvPlaylist.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Description"
        Me.ColumnHeader1.Width = 570
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Added"
        Me.ColumnHeader2.Width = 160
        '
        'flpButtonsLeftRight
        '
        Me.flpButtonsLeftRight.Controls.Add(Me.btnPlaySelected)
        Me.flpButtonsLeftRight.Controls.Add(Me.btnDeleteSelected)
        Me.flpButtonsLeftRight.Controls.Add(Me.btnResetSort)
        Me.flpButtonsLeftRight.Controls.Add(Me.btnClose)
        Me.flpButtonsLeftRight.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.flpButtonsLeftRight.Location = New System.Drawing.Point(3, 446)
        Me.flpButtonsLeftRight.Name = "flpButtonsLeftRight"
        Me.flpButtonsLeftRight.Size = New System.Drawing.Size(765, 48)
        Me.flpButtonsLeftRight.TabIndex = 3
        '
        'btnPlaySelected
        '
        Me.btnPlaySelected.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPlaySelected.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnPlaySelected.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnPlaySelected.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnPlaySelected.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPlaySelected.Enabled = False
        Me.btnPlaySelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnPlaySelected.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnPlaySelected.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnPlaySelected.Location = New System.Drawing.Point(3, 3)
        Me.btnPlaySelected.Name = "btnPlaySelected"
        Me.btnPlaySelected.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPlaySelected.Size = New System.Drawing.Size(159, 40)
        Me.btnPlaySelected.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnPlaySelected.TabIndex = 0
        Me.btnPlaySelected.Text = "Play Selected"
        Me.btnPlaySelected.TextColor = System.Drawing.Color.White
        Me.btnPlaySelected.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnDeleteSelected
        '
        Me.btnDeleteSelected.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnDeleteSelected.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnDeleteSelected.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnDeleteSelected.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnDeleteSelected.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDeleteSelected.Enabled = False
        Me.btnDeleteSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnDeleteSelected.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnDeleteSelected.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnDeleteSelected.Location = New System.Drawing.Point(168, 3)
        Me.btnDeleteSelected.Name = "btnDeleteSelected"
        Me.btnDeleteSelected.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDeleteSelected.Size = New System.Drawing.Size(159, 40)
        Me.btnDeleteSelected.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnDeleteSelected.TabIndex = 1
        Me.btnDeleteSelected.Text = "Delete Selected"
        Me.btnDeleteSelected.TextColor = System.Drawing.Color.White
        Me.btnDeleteSelected.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnResetSort
        '
        Me.btnResetSort.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnResetSort.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnResetSort.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnResetSort.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnResetSort.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnResetSort.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnResetSort.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnResetSort.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnResetSort.Location = New System.Drawing.Point(333, 3)
        Me.btnResetSort.Name = "btnResetSort"
        Me.btnResetSort.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnResetSort.Size = New System.Drawing.Size(131, 40)
        Me.btnResetSort.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnResetSort.TabIndex = 3
        Me.btnResetSort.Text = "Reset Sort"
        Me.btnResetSort.TextColor = System.Drawing.Color.White
        Me.btnResetSort.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnClose.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnClose.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnClose.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnClose.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnClose.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnClose.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnClose.Location = New System.Drawing.Point(470, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClose.Size = New System.Drawing.Size(138, 40)
        Me.btnClose.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        Me.btnClose.TextColor = System.Drawing.Color.White
        Me.btnClose.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'playlist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(818, 545)
        Me.Controls.Add(Me.tlpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "playlist"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Playlist"
        Me.tlpMain.ResumeLayout(False)
        Me.flpMainTopDown.ResumeLayout(False)
        Me.flpMainTopDown.PerformLayout()
        Me.flpButtonsLeftRight.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents flpMainTopDown As FlowLayoutPanel
    Friend WithEvents lblPlaylist As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lvPlaylist As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents flpButtonsLeftRight As FlowLayoutPanel
    Friend WithEvents btnPlaySelected As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnDeleteSelected As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnClose As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents tmrAutoClose As Timer
    Friend WithEvents lblSorting As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents btnResetSort As ReaLTaiizor.Controls.HopeRoundButton
End Class
