<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class alertmanager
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        lvAlerts = New ReaLTaiizor.Controls.MaterialListView()
        chDate = New ColumnHeader()
        chAlert = New ColumnHeader()
        btnClose = New ReaLTaiizor.Controls.HopeRoundButton()
        SuspendLayout()
        ' 
        ' lvAlerts
        ' 
        lvAlerts.Columns.AddRange(New ColumnHeader() {chDate, chAlert})
        lvAlerts.FullRowSelect = True
        lvAlerts.Location = New Point(12, 12)
        lvAlerts.Name = "lvAlerts"
        lvAlerts.Size = New Size(560, 300)
        lvAlerts.View = View.Details
        chDate.Text = "Date"
        chDate.Width = 150
        chAlert.Text = "Alert"
        chAlert.Width = 400
        ' 
        ' btnClose
        ' 
        btnClose.Location = New Point(472, 322)
        btnClose.Name = "btnClose"
        btnClose.Size = New Size(100, 32)
        btnClose.Text = "Close"
        ' 
        ' alertmanager
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = SystemColors.GradientActiveCaption
        ClientSize = New Size(584, 366)
        Controls.Add(lvAlerts)
        Controls.Add(btnClose)
        FormBorderStyle = FormBorderStyle.FixedDialog
        KeyPreview = True
        MaximizeBox = False
        MinimizeBox = False
        Name = "alertmanager"
        StartPosition = FormStartPosition.CenterParent
        Text = "Alerts"
        ResumeLayout(False)
    End Sub

    Friend WithEvents lvAlerts As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents chDate As ColumnHeader
    Friend WithEvents chAlert As ColumnHeader
    Friend WithEvents btnClose As ReaLTaiizor.Controls.HopeRoundButton
End Class
