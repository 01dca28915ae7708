<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class castdevices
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(castdevices))
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.flpMainTopDown = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel1 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.lvCastDevice = New ReaLTaiizor.Controls.MaterialListView()
        Me.DeviceName = CType(New System.Windows.Forms.ColumnHeader("(none)"), System.Windows.Forms.ColumnHeader)
        Me.RenderVideo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblPleaseWait = New ReaLTaiizor.Controls.DungeonLabel()
        Me.flpButtonsLeftRight = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnRescan = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnClose = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.tmrScanComplete = New System.Windows.Forms.Timer(Me.components)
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
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Controls.Add(Me.flpMainTopDown, 1, 1)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 3
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Size = New System.Drawing.Size(345, 384)
        Me.tlpMain.TabIndex = 0
        '
        'flpMainTopDown
        '
        Me.flpMainTopDown.Controls.Add(Me.DungeonLabel1)
        Me.flpMainTopDown.Controls.Add(Me.lvCastDevice)
        Me.flpMainTopDown.Controls.Add(Me.lblPleaseWait)
        Me.flpMainTopDown.Controls.Add(Me.flpButtonsLeftRight)
        Me.flpMainTopDown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpMainTopDown.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpMainTopDown.Location = New System.Drawing.Point(23, 23)
        Me.flpMainTopDown.Name = "flpMainTopDown"
        Me.flpMainTopDown.Size = New System.Drawing.Size(299, 338)
        Me.flpMainTopDown.TabIndex = 0
        '
        'DungeonLabel1
        '
        Me.DungeonLabel1.AutoSize = True
        Me.DungeonLabel1.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel1.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel1.Location = New System.Drawing.Point(3, 10)
        Me.DungeonLabel1.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.DungeonLabel1.Name = "DungeonLabel1"
        Me.DungeonLabel1.Size = New System.Drawing.Size(122, 20)
        Me.DungeonLabel1.TabIndex = 2
        Me.DungeonLabel1.Text = "Castable Devices"
        '
        'lvCastDevice
        '
        Me.lvCastDevice.AutoSizeTable = False
        Me.lvCastDevice.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvCastDevice.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvCastDevice.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DeviceName, Me.RenderVideo})
        Me.lvCastDevice.Depth = 0
        Me.lvCastDevice.Enabled = False
        Me.lvCastDevice.FullRowSelect = True
        Me.lvCastDevice.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvCastDevice.Location = New System.Drawing.Point(3, 33)
        Me.lvCastDevice.MinimumSize = New System.Drawing.Size(200, 100)
        Me.lvCastDevice.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.lvCastDevice.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.OUT
        Me.lvCastDevice.MultiSelect = False
        Me.lvCastDevice.Name = "lvCastDevice"
        Me.lvCastDevice.OwnerDraw = True
        Me.lvCastDevice.Size = New System.Drawing.Size(277, 223)
        Me.lvCastDevice.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvCastDevice.TabIndex = 3
        Me.lvCastDevice.TabStop = False
        Me.lvCastDevice.UseCompatibleStateImageBehavior = False
        Me.lvCastDevice.View = System.Windows.Forms.View.Details
        '
        'DeviceName
        '
        Me.DeviceName.Text = "Name"
        Me.DeviceName.Width = 180
        '
        'RenderVideo
        '
        Me.RenderVideo.Text = "Video"
        Me.RenderVideo.Width = 70
        '
        'lblPleaseWait
        '
        Me.lblPleaseWait.AutoSize = True
        Me.lblPleaseWait.BackColor = System.Drawing.Color.Transparent
        Me.lblPleaseWait.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblPleaseWait.ForeColor = System.Drawing.Color.Red
        Me.lblPleaseWait.Location = New System.Drawing.Point(45, 259)
        Me.lblPleaseWait.Margin = New System.Windows.Forms.Padding(45, 0, 3, 0)
        Me.lblPleaseWait.Name = "lblPleaseWait"
        Me.lblPleaseWait.Size = New System.Drawing.Size(185, 20)
        Me.lblPleaseWait.TabIndex = 5
        Me.lblPleaseWait.Text = "PLEASE WAIT - SCANNING"
        Me.lblPleaseWait.Visible = False
        '
        'flpButtonsLeftRight
        '
        Me.flpButtonsLeftRight.Controls.Add(Me.btnRescan)
        Me.flpButtonsLeftRight.Controls.Add(Me.btnClose)
        Me.flpButtonsLeftRight.Location = New System.Drawing.Point(3, 282)
        Me.flpButtonsLeftRight.Name = "flpButtonsLeftRight"
        Me.flpButtonsLeftRight.Size = New System.Drawing.Size(277, 52)
        Me.flpButtonsLeftRight.TabIndex = 4
        '
        'btnRescan
        '
        Me.btnRescan.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnRescan.ButtonType = CType(1, ReaLTaiizor.Util.HopeButtonType)
        Me.btnRescan.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRescan.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnRescan.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnRescan.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnRescan.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnRescan.Location = New System.Drawing.Point(3, 3)
        Me.btnRescan.Name = "btnRescan"
        Me.btnRescan.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnRescan.Size = New System.Drawing.Size(107, 40)
        Me.btnRescan.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnRescan.TabIndex = 2
        Me.btnRescan.Text = "Rescan"
        Me.btnRescan.TextColor = System.Drawing.Color.White
        Me.btnRescan.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnClose
        '
        Me.btnClose.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnClose.ButtonType = CType(1, ReaLTaiizor.Util.HopeButtonType)
        Me.btnClose.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnClose.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnClose.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnClose.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnClose.Location = New System.Drawing.Point(116, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClose.Size = New System.Drawing.Size(107, 40)
        Me.btnClose.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        Me.btnClose.TextColor = System.Drawing.Color.White
        Me.btnClose.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'tmrScanComplete
        '
        Me.tmrScanComplete.Interval = 2000
        '
        'castdevices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(345, 384)
        Me.Controls.Add(Me.tlpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "castdevices"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Castable Devices"
        Me.tlpMain.ResumeLayout(False)
        Me.flpMainTopDown.ResumeLayout(False)
        Me.flpMainTopDown.PerformLayout()
        Me.flpButtonsLeftRight.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents flpMainTopDown As FlowLayoutPanel
    Friend WithEvents DungeonLabel1 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lvCastDevice As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents DeviceName As ColumnHeader
    Friend WithEvents RenderVideo As ColumnHeader
    Friend WithEvents lblPleaseWait As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents flpButtonsLeftRight As FlowLayoutPanel
    Friend WithEvents btnRescan As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnClose As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents tmrScanComplete As Timer
End Class
