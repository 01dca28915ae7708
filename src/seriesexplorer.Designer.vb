<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class seriesexplorer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(seriesexplorer))
        tlpMain = New TableLayoutPanel()
        flpMainTopDown = New FlowLayoutPanel()
        lblSeriesTitle = New ReaLTaiizor.Controls.DungeonLabel()
        flpImageAndDesc = New FlowLayoutPanel()
        imgSeriesImage = New ReaLTaiizor.Controls.HopePictureBox()
        tbSeriesDescription = New ReaLTaiizor.Controls.DungeonRichTextBox()
        pnlButtons = New ReaLTaiizor.Controls.LostPanel()
        DungeonLabel2 = New ReaLTaiizor.Controls.DungeonLabel()
        swcWatchList = New ReaLTaiizor.Controls.HopeSwitch()
        lblGenre = New ReaLTaiizor.Controls.DungeonLabel()
        btnClose = New ReaLTaiizor.Controls.HopeRoundButton()
        DungeonLabel1 = New ReaLTaiizor.Controls.DungeonLabel()
        flpSeasons = New FlowLayoutPanel()
        btnPlaylist = New ReaLTaiizor.Controls.MaterialButton()
        lblEpisodes = New ReaLTaiizor.Controls.DungeonLabel()
        lblDblclickText = New ReaLTaiizor.Controls.DungeonLabel()
        flpEpisodesAndPlotLR = New FlowLayoutPanel()
        lvEpisodes = New ReaLTaiizor.Controls.MaterialListView()
        ColumnHeader1 = CType(New ColumnHeader(), ColumnHeader)
        flpPlotTopDown = New FlowLayoutPanel()
        lblPlotLabel = New ReaLTaiizor.Controls.DungeonLabel()
        rtbEpisodePlot = New ReaLTaiizor.Controls.DungeonRichTextBox()
        tlpMain.SuspendLayout()
        flpMainTopDown.SuspendLayout()
        flpImageAndDesc.SuspendLayout()
        CType(imgSeriesImage, ComponentModel.ISupportInitialize).BeginInit()
        pnlButtons.SuspendLayout()
        flpEpisodesAndPlotLR.SuspendLayout()
        flpPlotTopDown.SuspendLayout()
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
        tlpMain.Size = New Size(1211, 781)
        tlpMain.TabIndex = 0
        ' 
        ' flpMainTopDown
        ' 
        flpMainTopDown.Controls.Add(lblSeriesTitle)
        flpMainTopDown.Controls.Add(flpImageAndDesc)
        flpMainTopDown.Controls.Add(pnlButtons)
        flpMainTopDown.Controls.Add(DungeonLabel1)
        flpMainTopDown.Controls.Add(flpSeasons)
        flpMainTopDown.Controls.Add(lblEpisodes)
        flpMainTopDown.Controls.Add(lblDblclickText)
        flpMainTopDown.Controls.Add(flpEpisodesAndPlotLR)
        flpMainTopDown.Dock = DockStyle.Fill
        flpMainTopDown.FlowDirection = FlowDirection.TopDown
        flpMainTopDown.Location = New Point(23, 23)
        flpMainTopDown.Name = "flpMainTopDown"
        flpMainTopDown.Size = New Size(1165, 735)
        flpMainTopDown.TabIndex = 0
        ' 
        ' lblSeriesTitle
        ' 
        lblSeriesTitle.AutoSize = True
        lblSeriesTitle.BackColor = Color.Transparent
        lblSeriesTitle.Font = New Font("Segoe UI Semibold", 15.75F, FontStyle.Bold, GraphicsUnit.Point)
        lblSeriesTitle.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblSeriesTitle.Location = New Point(3, 0)
        lblSeriesTitle.Name = "lblSeriesTitle"
        lblSeriesTitle.Size = New Size(18, 30)
        lblSeriesTitle.TabIndex = 1
        lblSeriesTitle.Text = "."
        ' 
        ' flpImageAndDesc
        ' 
        flpImageAndDesc.AutoScroll = True
        flpImageAndDesc.Controls.Add(imgSeriesImage)
        flpImageAndDesc.Controls.Add(tbSeriesDescription)
        flpImageAndDesc.Location = New Point(3, 33)
        flpImageAndDesc.Name = "flpImageAndDesc"
        flpImageAndDesc.Size = New Size(1146, 144)
        flpImageAndDesc.TabIndex = 4
        ' 
        ' imgSeriesImage
        ' 
        imgSeriesImage.BackColor = Color.FromArgb(CByte(192), CByte(196), CByte(204))
        imgSeriesImage.Location = New Point(3, 3)
        imgSeriesImage.Name = "imgSeriesImage"
        imgSeriesImage.PixelOffsetType = Drawing2D.PixelOffsetMode.HighQuality
        imgSeriesImage.Size = New Size(180, 134)
        imgSeriesImage.SizeMode = PictureBoxSizeMode.StretchImage
        imgSeriesImage.SmoothingType = Drawing2D.SmoothingMode.HighQuality
        imgSeriesImage.TabIndex = 1
        imgSeriesImage.TabStop = False
        imgSeriesImage.TextRenderingType = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        ' 
        ' tbSeriesDescription
        ' 
        tbSeriesDescription.AutoWordSelection = False
        tbSeriesDescription.BackColor = Color.Transparent
        tbSeriesDescription.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        tbSeriesDescription.EdgeColor = Color.White
        tbSeriesDescription.Enabled = False
        tbSeriesDescription.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        tbSeriesDescription.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(76))
        tbSeriesDescription.Location = New Point(189, 3)
        tbSeriesDescription.Name = "tbSeriesDescription"
        tbSeriesDescription.ReadOnly = False
        tbSeriesDescription.Size = New Size(948, 134)
        tbSeriesDescription.TabIndex = 2
        tbSeriesDescription.TabStop = False
        tbSeriesDescription.TextBackColor = Color.White
        tbSeriesDescription.WordWrap = True
        ' 
        ' pnlButtons
        ' 
        pnlButtons.BackColor = SystemColors.ActiveCaption
        pnlButtons.Controls.Add(btnPlaylist)
        pnlButtons.Controls.Add(DungeonLabel2)
        pnlButtons.Controls.Add(swcWatchList)
        pnlButtons.Controls.Add(lblGenre)
        pnlButtons.Controls.Add(btnClose)
        pnlButtons.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        pnlButtons.ForeColor = Color.White
        pnlButtons.Location = New Point(3, 183)
        pnlButtons.Name = "pnlButtons"
        pnlButtons.Padding = New Padding(5)
        pnlButtons.ShowText = True
        pnlButtons.Size = New Size(1137, 60)
        pnlButtons.TabIndex = 5
        ' 
        ' DungeonLabel2
        ' 
        DungeonLabel2.AutoSize = True
        DungeonLabel2.BackColor = Color.Transparent
        DungeonLabel2.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        DungeonLabel2.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel2.Location = New Point(893, 20)
        DungeonLabel2.Name = "DungeonLabel2"
        DungeonLabel2.Size = New Size(70, 20)
        DungeonLabel2.TabIndex = 1
        DungeonLabel2.Text = "Watchlist"
        ' 
        ' swcWatchList
        ' 
        swcWatchList.AutoSize = True
        swcWatchList.BaseColor = Color.White
        swcWatchList.BaseOffColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        swcWatchList.BaseOnColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        swcWatchList.Location = New Point(969, 20)
        swcWatchList.Name = "swcWatchList"
        swcWatchList.Size = New Size(40, 20)
        swcWatchList.TabIndex = 0
        swcWatchList.Text = "HopeSwitch1"
        swcWatchList.UseVisualStyleBackColor = True
        ' 
        ' lblGenre
        ' 
        lblGenre.AutoSize = True
        lblGenre.BackColor = Color.Transparent
        lblGenre.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        lblGenre.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblGenre.Location = New Point(10, 15)
        lblGenre.Margin = New Padding(10, 0, 3, 0)
        lblGenre.Name = "lblGenre"
        lblGenre.Size = New Size(54, 20)
        lblGenre.TabIndex = 3
        lblGenre.Text = "Genre:"
        ' 
        ' btnClose
        ' 
        btnClose.Anchor = AnchorStyles.Right
        btnClose.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        btnClose.ButtonType = CType(1, ReaLTaiizor.Util.HopeButtonType)
        btnClose.DangerColor = Color.FromArgb(CByte(245), CByte(108), CByte(108))
        btnClose.DefaultColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        btnClose.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        btnClose.HoverTextColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        btnClose.InfoColor = Color.FromArgb(CByte(144), CByte(147), CByte(153))
        btnClose.Location = New Point(1026, 10)
        btnClose.Name = "btnClose"
        btnClose.PrimaryColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        btnClose.Size = New Size(101, 40)
        btnClose.SuccessColor = Color.FromArgb(CByte(103), CByte(194), CByte(58))
        btnClose.TabIndex = 2
        btnClose.Text = "Close"
        btnClose.TextColor = Color.White
        btnClose.WarningColor = Color.FromArgb(CByte(230), CByte(162), CByte(60))
        ' 
        ' DungeonLabel1
        ' 
        DungeonLabel1.AutoSize = True
        DungeonLabel1.BackColor = Color.Transparent
        DungeonLabel1.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        DungeonLabel1.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel1.Location = New Point(10, 261)
        DungeonLabel1.Margin = New Padding(10, 15, 3, 0)
        DungeonLabel1.Name = "DungeonLabel1"
        DungeonLabel1.Size = New Size(63, 20)
        DungeonLabel1.TabIndex = 6
        DungeonLabel1.Text = "Seasons"
        ' 
        ' flpSeasons
        ' 
        flpSeasons.AutoScroll = True
        flpSeasons.BackColor = SystemColors.ActiveCaption
        flpSeasons.BorderStyle = BorderStyle.FixedSingle
        flpSeasons.Location = New Point(3, 284)
        flpSeasons.Name = "flpSeasons"
        flpSeasons.Size = New Size(1137, 122)
        flpSeasons.TabIndex = 7
        ' 
        ' btnPlaylist
        ' 
        btnPlaylist.Anchor = AnchorStyles.None
        btnPlaylist.AutoSizeMode = AutoSizeMode.GrowAndShrink
        btnPlaylist.Density = ReaLTaiizor.Controls.MaterialButton.MaterialButtonDensity.Default
        btnPlaylist.Depth = 0
        btnPlaylist.Enabled = False
        btnPlaylist.HighEmphasis = True
        btnPlaylist.Icon = Nothing
        btnPlaylist.IconType = ReaLTaiizor.Controls.MaterialButton.MaterialIconType.Rebase
        btnPlaylist.Location = New Point(557, 13)
        btnPlaylist.Margin = New Padding(4, 6, 4, 6)
        btnPlaylist.MinimumSize = New Size(230, 36)
        btnPlaylist.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.HOVER
        btnPlaylist.Name = "btnPlaylist"
        btnPlaylist.NoAccentTextColor = Color.Empty
        btnPlaylist.Size = New Size(230, 36)
        btnPlaylist.TabIndex = 4
        btnPlaylist.Text = "Playlist"
        btnPlaylist.Type = ReaLTaiizor.Controls.MaterialButton.MaterialButtonType.Contained
        btnPlaylist.UseAccentColor = False
        btnPlaylist.UseVisualStyleBackColor = True
        ' 
        ' lblEpisodes
        ' 
        lblEpisodes.AutoSize = True
        lblEpisodes.BackColor = Color.Transparent
        lblEpisodes.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        lblEpisodes.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblEpisodes.Location = New Point(10, 424)
        lblEpisodes.Margin = New Padding(10, 15, 3, 0)
        lblEpisodes.Name = "lblEpisodes"
        lblEpisodes.Size = New Size(68, 20)
        lblEpisodes.TabIndex = 8
        lblEpisodes.Text = "Episodes"
        ' 
        ' lblDblclickText
        ' 
        lblDblclickText.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        lblDblclickText.AutoSize = True
        lblDblclickText.BackColor = Color.Transparent
        lblDblclickText.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        lblDblclickText.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblDblclickText.Location = New Point(10, 459)
        lblDblclickText.Margin = New Padding(10, 15, 3, 0)
        lblDblclickText.Name = "lblDblclickText"
        lblDblclickText.Size = New Size(308, 17)
        lblDblclickText.TabIndex = 10
        lblDblclickText.Text = "REMINDER! - You now need to double click to play!"
        ' 
        ' flpEpisodesAndPlotLR
        ' 
        flpEpisodesAndPlotLR.Controls.Add(lvEpisodes)
        flpEpisodesAndPlotLR.Controls.Add(flpPlotTopDown)
        flpEpisodesAndPlotLR.Location = New Point(3, 479)
        flpEpisodesAndPlotLR.Name = "flpEpisodesAndPlotLR"
        flpEpisodesAndPlotLR.Size = New Size(1146, 234)
        flpEpisodesAndPlotLR.TabIndex = 11
        ' 
        ' lvEpisodes
        ' 
        lvEpisodes.AutoSizeTable = False
        lvEpisodes.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        lvEpisodes.BorderStyle = BorderStyle.None
        lvEpisodes.Columns.AddRange(New ColumnHeader() {ColumnHeader1})
        lvEpisodes.Depth = 0
        lvEpisodes.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        lvEpisodes.FullRowSelect = True
        lvEpisodes.HeaderStyle = ColumnHeaderStyle.None
        lvEpisodes.Location = New Point(10, 3)
        lvEpisodes.Margin = New Padding(10, 3, 3, 3)
        lvEpisodes.MinimumSize = New Size(200, 100)
        lvEpisodes.MouseLocation = New Point(-1, -1)
        lvEpisodes.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.OUT
        lvEpisodes.Name = "lvEpisodes"
        lvEpisodes.OwnerDraw = True
        lvEpisodes.Size = New Size(610, 218)
        lvEpisodes.TabIndex = 6
        lvEpisodes.UseCompatibleStateImageBehavior = False
        lvEpisodes.View = View.Details
        ' 
        ' ColumnHeader1
        ' 
        ColumnHeader1.Text = ""
        ' 
        ' flpPlotTopDown
        ' 
        flpPlotTopDown.Controls.Add(lblPlotLabel)
        flpPlotTopDown.Controls.Add(rtbEpisodePlot)
        flpPlotTopDown.FlowDirection = FlowDirection.TopDown
        flpPlotTopDown.Location = New Point(626, 3)
        flpPlotTopDown.Name = "flpPlotTopDown"
        flpPlotTopDown.Size = New Size(515, 231)
        flpPlotTopDown.TabIndex = 7
        ' 
        ' lblPlotLabel
        ' 
        lblPlotLabel.Anchor = AnchorStyles.Left
        lblPlotLabel.AutoSize = True
        lblPlotLabel.BackColor = Color.Transparent
        lblPlotLabel.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        lblPlotLabel.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblPlotLabel.Location = New Point(10, 5)
        lblPlotLabel.Margin = New Padding(10, 5, 3, 0)
        lblPlotLabel.Name = "lblPlotLabel"
        lblPlotLabel.Size = New Size(93, 20)
        lblPlotLabel.TabIndex = 11
        lblPlotLabel.Text = "Episode Plot"
        ' 
        ' rtbEpisodePlot
        ' 
        rtbEpisodePlot.Anchor = AnchorStyles.Top
        rtbEpisodePlot.AutoWordSelection = False
        rtbEpisodePlot.BackColor = Color.Transparent
        rtbEpisodePlot.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        rtbEpisodePlot.EdgeColor = Color.White
        rtbEpisodePlot.Enabled = False
        rtbEpisodePlot.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        rtbEpisodePlot.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(76))
        rtbEpisodePlot.Location = New Point(3, 35)
        rtbEpisodePlot.Margin = New Padding(3, 10, 3, 3)
        rtbEpisodePlot.Name = "rtbEpisodePlot"
        rtbEpisodePlot.ReadOnly = True
        rtbEpisodePlot.Size = New Size(508, 183)
        rtbEpisodePlot.TabIndex = 12
        rtbEpisodePlot.TextBackColor = Color.White
        rtbEpisodePlot.WordWrap = True
        ' 
        ' seriesexplorer
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = SystemColors.GradientActiveCaption
        ClientSize = New Size(1211, 781)
        Controls.Add(tlpMain)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        KeyPreview = True
        MaximizeBox = False
        MinimizeBox = False
        Name = "seriesexplorer"
        SizeGripStyle = SizeGripStyle.Hide
        StartPosition = FormStartPosition.CenterParent
        Text = "Series Explorer"
        tlpMain.ResumeLayout(False)
        flpMainTopDown.ResumeLayout(False)
        flpMainTopDown.PerformLayout()
        flpImageAndDesc.ResumeLayout(False)
        CType(imgSeriesImage, ComponentModel.ISupportInitialize).EndInit()
        pnlButtons.ResumeLayout(False)
        pnlButtons.PerformLayout()
        flpEpisodesAndPlotLR.ResumeLayout(False)
        flpPlotTopDown.ResumeLayout(False)
        flpPlotTopDown.PerformLayout()
        ResumeLayout(False)
    End Sub

    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents flpMainTopDown As FlowLayoutPanel
    Friend WithEvents lblSeriesTitle As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents flpImageAndDesc As FlowLayoutPanel
    Friend WithEvents imgSeriesImage As ReaLTaiizor.Controls.HopePictureBox
    Friend WithEvents tbSeriesDescription As ReaLTaiizor.Controls.DungeonRichTextBox
    Friend WithEvents pnlButtons As ReaLTaiizor.Controls.LostPanel
    Friend WithEvents btnPlaylist As ReaLTaiizor.Controls.MaterialButton
    Friend WithEvents DungeonLabel2 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents swcWatchList As ReaLTaiizor.Controls.HopeSwitch
    Friend WithEvents lblGenre As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents btnClose As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents DungeonLabel1 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents flpSeasons As FlowLayoutPanel
    Friend WithEvents lblEpisodes As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lblDblclickText As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents flpEpisodesAndPlotLR As FlowLayoutPanel
    Friend WithEvents lvEpisodes As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents flpPlotTopDown As FlowLayoutPanel
    Friend WithEvents lblPlotLabel As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents rtbEpisodePlot As ReaLTaiizor.Controls.DungeonRichTextBox
End Class
