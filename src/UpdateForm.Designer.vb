<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UpdateForm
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
    lblUpdateText = New ReaLTaiizor.Controls.DungeonLabel()
    pbrLoadingProgressBar = New ReaLTaiizor.Controls.DungeonProgressBar()
    tlpMain = New TableLayoutPanel()
    flpMainTopDown = New FlowLayoutPanel()
    tlpMain.SuspendLayout()
    flpMainTopDown.SuspendLayout()
    SuspendLayout()
    ' 
    ' lblUpdateText
    ' 
    lblUpdateText.Anchor = AnchorStyles.None
    lblUpdateText.AutoSize = True
    lblUpdateText.BackColor = Color.Transparent
    lblUpdateText.Font = New Font("Segoe UI", 20.25F, FontStyle.Bold, GraphicsUnit.Point)
    lblUpdateText.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
    lblUpdateText.Location = New Point(128, 0)
    lblUpdateText.Name = "lblUpdateText"
    lblUpdateText.Size = New Size(38, 37)
    lblUpdateText.TabIndex = 0
    lblUpdateText.Text = "..."
    ' 
    ' pbrLoadingProgressBar
    ' 
    pbrLoadingProgressBar.Anchor = AnchorStyles.None
    pbrLoadingProgressBar.BackColor = Color.Transparent
    pbrLoadingProgressBar.BackColorA = Color.FromArgb(CByte(244), CByte(241), CByte(243))
    pbrLoadingProgressBar.BackColorB = Color.FromArgb(CByte(244), CByte(241), CByte(243))
    pbrLoadingProgressBar.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
    pbrLoadingProgressBar.DrawHatch = True
    pbrLoadingProgressBar.ForeColor = Color.DimGray
    pbrLoadingProgressBar.Location = New Point(3, 40)
    pbrLoadingProgressBar.Maximum = 4
    pbrLoadingProgressBar.Minimum = 0
    pbrLoadingProgressBar.MinimumSize = New Size(58, 20)
    pbrLoadingProgressBar.Name = "pbrLoadingProgressBar"
    pbrLoadingProgressBar.ProgressColorA = Color.FromArgb(CByte(214), CByte(89), CByte(37))
    pbrLoadingProgressBar.ProgressColorB = Color.FromArgb(CByte(223), CByte(118), CByte(75))
    pbrLoadingProgressBar.ProgressHatchColor = Color.FromArgb(CByte(25), CByte(255), CByte(255), CByte(255))
    pbrLoadingProgressBar.ShowPercentage = False
    pbrLoadingProgressBar.Size = New Size(288, 20)
    pbrLoadingProgressBar.TabIndex = 1
    pbrLoadingProgressBar.Value = 0
    pbrLoadingProgressBar.ValueAlignment = ReaLTaiizor.Controls.DungeonProgressBar.Alignment.Near
    ' 
    ' tlpMain
    ' 
    tlpMain.BackColor = SystemColors.GradientActiveCaption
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
    tlpMain.Size = New Size(356, 123)
    tlpMain.TabIndex = 2
    ' 
    ' flpMainTopDown
    ' 
    flpMainTopDown.BackColor = SystemColors.GradientActiveCaption
    flpMainTopDown.BorderStyle = BorderStyle.FixedSingle
    flpMainTopDown.Controls.Add(lblUpdateText)
    flpMainTopDown.Controls.Add(pbrLoadingProgressBar)
    flpMainTopDown.Dock = DockStyle.Fill
    flpMainTopDown.FlowDirection = FlowDirection.TopDown
    flpMainTopDown.Location = New Point(23, 23)
    flpMainTopDown.Name = "flpMainTopDown"
    flpMainTopDown.Size = New Size(310, 77)
    flpMainTopDown.TabIndex = 0
    ' 
    ' UpdateForm
    ' 
    AutoScaleDimensions = New SizeF(96F, 96F)
    AutoScaleMode = AutoScaleMode.Dpi
    BackColor = SystemColors.ActiveCaption
    ClientSize = New Size(356, 123)
    ControlBox = False
    Controls.Add(tlpMain)
    FormBorderStyle = FormBorderStyle.None
    Name = "UpdateForm"
    ShowIcon = False
    SizeGripStyle = SizeGripStyle.Hide
    StartPosition = FormStartPosition.CenterParent
    tlpMain.ResumeLayout(False)
    flpMainTopDown.ResumeLayout(False)
    flpMainTopDown.PerformLayout()
    ResumeLayout(False)
  End Sub

  Friend WithEvents lblUpdateText As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents pbrLoadingProgressBar As ReaLTaiizor.Controls.DungeonProgressBar
    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents flpMainTopDown As FlowLayoutPanel
End Class
