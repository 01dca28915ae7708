<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class pin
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
        lblPinText = New ReaLTaiizor.Controls.DungeonLabel()
        tbPin = New ReaLTaiizor.Controls.DungeonTextBox()
        btnOK = New ReaLTaiizor.Controls.HopeRoundButton()
        SuspendLayout()
        ' 
        ' lblPinText
        ' 
        lblPinText.AutoSize = True
        lblPinText.BackColor = Color.Transparent
        lblPinText.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        lblPinText.Location = New Point(20, 20)
        lblPinText.Name = "lblPinText"
        lblPinText.Text = "Enter your PIN"
        ' 
        ' tbPin
        ' 
        tbPin.Location = New Point(20, 50)
        tbPin.Name = "tbPin"
        tbPin.Size = New Size(200, 28)
        tbPin.UseSystemPasswordChar = True
        ' 
        ' btnOK
        ' 
        btnOK.Location = New Point(20, 90)
        btnOK.Name = "btnOK"
        btnOK.Size = New Size(200, 32)
        btnOK.Text = "OK"
        ' 
        ' pin
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = SystemColors.GradientActiveCaption
        ClientSize = New Size(240, 140)
        Controls.Add(lblPinText)
        Controls.Add(tbPin)
        Controls.Add(btnOK)
        FormBorderStyle = FormBorderStyle.FixedDialog
        KeyPreview = True
        MaximizeBox = False
        MinimizeBox = False
        Name = "pin"
        StartPosition = FormStartPosition.CenterParent
        Text = "ValvaTro (Silkworm)"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents lblPinText As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents tbPin As ReaLTaiizor.Controls.DungeonTextBox
    Friend WithEvents btnOK As ReaLTaiizor.Controls.HopeRoundButton
End Class
