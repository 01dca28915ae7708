<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class searchform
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(searchform))
        tlpMain = New TableLayoutPanel()
        TableLayoutPanel1 = New TableLayoutPanel()
        lblSearchLabel = New ReaLTaiizor.Controls.DungeonLabel()
        tbSearchCriteria = New ReaLTaiizor.Controls.DungeonTextBox()
        btnOK = New ReaLTaiizor.Controls.HopeRoundButton()
        btnCancel = New ReaLTaiizor.Controls.HopeRoundButton()
        tlpMain.SuspendLayout()
        TableLayoutPanel1.SuspendLayout()
        SuspendLayout()
        ' 
        ' tlpMain
        ' 
        tlpMain.ColumnCount = 3
        tlpMain.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        tlpMain.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        tlpMain.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        tlpMain.Controls.Add(TableLayoutPanel1, 1, 1)
        tlpMain.Dock = DockStyle.Fill
        tlpMain.Location = New Point(0, 0)
        tlpMain.Name = "tlpMain"
        tlpMain.RowCount = 3
        tlpMain.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        tlpMain.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpMain.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        tlpMain.Size = New Size(525, 143)
        tlpMain.TabIndex = 0
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.BackColor = SystemColors.GradientActiveCaption
        TableLayoutPanel1.ColumnCount = 2
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20.8333321F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 79.1666641F))
        TableLayoutPanel1.Controls.Add(lblSearchLabel, 0, 0)
        TableLayoutPanel1.Controls.Add(tbSearchCriteria, 1, 0)
        TableLayoutPanel1.Controls.Add(btnOK, 0, 1)
        TableLayoutPanel1.Controls.Add(btnCancel, 1, 1)
        TableLayoutPanel1.Dock = DockStyle.Fill
        TableLayoutPanel1.Location = New Point(23, 23)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 2
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        TableLayoutPanel1.Size = New Size(479, 97)
        TableLayoutPanel1.TabIndex = 6
        ' 
        ' lblSearchLabel
        ' 
        lblSearchLabel.Anchor = AnchorStyles.None
        lblSearchLabel.AutoSize = True
        lblSearchLabel.BackColor = Color.Transparent
        lblSearchLabel.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        lblSearchLabel.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblSearchLabel.Location = New Point(22, 14)
        lblSearchLabel.Name = "lblSearchLabel"
        lblSearchLabel.Size = New Size(55, 20)
        lblSearchLabel.TabIndex = 0
        lblSearchLabel.Text = "Search"
        ' 
        ' tbSearchCriteria
        ' 
        tbSearchCriteria.BackColor = Color.Transparent
        tbSearchCriteria.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        tbSearchCriteria.EdgeColor = Color.White
        tbSearchCriteria.Font = New Font("Segoe UI", 11.25F, FontStyle.Regular, GraphicsUnit.Point)
        tbSearchCriteria.ForeColor = Color.DimGray
        tbSearchCriteria.Location = New Point(102, 3)
        tbSearchCriteria.MaxLength = 30
        tbSearchCriteria.Multiline = False
        tbSearchCriteria.Name = "tbSearchCriteria"
        tbSearchCriteria.ReadOnly = False
        tbSearchCriteria.Size = New Size(367, 30)
        tbSearchCriteria.TabIndex = 1
        tbSearchCriteria.TextAlignment = HorizontalAlignment.Left
        tbSearchCriteria.UseSystemPasswordChar = False
        ' 
        ' btnOK
        ' 
        btnOK.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        btnOK.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        btnOK.DangerColor = Color.FromArgb(CByte(245), CByte(108), CByte(108))
        btnOK.DefaultColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        btnOK.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        btnOK.HoverTextColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        btnOK.InfoColor = Color.FromArgb(CByte(144), CByte(147), CByte(153))
        btnOK.Location = New Point(3, 51)
        btnOK.Name = "btnOK"
        btnOK.PrimaryColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        btnOK.Size = New Size(93, 40)
        btnOK.SuccessColor = Color.FromArgb(CByte(103), CByte(194), CByte(58))
        btnOK.TabIndex = 2
        btnOK.Text = "OK"
        btnOK.TextColor = Color.White
        btnOK.WarningColor = Color.FromArgb(CByte(230), CByte(162), CByte(60))
        ' 
        ' btnCancel
        ' 
        btnCancel.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        btnCancel.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        btnCancel.DangerColor = Color.FromArgb(CByte(245), CByte(108), CByte(108))
        btnCancel.DefaultColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        btnCancel.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        btnCancel.HoverTextColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        btnCancel.InfoColor = Color.FromArgb(CByte(144), CByte(147), CByte(153))
        btnCancel.Location = New Point(102, 51)
        btnCancel.Name = "btnCancel"
        btnCancel.PrimaryColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        btnCancel.Size = New Size(108, 40)
        btnCancel.SuccessColor = Color.FromArgb(CByte(103), CByte(194), CByte(58))
        btnCancel.TabIndex = 3
        btnCancel.Text = "Cancel"
        btnCancel.TextColor = Color.White
        btnCancel.WarningColor = Color.FromArgb(CByte(230), CByte(162), CByte(60))
        ' 
        ' searchform
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = SystemColors.ActiveCaption
        ClientSize = New Size(525, 143)
        Controls.Add(tlpMain)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        KeyPreview = True
        MaximizeBox = False
        MinimizeBox = False
        Name = "searchform"
        ShowInTaskbar = False
        SizeGripStyle = SizeGripStyle.Hide
        StartPosition = FormStartPosition.CenterParent
        Text = "Search for...?"
        tlpMain.ResumeLayout(False)
        TableLayoutPanel1.ResumeLayout(False)
        TableLayoutPanel1.PerformLayout()
        ResumeLayout(False)
    End Sub

    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lblSearchLabel As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents tbSearchCriteria As ReaLTaiizor.Controls.DungeonTextBox
    Friend WithEvents btnOK As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnCancel As ReaLTaiizor.Controls.HopeRoundButton
End Class
