<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PasswordForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label2 = New System.Windows.Forms.Label
        Me.pinBox = New System.Windows.Forms.TextBox
        Me.okBut = New System.Windows.Forms.Button
        Me.cancelBut = New System.Windows.Forms.Button
        Me.unlockck = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(260, 22)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Pin"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pinBox
        '
        Me.pinBox.Location = New System.Drawing.Point(92, 36)
        Me.pinBox.MaxLength = 4
        Me.pinBox.Name = "pinBox"
        Me.pinBox.Size = New System.Drawing.Size(100, 20)
        Me.pinBox.TabIndex = 1
        Me.pinBox.UseSystemPasswordChar = True
        '
        'okBut
        '
        Me.okBut.Location = New System.Drawing.Point(56, 88)
        Me.okBut.Name = "okBut"
        Me.okBut.Size = New System.Drawing.Size(75, 23)
        Me.okBut.TabIndex = 3
        Me.okBut.Text = "&Ok"
        '
        'cancelBut
        '
        Me.cancelBut.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cancelBut.Location = New System.Drawing.Point(152, 88)
        Me.cancelBut.Name = "cancelBut"
        Me.cancelBut.Size = New System.Drawing.Size(75, 23)
        Me.cancelBut.TabIndex = 4
        Me.cancelBut.Text = "&Cancel"
        '
        'unlockck
        '
        Me.unlockck.Location = New System.Drawing.Point(56, 62)
        Me.unlockck.Name = "unlockck"
        Me.unlockck.Size = New System.Drawing.Size(200, 20)
        Me.unlockck.TabIndex = 2
        Me.unlockck.Text = "Don't ask again this session"
        '
        'PasswordForm
        '
        Me.AcceptButton = Me.okBut
        Me.CancelButton = Me.cancelBut
        Me.ClientSize = New System.Drawing.Size(284, 121)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.pinBox)
        Me.Controls.Add(Me.unlockck)
        Me.Controls.Add(Me.okBut)
        Me.Controls.Add(Me.cancelBut)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PasswordForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pin"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pinBox As System.Windows.Forms.TextBox
    Friend WithEvents okBut As System.Windows.Forms.Button
    Friend WithEvents cancelBut As System.Windows.Forms.Button
    Friend WithEvents unlockck As System.Windows.Forms.CheckBox
End Class
