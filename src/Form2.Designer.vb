<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.Timerhide = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.XBut = New System.Windows.Forms.Button
        Me.GhostBut = New System.Windows.Forms.Button
        Me.MaxBut = New System.Windows.Forms.Button
        Me.HelpBut = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.helpbox = New System.Windows.Forms.Label
        Me.BackPanel = New System.Windows.Forms.Panel
        Me.Companycombo = New System.Windows.Forms.ComboBox
        Me.memoBut = New System.Windows.Forms.Button
        Me.wagesBut = New System.Windows.Forms.Button
        Me.DiaryBut = New System.Windows.Forms.Button
        Me.PhoneBut = New System.Windows.Forms.Button
        Me.DocBut = New System.Windows.Forms.Button
        Me.CreditBut = New System.Windows.Forms.Button
        Me.SaleBut = New System.Windows.Forms.Button
        Me.LedgerBut = New System.Windows.Forms.Button
        Me.UnlockBut = New System.Windows.Forms.Button
        Me.CalcBut = New System.Windows.Forms.Button
        Me.BackupBut = New System.Windows.Forms.Button
        Me.DesignBut = New System.Windows.Forms.Button
        Me.OrderBut = New System.Windows.Forms.Button
        Me.StockBut = New System.Windows.Forms.Button
        Me.InvoiceBut = New System.Windows.Forms.Button
        Me.BackPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timerhide
        '
        Me.Timerhide.Interval = 300
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.BlueViolet
        Me.Panel2.Location = New System.Drawing.Point(9, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(582, 6)
        Me.Panel2.TabIndex = 1
        '
        'XBut
        '
        Me.XBut.BackColor = System.Drawing.Color.Red
        Me.XBut.BackgroundImage = CType(resources.GetObject("XBut.BackgroundImage"), System.Drawing.Image)
        Me.XBut.FlatAppearance.BorderSize = 0
        Me.XBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.XBut.Location = New System.Drawing.Point(563, 4)
        Me.XBut.Name = "XBut"
        Me.XBut.Size = New System.Drawing.Size(19, 19)
        Me.XBut.TabIndex = 17
        Me.XBut.Tag = "Click to Exit Bizz Wizz "
        Me.XBut.Text = " "
        Me.XBut.UseVisualStyleBackColor = False
        '
        'GhostBut
        '
        Me.GhostBut.BackColor = System.Drawing.Color.Blue
        Me.GhostBut.BackgroundImage = CType(resources.GetObject("GhostBut.BackgroundImage"), System.Drawing.Image)
        Me.GhostBut.FlatAppearance.BorderSize = 0
        Me.GhostBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GhostBut.Location = New System.Drawing.Point(519, 4)
        Me.GhostBut.Name = "GhostBut"
        Me.GhostBut.Size = New System.Drawing.Size(19, 19)
        Me.GhostBut.TabIndex = 15
        Me.GhostBut.Tag = "Click to Ghost out Menu "
        Me.GhostBut.Text = " "
        Me.GhostBut.UseVisualStyleBackColor = False
        '
        'MaxBut
        '
        Me.MaxBut.BackColor = System.Drawing.Color.Blue
        Me.MaxBut.BackgroundImage = CType(resources.GetObject("MaxBut.BackgroundImage"), System.Drawing.Image)
        Me.MaxBut.FlatAppearance.BorderSize = 0
        Me.MaxBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MaxBut.Location = New System.Drawing.Point(541, 4)
        Me.MaxBut.Name = "MaxBut"
        Me.MaxBut.Size = New System.Drawing.Size(19, 19)
        Me.MaxBut.TabIndex = 18
        Me.MaxBut.Tag = "Click to show full size Menu "
        Me.MaxBut.UseVisualStyleBackColor = False
        '
        'HelpBut
        '
        Me.HelpBut.BackColor = System.Drawing.Color.Green
        Me.HelpBut.BackgroundImage = CType(resources.GetObject("HelpBut.BackgroundImage"), System.Drawing.Image)
        Me.HelpBut.Cursor = System.Windows.Forms.Cursors.Help
        Me.HelpBut.FlatAppearance.BorderSize = 0
        Me.HelpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HelpBut.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.HelpBut.Location = New System.Drawing.Point(496, 4)
        Me.HelpBut.Name = "HelpBut"
        Me.HelpBut.Size = New System.Drawing.Size(19, 19)
        Me.HelpBut.TabIndex = 16
        Me.HelpBut.Tag = "Click to Show Help "
        Me.HelpBut.Text = " "
        Me.HelpBut.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(185, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 20
        '
        'helpbox
        '
        Me.helpbox.AutoSize = True
        Me.helpbox.BackColor = System.Drawing.Color.LightSteelBlue
        Me.helpbox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.Location = New System.Drawing.Point(188, 31)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.helpbox.Size = New System.Drawing.Size(98, 18)
        Me.helpbox.TabIndex = 21
        Me.helpbox.Text = "Bizz Wizz Tool Bar"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.helpbox.UseCompatibleTextRendering = True
        Me.helpbox.UseMnemonic = False
        '
        'BackPanel
        '
        Me.BackPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackPanel.BackColor = System.Drawing.Color.Transparent
        Me.BackPanel.BackgroundImage = CType(resources.GetObject("BackPanel.BackgroundImage"), System.Drawing.Image)
        Me.BackPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BackPanel.Controls.Add(Me.Companycombo)
        Me.BackPanel.Controls.Add(Me.XBut)
        Me.BackPanel.Controls.Add(Me.memoBut)
        Me.BackPanel.Controls.Add(Me.GhostBut)
        Me.BackPanel.Controls.Add(Me.MaxBut)
        Me.BackPanel.Controls.Add(Me.wagesBut)
        Me.BackPanel.Controls.Add(Me.HelpBut)
        Me.BackPanel.Controls.Add(Me.DiaryBut)
        Me.BackPanel.Controls.Add(Me.PhoneBut)
        Me.BackPanel.Controls.Add(Me.DocBut)
        Me.BackPanel.Controls.Add(Me.CreditBut)
        Me.BackPanel.Controls.Add(Me.SaleBut)
        Me.BackPanel.Controls.Add(Me.LedgerBut)
        Me.BackPanel.Controls.Add(Me.UnlockBut)
        Me.BackPanel.Controls.Add(Me.CalcBut)
        Me.BackPanel.Controls.Add(Me.BackupBut)
        Me.BackPanel.Controls.Add(Me.DesignBut)
        Me.BackPanel.Controls.Add(Me.OrderBut)
        Me.BackPanel.Controls.Add(Me.StockBut)
        Me.BackPanel.Controls.Add(Me.InvoiceBut)
        Me.BackPanel.Location = New System.Drawing.Point(0, 2)
        Me.BackPanel.Name = "BackPanel"
        Me.BackPanel.Size = New System.Drawing.Size(600, 28)
        Me.BackPanel.TabIndex = 0
        Me.BackPanel.Tag = "Click & drag"
        '
        'Companycombo
        '
        Me.Companycombo.BackColor = System.Drawing.Color.Lavender
        Me.Companycombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Companycombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Companycombo.FormattingEnabled = True
        Me.Companycombo.Location = New System.Drawing.Point(381, 4)
        Me.Companycombo.MaxDropDownItems = 10
        Me.Companycombo.Name = "Companycombo"
        Me.Companycombo.Size = New System.Drawing.Size(112, 21)
        Me.Companycombo.TabIndex = 19
        Me.Companycombo.Tag = "Close All Sections before changing Company"
        '
        'memoBut
        '
        Me.memoBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.memoBut.FlatAppearance.BorderSize = 0
        Me.memoBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.memoBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cornsilk
        Me.memoBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.memoBut.Image = CType(resources.GetObject("memoBut.Image"), System.Drawing.Image)
        Me.memoBut.Location = New System.Drawing.Point(17, 4)
        Me.memoBut.Name = "memoBut"
        Me.memoBut.Padding = New System.Windows.Forms.Padding(0, 0, 1, 3)
        Me.memoBut.Size = New System.Drawing.Size(22, 22)
        Me.memoBut.TabIndex = 16
        Me.memoBut.Tag = "Click to load Memo Mail"
        Me.memoBut.UseVisualStyleBackColor = True
        '
        'wagesBut
        '
        Me.wagesBut.BackgroundImage = CType(resources.GetObject("wagesBut.BackgroundImage"), System.Drawing.Image)
        Me.wagesBut.FlatAppearance.BorderSize = 0
        Me.wagesBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.wagesBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cornsilk
        Me.wagesBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.wagesBut.Location = New System.Drawing.Point(308, 4)
        Me.wagesBut.Name = "wagesBut"
        Me.wagesBut.Size = New System.Drawing.Size(22, 22)
        Me.wagesBut.TabIndex = 15
        Me.wagesBut.Tag = "Click for payroll wages "
        Me.wagesBut.UseVisualStyleBackColor = True
        '
        'DiaryBut
        '
        Me.DiaryBut.BackgroundImage = Global.mainmenu.My.Resources.Resources.DIARY1
        Me.DiaryBut.FlatAppearance.BorderSize = 0
        Me.DiaryBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.DiaryBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cornsilk
        Me.DiaryBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DiaryBut.Location = New System.Drawing.Point(43, 4)
        Me.DiaryBut.Name = "DiaryBut"
        Me.DiaryBut.Size = New System.Drawing.Size(22, 22)
        Me.DiaryBut.TabIndex = 0
        Me.DiaryBut.Tag = "Click to load Diary "
        Me.DiaryBut.UseVisualStyleBackColor = True
        '
        'PhoneBut
        '
        Me.PhoneBut.BackgroundImage = CType(resources.GetObject("PhoneBut.BackgroundImage"), System.Drawing.Image)
        Me.PhoneBut.FlatAppearance.BorderSize = 0
        Me.PhoneBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.PhoneBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cornsilk
        Me.PhoneBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PhoneBut.Location = New System.Drawing.Point(67, 4)
        Me.PhoneBut.Name = "PhoneBut"
        Me.PhoneBut.Size = New System.Drawing.Size(22, 22)
        Me.PhoneBut.TabIndex = 1
        Me.PhoneBut.Tag = "Click to load Phone Book"
        Me.PhoneBut.UseVisualStyleBackColor = True
        '
        'DocBut
        '
        Me.DocBut.BackgroundImage = CType(resources.GetObject("DocBut.BackgroundImage"), System.Drawing.Image)
        Me.DocBut.FlatAppearance.BorderSize = 0
        Me.DocBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.DocBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cornsilk
        Me.DocBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DocBut.Location = New System.Drawing.Point(357, 4)
        Me.DocBut.Name = "DocBut"
        Me.DocBut.Size = New System.Drawing.Size(22, 22)
        Me.DocBut.TabIndex = 10
        Me.DocBut.Tag = "Click to load Document Manager"
        Me.DocBut.UseVisualStyleBackColor = True
        '
        'CreditBut
        '
        Me.CreditBut.BackgroundImage = CType(resources.GetObject("CreditBut.BackgroundImage"), System.Drawing.Image)
        Me.CreditBut.FlatAppearance.BorderSize = 0
        Me.CreditBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.CreditBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cornsilk
        Me.CreditBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CreditBut.Location = New System.Drawing.Point(211, 4)
        Me.CreditBut.Name = "CreditBut"
        Me.CreditBut.Size = New System.Drawing.Size(22, 22)
        Me.CreditBut.TabIndex = 13
        Me.CreditBut.Tag = "Click to load Creditors"
        Me.CreditBut.Text = " "
        Me.CreditBut.UseVisualStyleBackColor = True
        '
        'SaleBut
        '
        Me.SaleBut.BackgroundImage = CType(resources.GetObject("SaleBut.BackgroundImage"), System.Drawing.Image)
        Me.SaleBut.FlatAppearance.BorderSize = 0
        Me.SaleBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.SaleBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cornsilk
        Me.SaleBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SaleBut.Location = New System.Drawing.Point(187, 4)
        Me.SaleBut.Name = "SaleBut"
        Me.SaleBut.Size = New System.Drawing.Size(22, 22)
        Me.SaleBut.TabIndex = 12
        Me.SaleBut.Tag = "Click to load POS"
        Me.SaleBut.Text = " "
        Me.SaleBut.UseVisualStyleBackColor = True
        '
        'LedgerBut
        '
        Me.LedgerBut.BackgroundImage = CType(resources.GetObject("LedgerBut.BackgroundImage"), System.Drawing.Image)
        Me.LedgerBut.FlatAppearance.BorderSize = 0
        Me.LedgerBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.LedgerBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cornsilk
        Me.LedgerBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LedgerBut.Location = New System.Drawing.Point(163, 4)
        Me.LedgerBut.Name = "LedgerBut"
        Me.LedgerBut.Size = New System.Drawing.Size(22, 22)
        Me.LedgerBut.TabIndex = 11
        Me.LedgerBut.Tag = "Click to load Ledger"
        Me.LedgerBut.Text = " "
        Me.LedgerBut.UseVisualStyleBackColor = True
        '
        'UnlockBut
        '
        Me.UnlockBut.BackgroundImage = CType(resources.GetObject("UnlockBut.BackgroundImage"), System.Drawing.Image)
        Me.UnlockBut.FlatAppearance.BorderSize = 0
        Me.UnlockBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.UnlockBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cornsilk
        Me.UnlockBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UnlockBut.Location = New System.Drawing.Point(333, 4)
        Me.UnlockBut.Name = "UnlockBut"
        Me.UnlockBut.Size = New System.Drawing.Size(22, 22)
        Me.UnlockBut.TabIndex = 9
        Me.UnlockBut.Tag = "Click to load Unlock Form"
        Me.UnlockBut.UseVisualStyleBackColor = True
        '
        'CalcBut
        '
        Me.CalcBut.BackgroundImage = CType(resources.GetObject("CalcBut.BackgroundImage"), System.Drawing.Image)
        Me.CalcBut.FlatAppearance.BorderSize = 0
        Me.CalcBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.CalcBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cornsilk
        Me.CalcBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CalcBut.Location = New System.Drawing.Point(284, 4)
        Me.CalcBut.Name = "CalcBut"
        Me.CalcBut.Size = New System.Drawing.Size(22, 22)
        Me.CalcBut.TabIndex = 8
        Me.CalcBut.Tag = "Click to load Calculator"
        Me.CalcBut.UseVisualStyleBackColor = True
        '
        'BackupBut
        '
        Me.BackupBut.BackgroundImage = CType(resources.GetObject("BackupBut.BackgroundImage"), System.Drawing.Image)
        Me.BackupBut.FlatAppearance.BorderSize = 0
        Me.BackupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.BackupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cornsilk
        Me.BackupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BackupBut.Location = New System.Drawing.Point(260, 4)
        Me.BackupBut.Name = "BackupBut"
        Me.BackupBut.Size = New System.Drawing.Size(22, 22)
        Me.BackupBut.TabIndex = 7
        Me.BackupBut.Tag = "Click to load Backup"
        Me.BackupBut.UseVisualStyleBackColor = True
        '
        'DesignBut
        '
        Me.DesignBut.BackgroundImage = CType(resources.GetObject("DesignBut.BackgroundImage"), System.Drawing.Image)
        Me.DesignBut.FlatAppearance.BorderSize = 0
        Me.DesignBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.DesignBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cornsilk
        Me.DesignBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DesignBut.Location = New System.Drawing.Point(234, 4)
        Me.DesignBut.Name = "DesignBut"
        Me.DesignBut.Size = New System.Drawing.Size(22, 22)
        Me.DesignBut.TabIndex = 6
        Me.DesignBut.Tag = "Click to load Letter Head Designer"
        Me.DesignBut.UseVisualStyleBackColor = True
        '
        'OrderBut
        '
        Me.OrderBut.BackgroundImage = CType(resources.GetObject("OrderBut.BackgroundImage"), System.Drawing.Image)
        Me.OrderBut.FlatAppearance.BorderSize = 0
        Me.OrderBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.OrderBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cornsilk
        Me.OrderBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OrderBut.Location = New System.Drawing.Point(139, 4)
        Me.OrderBut.Name = "OrderBut"
        Me.OrderBut.Size = New System.Drawing.Size(22, 22)
        Me.OrderBut.TabIndex = 4
        Me.OrderBut.Tag = "Click to load Orders"
        Me.OrderBut.UseVisualStyleBackColor = True
        '
        'StockBut
        '
        Me.StockBut.BackgroundImage = CType(resources.GetObject("StockBut.BackgroundImage"), System.Drawing.Image)
        Me.StockBut.FlatAppearance.BorderSize = 0
        Me.StockBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.StockBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cornsilk
        Me.StockBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StockBut.Location = New System.Drawing.Point(115, 4)
        Me.StockBut.Name = "StockBut"
        Me.StockBut.Size = New System.Drawing.Size(22, 22)
        Me.StockBut.TabIndex = 3
        Me.StockBut.Tag = "Click to load Stock"
        Me.StockBut.UseVisualStyleBackColor = True
        '
        'InvoiceBut
        '
        Me.InvoiceBut.BackgroundImage = CType(resources.GetObject("InvoiceBut.BackgroundImage"), System.Drawing.Image)
        Me.InvoiceBut.FlatAppearance.BorderSize = 0
        Me.InvoiceBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.InvoiceBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cornsilk
        Me.InvoiceBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InvoiceBut.Location = New System.Drawing.Point(91, 4)
        Me.InvoiceBut.Name = "InvoiceBut"
        Me.InvoiceBut.Size = New System.Drawing.Size(22, 22)
        Me.InvoiceBut.TabIndex = 2
        Me.InvoiceBut.Tag = "Click to load Invoicing"
        Me.InvoiceBut.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.LightSlateGray
        Me.ClientSize = New System.Drawing.Size(600, 45)
        Me.ControlBox = False
        Me.Controls.Add(Me.helpbox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BackPanel)
        Me.Controls.Add(Me.Panel2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TransparencyKey = System.Drawing.Color.LightSlateGray
        Me.BackPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BackPanel As System.Windows.Forms.Panel
    Friend WithEvents Timerhide As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents XBut As System.Windows.Forms.Button
    Friend WithEvents HelpBut As System.Windows.Forms.Button
    Friend WithEvents GhostBut As System.Windows.Forms.Button
    Friend WithEvents DiaryBut As System.Windows.Forms.Button
    Friend WithEvents PhoneBut As System.Windows.Forms.Button
    Friend WithEvents DocBut As System.Windows.Forms.Button
    Friend WithEvents CreditBut As System.Windows.Forms.Button
    Friend WithEvents SaleBut As System.Windows.Forms.Button
    Friend WithEvents LedgerBut As System.Windows.Forms.Button
    Friend WithEvents UnlockBut As System.Windows.Forms.Button
    Friend WithEvents CalcBut As System.Windows.Forms.Button
    Friend WithEvents BackupBut As System.Windows.Forms.Button
    Friend WithEvents DesignBut As System.Windows.Forms.Button
    Friend WithEvents OrderBut As System.Windows.Forms.Button
    Friend WithEvents StockBut As System.Windows.Forms.Button
    Friend WithEvents InvoiceBut As System.Windows.Forms.Button
    Friend WithEvents MaxBut As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents wagesBut As System.Windows.Forms.Button
    Friend WithEvents memoBut As System.Windows.Forms.Button
    Friend WithEvents Companycombo As System.Windows.Forms.ComboBox
End Class
