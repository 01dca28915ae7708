<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class movieexplorer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(movieexplorer))
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.flpTopFlow = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblMovieTitle = New ReaLTaiizor.Controls.DungeonLabel()
        Me.flpImageAndDesc = New System.Windows.Forms.FlowLayoutPanel()
        Me.imgMovieImage = New ReaLTaiizor.Controls.HopePictureBox()
        Me.tbMovieDescription = New ReaLTaiizor.Controls.DungeonRichTextBox()
        Me.pnlButtons = New ReaLTaiizor.Controls.LostPanel()
        Me.btnAddPlaylist = New ReaLTaiizor.Controls.MaterialButton()
        Me.btnMovieDB = New ReaLTaiizor.Controls.MaterialButton()
        Me.btnPlayMovie = New ReaLTaiizor.Controls.MaterialButton()
        Me.lblDuration = New ReaLTaiizor.Controls.DungeonLabel()
        Me.DungeonLabel2 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.swcWatchList = New ReaLTaiizor.Controls.HopeSwitch()
        Me.lblGenre = New ReaLTaiizor.Controls.DungeonLabel()
        Me.btnClose = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.tlpMain.SuspendLayout()
        Me.flpTopFlow.SuspendLayout()
        Me.flpImageAndDesc.SuspendLayout()
        CType(Me.imgMovieImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 3
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Controls.Add(Me.flpTopFlow, 1, 1)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 3
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Size = New System.Drawing.Size(939, 326)
        Me.tlpMain.TabIndex = 0
        '
        'flpTopFlow
        '
        Me.flpTopFlow.Controls.Add(Me.lblMovieTitle)
        Me.flpTopFlow.Controls.Add(Me.flpImageAndDesc)
        Me.flpTopFlow.Controls.Add(Me.pnlButtons)
        Me.flpTopFlow.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpTopFlow.Location = New System.Drawing.Point(23, 23)
        Me.flpTopFlow.Name = "flpTopFlow"
        Me.flpTopFlow.Size = New System.Drawing.Size(893, 271)
        Me.flpTopFlow.TabIndex = 2
        '
        'lblMovieTitle
        '
        Me.lblMovieTitle.AutoSize = True
        Me.lblMovieTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblMovieTitle.Font = New System.Drawing.Font("Segoe UI Semibold", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblMovieTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblMovieTitle.Location = New System.Drawing.Point(3, 0)
        Me.lblMovieTitle.Name = "lblMovieTitle"
        Me.lblMovieTitle.Size = New System.Drawing.Size(18, 30)
        Me.lblMovieTitle.TabIndex = 0
        Me.lblMovieTitle.Text = "."
        '
        'flpImageAndDesc
        '
        Me.flpImageAndDesc.AutoScroll = True
        Me.flpImageAndDesc.Controls.Add(Me.imgMovieImage)
        Me.flpImageAndDesc.Controls.Add(Me.tbMovieDescription)
        Me.flpImageAndDesc.Location = New System.Drawing.Point(3, 33)
        Me.flpImageAndDesc.Name = "flpImageAndDesc"
        Me.flpImageAndDesc.Size = New System.Drawing.Size(880, 144)
        Me.flpImageAndDesc.TabIndex = 3
        '
        'imgMovieImage
        '
        Me.imgMovieImage.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.imgMovieImage.Location = New System.Drawing.Point(3, 3)
        Me.imgMovieImage.Name = "imgMovieImage"
        Me.imgMovieImage.PixelOffsetType = System.Drawing.Drawing2D.PixelOffsetMode.HighQuality
        Me.imgMovieImage.Size = New System.Drawing.Size(180, 134)
        Me.imgMovieImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgMovieImage.SmoothingType = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        Me.imgMovieImage.TabIndex = 1
        Me.imgMovieImage.TabStop = False
        Me.imgMovieImage.TextRenderingType = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
        '
        'tbMovieDescription
        '
        Me.tbMovieDescription.AutoWordSelection = False
        Me.tbMovieDescription.BackColor = System.Drawing.Color.Transparent
        Me.tbMovieDescription.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tbMovieDescription.EdgeColor = System.Drawing.Color.White
        Me.tbMovieDescription.Enabled = False
        Me.tbMovieDescription.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.tbMovieDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer))
        Me.tbMovieDescription.Location = New System.Drawing.Point(189, 3)
        Me.tbMovieDescription.Name = "tbMovieDescription"
        Me.tbMovieDescription.ReadOnly = True
        Me.tbMovieDescription.Size = New System.Drawing.Size(688, 134)
        Me.tbMovieDescription.TabIndex = 2
        Me.tbMovieDescription.TabStop = False
        Me.tbMovieDescription.TextBackColor = System.Drawing.Color.White
        Me.tbMovieDescription.WordWrap = True
        '
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlButtons.Controls.Add(Me.btnAddPlaylist)
        Me.pnlButtons.Controls.Add(Me.btnMovieDB)
        Me.pnlButtons.Controls.Add(Me.btnPlayMovie)
        Me.pnlButtons.Controls.Add(Me.lblDuration)
        Me.pnlButtons.Controls.Add(Me.DungeonLabel2)
        Me.pnlButtons.Controls.Add(Me.swcWatchList)
        Me.pnlButtons.Controls.Add(Me.lblGenre)
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.pnlButtons.ForeColor = System.Drawing.Color.White
        Me.pnlButtons.Location = New System.Drawing.Point(3, 183)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlButtons.ShowText = True
        Me.pnlButtons.Size = New System.Drawing.Size(880, 77)
        Me.pnlButtons.TabIndex = 4
        '
        'btnAddPlaylist
        '
        Me.btnAddPlaylist.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnAddPlaylist.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnAddPlaylist.Density = ReaLTaiizor.Controls.MaterialButton.MaterialButtonDensity.Default
        Me.btnAddPlaylist.Depth = 0
        Me.btnAddPlaylist.HighEmphasis = True
        Me.btnAddPlaylist.Icon = Nothing
        Me.btnAddPlaylist.IconType = ReaLTaiizor.Controls.MaterialButton.MaterialIconType.Default
        Me.btnAddPlaylist.Location = New System.Drawing.Point(483, 6)
        Me.btnAddPlaylist.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.btnAddPlaylist.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.HOVER
        Me.btnAddPlaylist.Name = "btnAddPlaylist"
        Me.btnAddPlaylist.NoAccentTextColor = System.Drawing.Color.Empty
        Me.btnAddPlaylist.Size = New System.Drawing.Size(143, 36)
        Me.btnAddPlaylist.TabIndex = 7
        Me.btnAddPlaylist.Text = "Add to Playlist"
        Me.btnAddPlaylist.Type = ReaLTaiizor.Controls.MaterialButton.MaterialButtonType.Contained
        Me.btnAddPlaylist.UseAccentColor = False
        Me.btnAddPlaylist.UseVisualStyleBackColor = True
        '
        'btnMovieDB
        '
        Me.btnMovieDB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnMovieDB.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnMovieDB.Density = ReaLTaiizor.Controls.MaterialButton.MaterialButtonDensity.Default
        Me.btnMovieDB.Depth = 0
        Me.btnMovieDB.HighEmphasis = True
        Me.btnMovieDB.Icon = Nothing
        Me.btnMovieDB.IconType = ReaLTaiizor.Controls.MaterialButton.MaterialIconType.Default
        Me.btnMovieDB.Location = New System.Drawing.Point(411, 6)
        Me.btnMovieDB.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.btnMovieDB.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.HOVER
        Me.btnMovieDB.Name = "btnMovieDB"
        Me.btnMovieDB.NoAccentTextColor = System.Drawing.Color.Empty
        Me.btnMovieDB.Size = New System.Drawing.Size(64, 36)
        Me.btnMovieDB.TabIndex = 6
        Me.btnMovieDB.Text = "TMDB"
        Me.btnMovieDB.Type = ReaLTaiizor.Controls.MaterialButton.MaterialButtonType.Contained
        Me.btnMovieDB.UseAccentColor = False
        Me.btnMovieDB.UseVisualStyleBackColor = True
        '
        'btnPlayMovie
        '
        Me.btnPlayMovie.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPlayMovie.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnPlayMovie.Density = ReaLTaiizor.Controls.MaterialButton.MaterialButtonDensity.Default
        Me.btnPlayMovie.Depth = 0
        Me.btnPlayMovie.HighEmphasis = True
        Me.btnPlayMovie.Icon = Nothing
        Me.btnPlayMovie.IconType = ReaLTaiizor.Controls.MaterialButton.MaterialIconType.Default
        Me.btnPlayMovie.Location = New System.Drawing.Point(304, 6)
        Me.btnPlayMovie.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.btnPlayMovie.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.HOVER
        Me.btnPlayMovie.Name = "btnPlayMovie"
        Me.btnPlayMovie.NoAccentTextColor = System.Drawing.Color.Empty
        Me.btnPlayMovie.Size = New System.Drawing.Size(99, 36)
        Me.btnPlayMovie.TabIndex = 5
        Me.btnPlayMovie.Text = "Play Title"
        Me.btnPlayMovie.Type = ReaLTaiizor.Controls.MaterialButton.MaterialButtonType.Contained
        Me.btnPlayMovie.UseAccentColor = False
        Me.btnPlayMovie.UseVisualStyleBackColor = True
        '
        'lblDuration
        '
        Me.lblDuration.AutoSize = True
        Me.lblDuration.BackColor = System.Drawing.Color.Transparent
        Me.lblDuration.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblDuration.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblDuration.Location = New System.Drawing.Point(10, 44)
        Me.lblDuration.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(70, 20)
        Me.lblDuration.TabIndex = 4
        Me.lblDuration.Text = "Duration:"
        '
        'DungeonLabel2
        '
        Me.DungeonLabel2.AutoSize = True
        Me.DungeonLabel2.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel2.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel2.Location = New System.Drawing.Point(633, 15)
        Me.DungeonLabel2.Name = "DungeonLabel2"
        Me.DungeonLabel2.Size = New System.Drawing.Size(70, 20)
        Me.DungeonLabel2.TabIndex = 1
        Me.DungeonLabel2.Text = "Watchlist"
        '
        'swcWatchList
        '
        Me.swcWatchList.AutoSize = True
        Me.swcWatchList.BaseColor = System.Drawing.Color.White
        Me.swcWatchList.BaseOffColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.swcWatchList.BaseOnColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.swcWatchList.Location = New System.Drawing.Point(709, 15)
        Me.swcWatchList.Name = "swcWatchList"
        Me.swcWatchList.Size = New System.Drawing.Size(40, 20)
        Me.swcWatchList.TabIndex = 0
        Me.swcWatchList.Text = "HopeSwitch1"
        Me.swcWatchList.UseVisualStyleBackColor = True
        '
        'lblGenre
        '
        Me.lblGenre.AutoSize = True
        Me.lblGenre.BackColor = System.Drawing.Color.Transparent
        Me.lblGenre.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblGenre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblGenre.Location = New System.Drawing.Point(10, 15)
        Me.lblGenre.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.lblGenre.Name = "lblGenre"
        Me.lblGenre.Size = New System.Drawing.Size(54, 20)
        Me.lblGenre.TabIndex = 3
        Me.lblGenre.Text = "Genre:"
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
        Me.btnClose.Location = New System.Drawing.Point(766, 5)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClose.Size = New System.Drawing.Size(101, 40)
        Me.btnClose.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        Me.btnClose.TextColor = System.Drawing.Color.White
        Me.btnClose.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'movieexplorer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(939, 326)
        Me.Controls.Add(Me.tlpMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "movieexplorer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Movie Explorer"
        Me.tlpMain.ResumeLayout(False)
        Me.flpTopFlow.ResumeLayout(False)
        Me.flpTopFlow.PerformLayout()
        Me.flpImageAndDesc.ResumeLayout(False)
        CType(Me.imgMovieImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlButtons.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents flpTopFlow As FlowLayoutPanel
    Friend WithEvents lblMovieTitle As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents flpImageAndDesc As FlowLayoutPanel
    Friend WithEvents imgMovieImage As ReaLTaiizor.Controls.HopePictureBox
    Friend WithEvents tbMovieDescription As ReaLTaiizor.Controls.DungeonRichTextBox
    Friend WithEvents pnlButtons As ReaLTaiizor.Controls.LostPanel
    Friend WithEvents btnAddPlaylist As ReaLTaiizor.Controls.MaterialButton
    Friend WithEvents btnMovieDB As ReaLTaiizor.Controls.MaterialButton
    Friend WithEvents btnPlayMovie As ReaLTaiizor.Controls.MaterialButton
    Friend WithEvents lblDuration As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents DungeonLabel2 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents swcWatchList As ReaLTaiizor.Controls.HopeSwitch
    Friend WithEvents lblGenre As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents btnClose As ReaLTaiizor.Controls.HopeRoundButton
End Class
