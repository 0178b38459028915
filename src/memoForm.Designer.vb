<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class memoForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(memoForm))
        Me.PictBox1 = New System.Windows.Forms.PictureBox()
        Me.Timermemo = New System.Windows.Forms.Timer(Me.components)
        Me.PictBox2 = New System.Windows.Forms.PictureBox()
        Me.NameLabel = New System.Windows.Forms.Label()
        CType(Me.PictBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictBox1
        '
        Me.PictBox1.BackgroundImage = Global.mainmenu.My.Resources.Resources.PictBox1BackgroundImage
        Me.PictBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictBox1.Name = "PictBox1"
        Me.PictBox1.Size = New System.Drawing.Size(190, 150)
        Me.PictBox1.TabIndex = 0
        Me.PictBox1.TabStop = False
        '
        'Timermemo
        '
        Me.Timermemo.Interval = 400
        '
        'PictBox2
        '
        Me.PictBox2.BackgroundImage = CType(resources.GetObject("PictBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictBox2.Name = "PictBox2"
        Me.PictBox2.Size = New System.Drawing.Size(190, 150)
        Me.PictBox2.TabIndex = 1
        Me.PictBox2.TabStop = False
        Me.PictBox2.Visible = False
        '
        'NameLabel
        '
        Me.NameLabel.BackColor = System.Drawing.Color.Red
        Me.NameLabel.ForeColor = System.Drawing.Color.White
        Me.NameLabel.Location = New System.Drawing.Point(56, 61)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(81, 14)
        Me.NameLabel.TabIndex = 2
        Me.NameLabel.Text = "name"
        Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'memoForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(190, 150)
        Me.Controls.Add(Me.PictBox2)
        Me.Controls.Add(Me.NameLabel)
        Me.Controls.Add(Me.PictBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "memoForm"
        Me.Text = "Form4"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer))
        CType(Me.PictBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictBox1 As PictureBox
    Friend WithEvents Timermemo As Timer
    Friend WithEvents PictBox2 As PictureBox
    Friend WithEvents NameLabel As Label
End Class
