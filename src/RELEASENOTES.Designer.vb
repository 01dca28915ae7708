<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class releasenotes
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
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(releasenotes))
        tlpMain = New TableLayoutPanel()
        flpMain = New FlowLayoutPanel()
        rtbReleaseNotes = New ReaLTaiizor.Controls.DungeonRichTextBox()
        btnClose = New ReaLTaiizor.Controls.HopeRoundButton()
        tlpMain.SuspendLayout()
        flpMain.SuspendLayout()
        SuspendLayout()
        ' 
        ' tlpMain
        ' 
        tlpMain.BackColor = SystemColors.GradientActiveCaption
        tlpMain.ColumnCount = 3
        tlpMain.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        tlpMain.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        tlpMain.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        tlpMain.Controls.Add(flpMain, 1, 1)
        tlpMain.Dock = DockStyle.Fill
        tlpMain.Location = New Point(0, 0)
        tlpMain.Name = "tlpMain"
        tlpMain.RowCount = 3
        tlpMain.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        tlpMain.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpMain.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        tlpMain.Size = New Size(931, 557)
        tlpMain.TabIndex = 0
        ' 
        ' flpMain
        ' 
        flpMain.Controls.Add(rtbReleaseNotes)
        flpMain.Controls.Add(btnClose)
        flpMain.Dock = DockStyle.Fill
        flpMain.FlowDirection = FlowDirection.TopDown
        flpMain.Location = New Point(23, 23)
        flpMain.Name = "flpMain"
        flpMain.Size = New Size(885, 511)
        flpMain.TabIndex = 1
        ' 
        ' rtbReleaseNotes
        ' 
        rtbReleaseNotes.AutoWordSelection = False
        rtbReleaseNotes.BackColor = Color.Transparent
        rtbReleaseNotes.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        rtbReleaseNotes.EdgeColor = Color.White
        rtbReleaseNotes.Font = New Font("Tahoma", 10F, FontStyle.Regular, GraphicsUnit.Point)
        rtbReleaseNotes.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(76))
        rtbReleaseNotes.Location = New Point(3, 3)
        rtbReleaseNotes.Name = "rtbReleaseNotes"
        rtbReleaseNotes.ReadOnly = True
        rtbReleaseNotes.Size = New Size(868, 458)
        rtbReleaseNotes.TabIndex = 3
        rtbReleaseNotes.TextBackColor = Color.White
        rtbReleaseNotes.WordWrap = True
        ' 
        ' btnClose
        ' 
        btnClose.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        btnClose.ButtonType = ReaLTaiizor.Util.HopeButtonType.Success
        btnClose.DangerColor = Color.FromArgb(CByte(245), CByte(108), CByte(108))
        btnClose.DefaultColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        btnClose.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        btnClose.HoverTextColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        btnClose.InfoColor = Color.FromArgb(CByte(144), CByte(147), CByte(153))
        btnClose.Location = New Point(3, 467)
        btnClose.Name = "btnClose"
        btnClose.PrimaryColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        btnClose.Size = New Size(121, 40)
        btnClose.SuccessColor = Color.FromArgb(CByte(103), CByte(194), CByte(58))
        btnClose.TabIndex = 2
        btnClose.Text = "Close"
        btnClose.TextColor = Color.White
        btnClose.WarningColor = Color.FromArgb(CByte(230), CByte(162), CByte(60))
        ' 
        ' releasenotes
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(931, 557)
        Controls.Add(tlpMain)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        KeyPreview = True
        MaximizeBox = False
        MinimizeBox = False
        Name = "releasenotes"
        SizeGripStyle = SizeGripStyle.Hide
        StartPosition = FormStartPosition.CenterScreen
        Text = "Release Notes"
        tlpMain.ResumeLayout(False)
        flpMain.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents flpMain As FlowLayoutPanel
    Friend WithEvents btnClose As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents rtbReleaseNotes As ReaLTaiizor.Controls.DungeonRichTextBox
End Class
