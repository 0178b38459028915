Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.BackPanel = New System.Windows.Forms.Panel
        Me.SendPanel = New System.Windows.Forms.Panel
        Me.swapPanel = New System.Windows.Forms.Panel
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.WebPanel = New System.Windows.Forms.Panel
        Me.UtilityPanel = New System.Windows.Forms.Panel
        Me.ProgramPanel = New System.Windows.Forms.Panel
        Me.helptag = New System.Windows.Forms.Label
        Me.TopPanel = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.ProgramBut = New System.Windows.Forms.Button
        Me.UtilityBut = New System.Windows.Forms.Button
        Me.WebBut = New System.Windows.Forms.Button
        Me.MainBut = New System.Windows.Forms.Button
        Me.dateLabel = New System.Windows.Forms.Label
        Me.whtBut = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.topbutpanel = New System.Windows.Forms.Panel
        Me.HelpBut = New System.Windows.Forms.Button
        Me.Tminbut = New System.Windows.Forms.Button
        Me.texitbut = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.DiaryBut = New System.Windows.Forms.Button
        Me.PhoneBut = New System.Windows.Forms.Button
        Me.DocumentsBut = New System.Windows.Forms.Button
        Me.InvoiceBut = New System.Windows.Forms.Button
        Me.OrdersBut = New System.Windows.Forms.Button
        Me.POSaleBut = New System.Windows.Forms.Button
        Me.LedgerBut = New System.Windows.Forms.Button
        Me.Creditors = New System.Windows.Forms.Button
        Me.wagesBut = New System.Windows.Forms.Button
        Me.StockBut = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.CalulatorBut = New System.Windows.Forms.Button
        Me.Backup = New System.Windows.Forms.Button
        Me.UninstallBut = New System.Windows.Forms.Button
        Me.DesignerBut = New System.Windows.Forms.Button
        Me.UnlockBut = New System.Windows.Forms.Button
        Me.PurchaseBut = New System.Windows.Forms.Button
        Me.LoadOldVersionDataBut = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.mailMemoBut = New System.Windows.Forms.Button
        Me.emailbut = New System.Windows.Forms.Button
        Me.EmailBWBut = New System.Windows.Forms.Button
        Me.BWHomeBut = New System.Windows.Forms.Button
        Me.BWNewsBut = New System.Windows.Forms.Button
        Me.GoogleBut = New System.Windows.Forms.Button
        Me.ooffBut = New System.Windows.Forms.Button
        Me.UpdatesBut = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.BuzCombo = New System.Windows.Forms.ComboBox
        Me.addCompanyBut = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.pathlabel = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.computerBox = New System.Windows.Forms.TextBox
        Me.compChgBut = New System.Windows.Forms.Button
        Me.swapBut = New System.Windows.Forms.Button
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.salesCombo = New System.Windows.Forms.ComboBox
        Me.UserChangeBut = New System.Windows.Forms.Button
        Me.LoginBut = New System.Windows.Forms.Button
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.ToolbarCheck = New System.Windows.Forms.CheckBox
        Me.ToolbarChange = New System.Windows.Forms.CheckBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.maxallCk = New System.Windows.Forms.CheckBox
        Me.maxheightCk = New System.Windows.Forms.CheckBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.scrollbutCk = New System.Windows.Forms.CheckBox
        Me.autohideoffCk = New System.Windows.Forms.CheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.swapPictBox = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.swapBut1 = New System.Windows.Forms.Button
        Me.swapBut2 = New System.Windows.Forms.Button
        Me.swapBut3 = New System.Windows.Forms.Button
        Me.swapBut4 = New System.Windows.Forms.Button
        Me.abortBut = New System.Windows.Forms.Button
        Me.dessignbut2 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.NameLabel = New System.Windows.Forms.Label
        Me.AddressLabel = New System.Windows.Forms.Label
        Me.CityPostLabel = New System.Windows.Forms.Label
        Me.PhoneLabel = New System.Windows.Forms.Label
        Me.ABNLabel = New System.Windows.Forms.Label
        Me.EmailLabel = New System.Windows.Forms.Label
        Me.Spare1Label = New System.Windows.Forms.Label
        Me.Spare2Label = New System.Windows.Forms.Label
        Me.BizPic = New System.Windows.Forms.PictureBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.HelpBox = New System.Windows.Forms.Label
        Me.VersionLabel = New System.Windows.Forms.Label
        Me.PurchaseButPanel = New System.Windows.Forms.Panel
        Me.PurchaseBut2 = New System.Windows.Forms.Button
        Me.verLabel = New System.Windows.Forms.Label
        Me.mainTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.BackPanel.SuspendLayout()
        Me.SendPanel.SuspendLayout()
        Me.swapPanel.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.WebPanel.SuspendLayout()
        Me.UtilityPanel.SuspendLayout()
        Me.ProgramPanel.SuspendLayout()
        Me.TopPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.PurchaseButPanel.SuspendLayout()
        CType(Me.swapPictBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BizPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BackPanel
        '
        Me.BackPanel.Controls.Add(Me.SendPanel)
        Me.BackPanel.Controls.Add(Me.swapPanel)
        Me.BackPanel.Controls.Add(Me.MainPanel)
        Me.BackPanel.Controls.Add(Me.WebPanel)
        Me.BackPanel.Controls.Add(Me.UtilityPanel)
        Me.BackPanel.Controls.Add(Me.ProgramPanel)
        Me.BackPanel.Controls.Add(Me.helptag)
        Me.BackPanel.Controls.Add(Me.TopPanel)
        Me.BackPanel.Controls.Add(Me.Panel1)
        Me.BackPanel.Controls.Add(Me.Panel8)
        Me.BackPanel.Location = New System.Drawing.Point(0, 0)
        Me.BackPanel.Name = "BackPanel"
        Me.BackPanel.Size = New System.Drawing.Size(822, 340)
        Me.BackPanel.TabIndex = 0
        '
        'SendPanel
        '
        Me.SendPanel.BackColor = System.Drawing.Color.LightYellow
        Me.SendPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendPanel.Controls.Add(Me.PictureBox1)
        Me.SendPanel.Controls.Add(Me.Label27)
        Me.SendPanel.Location = New System.Drawing.Point(240, 114)
        Me.SendPanel.Name = "SendPanel"
        Me.SendPanel.Size = New System.Drawing.Size(340, 60)
        Me.SendPanel.TabIndex = 0
        Me.SendPanel.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.mainmenu.My.Resources.Resources.white
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(8, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(48, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(84, 13)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Sending Mail..."
        '
        'swapPanel
        '
        Me.swapPanel.BackColor = System.Drawing.Color.Lavender
        Me.swapPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.swapPanel.Controls.Add(Me.swapPictBox)
        Me.swapPanel.Controls.Add(Me.Label6)
        Me.swapPanel.Controls.Add(Me.swapBut1)
        Me.swapPanel.Controls.Add(Me.swapBut2)
        Me.swapPanel.Controls.Add(Me.swapBut3)
        Me.swapPanel.Controls.Add(Me.swapBut4)
        Me.swapPanel.Controls.Add(Me.abortBut)
        Me.swapPanel.Controls.Add(Me.dessignbut2)
        Me.swapPanel.Location = New System.Drawing.Point(160, 38)
        Me.swapPanel.Name = "swapPanel"
        Me.swapPanel.Size = New System.Drawing.Size(600, 250)
        Me.swapPanel.TabIndex = 1
        Me.swapPanel.Visible = False
        '
        'swapPictBox
        '
        Me.swapPictBox.BackColor = System.Drawing.Color.White
        Me.swapPictBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.swapPictBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.swapPictBox.Location = New System.Drawing.Point(8, 8)
        Me.swapPictBox.Name = "swapPictBox"
        Me.swapPictBox.Size = New System.Drawing.Size(300, 200)
        Me.swapPictBox.TabIndex = 0
        Me.swapPictBox.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(316, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Choose a letterhead"
        '
        'swapBut1
        '
        Me.swapBut1.Location = New System.Drawing.Point(316, 28)
        Me.swapBut1.Name = "swapBut1"
        Me.swapBut1.Size = New System.Drawing.Size(110, 28)
        Me.swapBut1.TabIndex = 2
        Me.swapBut1.Tag = "Click to use letterhead 1"
        Me.swapBut1.Text = "Letterhead 1"
        Me.swapBut1.UseVisualStyleBackColor = True
        '
        'swapBut2
        '
        Me.swapBut2.Location = New System.Drawing.Point(316, 60)
        Me.swapBut2.Name = "swapBut2"
        Me.swapBut2.Size = New System.Drawing.Size(110, 28)
        Me.swapBut2.TabIndex = 3
        Me.swapBut2.Tag = "Click to use letterhead 2"
        Me.swapBut2.Text = "Letterhead 2"
        Me.swapBut2.UseVisualStyleBackColor = True
        '
        'swapBut3
        '
        Me.swapBut3.Location = New System.Drawing.Point(316, 92)
        Me.swapBut3.Name = "swapBut3"
        Me.swapBut3.Size = New System.Drawing.Size(110, 28)
        Me.swapBut3.TabIndex = 4
        Me.swapBut3.Tag = "Click to use letterhead 3"
        Me.swapBut3.Text = "Letterhead 3"
        Me.swapBut3.UseVisualStyleBackColor = True
        '
        'swapBut4
        '
        Me.swapBut4.Location = New System.Drawing.Point(316, 124)
        Me.swapBut4.Name = "swapBut4"
        Me.swapBut4.Size = New System.Drawing.Size(110, 28)
        Me.swapBut4.TabIndex = 5
        Me.swapBut4.Tag = "Click to use letterhead 4"
        Me.swapBut4.Text = "Letterhead 4"
        Me.swapBut4.UseVisualStyleBackColor = True
        '
        'abortBut
        '
        Me.abortBut.Location = New System.Drawing.Point(316, 168)
        Me.abortBut.Name = "abortBut"
        Me.abortBut.Size = New System.Drawing.Size(110, 28)
        Me.abortBut.TabIndex = 6
        Me.abortBut.Tag = "Click to go back without changing"
        Me.abortBut.Text = "Cancel"
        Me.abortBut.UseVisualStyleBackColor = True
        '
        'dessignbut2
        '
        Me.dessignbut2.Location = New System.Drawing.Point(316, 200)
        Me.dessignbut2.Name = "dessignbut2"
        Me.dessignbut2.Size = New System.Drawing.Size(110, 28)
        Me.dessignbut2.TabIndex = 7
        Me.dessignbut2.Tag = "Click to load Letter Head Designer (the menu closes)"
        Me.dessignbut2.Text = "Designer"
        Me.dessignbut2.UseVisualStyleBackColor = True
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.Lavender
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.Label22)
        Me.MainPanel.Controls.Add(Me.BuzCombo)
        Me.MainPanel.Controls.Add(Me.addCompanyBut)
        Me.MainPanel.Controls.Add(Me.Label20)
        Me.MainPanel.Controls.Add(Me.pathlabel)
        Me.MainPanel.Controls.Add(Me.Panel4)
        Me.MainPanel.Controls.Add(Me.Label23)
        Me.MainPanel.Controls.Add(Me.Label28)
        Me.MainPanel.Controls.Add(Me.computerBox)
        Me.MainPanel.Controls.Add(Me.compChgBut)
        Me.MainPanel.Controls.Add(Me.swapBut)
        Me.MainPanel.Controls.Add(Me.Panel5)
        Me.MainPanel.Controls.Add(Me.Label24)
        Me.MainPanel.Controls.Add(Me.Label26)
        Me.MainPanel.Controls.Add(Me.salesCombo)
        Me.MainPanel.Controls.Add(Me.UserChangeBut)
        Me.MainPanel.Controls.Add(Me.LoginBut)
        Me.MainPanel.Controls.Add(Me.Panel7)
        Me.MainPanel.Controls.Add(Me.Label25)
        Me.MainPanel.Controls.Add(Me.ToolbarCheck)
        Me.MainPanel.Controls.Add(Me.ToolbarChange)
        Me.MainPanel.Controls.Add(Me.Label29)
        Me.MainPanel.Controls.Add(Me.maxallCk)
        Me.MainPanel.Controls.Add(Me.maxheightCk)
        Me.MainPanel.Controls.Add(Me.Label30)
        Me.MainPanel.Controls.Add(Me.scrollbutCk)
        Me.MainPanel.Controls.Add(Me.autohideoffCk)
        Me.MainPanel.Controls.Add(Me.Panel6)
        Me.MainPanel.Location = New System.Drawing.Point(160, 38)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(600, 250)
        Me.MainPanel.TabIndex = 2
        Me.MainPanel.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(8, 6)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(51, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Company"
        '
        'BuzCombo
        '
        Me.BuzCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BuzCombo.FormattingEnabled = True
        Me.BuzCombo.Location = New System.Drawing.Point(8, 24)
        Me.BuzCombo.Name = "BuzCombo"
        Me.BuzCombo.Size = New System.Drawing.Size(240, 21)
        Me.BuzCombo.TabIndex = 1
        Me.BuzCombo.Tag = "Select the company to work with"
        '
        'addCompanyBut
        '
        Me.addCompanyBut.Location = New System.Drawing.Point(254, 22)
        Me.addCompanyBut.Name = "addCompanyBut"
        Me.addCompanyBut.Size = New System.Drawing.Size(110, 25)
        Me.addCompanyBut.TabIndex = 2
        Me.addCompanyBut.Tag = "Click to add a new company (the menu closes)"
        Me.addCompanyBut.Text = "Add Company"
        Me.addCompanyBut.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 52)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 13)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Data folder:"
        '
        'pathlabel
        '
        Me.pathlabel.AutoSize = True
        Me.pathlabel.Location = New System.Drawing.Point(78, 52)
        Me.pathlabel.Name = "pathlabel"
        Me.pathlabel.Size = New System.Drawing.Size(290, 13)
        Me.pathlabel.TabIndex = 4
        Me.pathlabel.Text = " "
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.SlateBlue
        Me.Panel4.Location = New System.Drawing.Point(8, 72)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(356, 2)
        Me.Panel4.TabIndex = 5
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(8, 80)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 13)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "Computer"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(8, 101)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(72, 13)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "Computer No."
        '
        'computerBox
        '
        Me.computerBox.Location = New System.Drawing.Point(86, 98)
        Me.computerBox.Name = "computerBox"
        Me.computerBox.ReadOnly = True
        Me.computerBox.Size = New System.Drawing.Size(40, 20)
        Me.computerBox.TabIndex = 8
        '
        'compChgBut
        '
        Me.compChgBut.Location = New System.Drawing.Point(132, 96)
        Me.compChgBut.Name = "compChgBut"
        Me.compChgBut.Size = New System.Drawing.Size(110, 25)
        Me.compChgBut.TabIndex = 9
        Me.compChgBut.Tag = "Click to change this computer's number"
        Me.compChgBut.Text = "Change"
        Me.compChgBut.UseVisualStyleBackColor = True
        '
        'swapBut
        '
        Me.swapBut.Location = New System.Drawing.Point(254, 96)
        Me.swapBut.Name = "swapBut"
        Me.swapBut.Size = New System.Drawing.Size(110, 25)
        Me.swapBut.TabIndex = 10
        Me.swapBut.Tag = "Click to swap the letterhead"
        Me.swapBut.Text = "Swap Letterhead"
        Me.swapBut.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.SlateBlue
        Me.Panel5.Location = New System.Drawing.Point(8, 128)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(356, 2)
        Me.Panel5.TabIndex = 11
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 136)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 13)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "User"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(8, 157)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(72, 13)
        Me.Label26.TabIndex = 13
        Me.Label26.Text = "Sales Person:"
        '
        'salesCombo
        '
        Me.salesCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.salesCombo.FormattingEnabled = True
        Me.salesCombo.Location = New System.Drawing.Point(86, 154)
        Me.salesCombo.Name = "salesCombo"
        Me.salesCombo.Size = New System.Drawing.Size(160, 21)
        Me.salesCombo.TabIndex = 14
        Me.salesCombo.Tag = "Select the sales person for this computer"
        '
        'UserChangeBut
        '
        Me.UserChangeBut.Location = New System.Drawing.Point(254, 152)
        Me.UserChangeBut.Name = "UserChangeBut"
        Me.UserChangeBut.Size = New System.Drawing.Size(110, 25)
        Me.UserChangeBut.TabIndex = 15
        Me.UserChangeBut.Tag = "Click to change the selected sales person's name and email"
        Me.UserChangeBut.Text = "Change Name"
        Me.UserChangeBut.UseVisualStyleBackColor = True
        '
        'LoginBut
        '
        Me.LoginBut.Location = New System.Drawing.Point(254, 182)
        Me.LoginBut.Name = "LoginBut"
        Me.LoginBut.Size = New System.Drawing.Size(110, 25)
        Me.LoginBut.TabIndex = 16
        Me.LoginBut.Tag = "Click to log in"
        Me.LoginBut.Text = "Login"
        Me.LoginBut.Visible = False
        Me.LoginBut.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.SlateBlue
        Me.Panel7.Location = New System.Drawing.Point(372, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(2, 236)
        Me.Panel7.TabIndex = 17
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(380, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(34, 13)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "Menu"
        '
        'ToolbarCheck
        '
        Me.ToolbarCheck.AutoSize = True
        Me.ToolbarCheck.Location = New System.Drawing.Point(380, 24)
        Me.ToolbarCheck.Name = "ToolbarCheck"
        Me.ToolbarCheck.Size = New System.Drawing.Size(140, 17)
        Me.ToolbarCheck.TabIndex = 19
        Me.ToolbarCheck.Tag = "Tick to always start as the toolbar"
        Me.ToolbarCheck.Text = "Always start as toolbar"
        Me.ToolbarCheck.UseVisualStyleBackColor = True
        '
        'ToolbarChange
        '
        Me.ToolbarChange.AutoSize = True
        Me.ToolbarChange.Location = New System.Drawing.Point(380, 46)
        Me.ToolbarChange.Name = "ToolbarChange"
        Me.ToolbarChange.Size = New System.Drawing.Size(164, 17)
        Me.ToolbarChange.TabIndex = 20
        Me.ToolbarChange.Tag = "Tick to change to the toolbar when a program loads"
        Me.ToolbarChange.Text = "Toolbar when a program loads"
        Me.ToolbarChange.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(380, 74)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(28, 13)
        Me.Label29.TabIndex = 21
        Me.Label29.Text = "Lists"
        '
        'maxallCk
        '
        Me.maxallCk.AutoSize = True
        Me.maxallCk.Location = New System.Drawing.Point(380, 92)
        Me.maxallCk.Name = "maxallCk"
        Me.maxallCk.Size = New System.Drawing.Size(96, 17)
        Me.maxallCk.TabIndex = 22
        Me.maxallCk.Tag = "Tick to show lists at full size"
        Me.maxallCk.Text = "Maximise lists"
        Me.maxallCk.UseVisualStyleBackColor = True
        '
        'maxheightCk
        '
        Me.maxheightCk.AutoSize = True
        Me.maxheightCk.Location = New System.Drawing.Point(380, 114)
        Me.maxheightCk.Name = "maxheightCk"
        Me.maxheightCk.Size = New System.Drawing.Size(98, 17)
        Me.maxheightCk.TabIndex = 23
        Me.maxheightCk.Tag = "Tick to show lists at full height"
        Me.maxheightCk.Text = "Full height lists"
        Me.maxheightCk.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(380, 142)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(51, 13)
        Me.Label30.TabIndex = 24
        Me.Label30.Text = "Windows"
        '
        'scrollbutCk
        '
        Me.scrollbutCk.AutoSize = True
        Me.scrollbutCk.Location = New System.Drawing.Point(380, 160)
        Me.scrollbutCk.Name = "scrollbutCk"
        Me.scrollbutCk.Size = New System.Drawing.Size(94, 17)
        Me.scrollbutCk.TabIndex = 25
        Me.scrollbutCk.Tag = "Tick to show scroll buttons"
        Me.scrollbutCk.Text = "Scroll buttons"
        Me.scrollbutCk.UseVisualStyleBackColor = True
        '
        'autohideoffCk
        '
        Me.autohideoffCk.AutoSize = True
        Me.autohideoffCk.Location = New System.Drawing.Point(380, 182)
        Me.autohideoffCk.Name = "autohideoffCk"
        Me.autohideoffCk.Size = New System.Drawing.Size(88, 17)
        Me.autohideoffCk.TabIndex = 26
        Me.autohideoffCk.Tag = "Tick to stop the menus hiding"
        Me.autohideoffCk.Text = "Auto-hide off"
        Me.autohideoffCk.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(131, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(380, 212)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(20, 20)
        Me.Panel6.TabIndex = 27
        Me.Panel6.Tag = "Click to see through the blue background (F2 back, F3 again)"
        '
        'WebPanel
        '
        Me.WebPanel.BackColor = System.Drawing.Color.Lavender
        Me.WebPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WebPanel.Controls.Add(Me.Panel3)
        Me.WebPanel.Controls.Add(Me.Label12)
        Me.WebPanel.Controls.Add(Me.Label13)
        Me.WebPanel.Controls.Add(Me.Label14)
        Me.WebPanel.Controls.Add(Me.Label15)
        Me.WebPanel.Controls.Add(Me.mailMemoBut)
        Me.WebPanel.Controls.Add(Me.emailbut)
        Me.WebPanel.Controls.Add(Me.EmailBWBut)
        Me.WebPanel.Controls.Add(Me.BWHomeBut)
        Me.WebPanel.Controls.Add(Me.BWNewsBut)
        Me.WebPanel.Controls.Add(Me.GoogleBut)
        Me.WebPanel.Controls.Add(Me.ooffBut)
        Me.WebPanel.Controls.Add(Me.UpdatesBut)
        Me.WebPanel.Location = New System.Drawing.Point(109, 38)
        Me.WebPanel.Name = "WebPanel"
        Me.WebPanel.Size = New System.Drawing.Size(430, 160)
        Me.WebPanel.TabIndex = 3
        Me.WebPanel.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SlateBlue
        Me.Panel3.Location = New System.Drawing.Point(140, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(2, 120)
        Me.Panel3.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Mail"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(148, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Web pages"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(286, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Office"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(286, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Updates"
        '
        'mailMemoBut
        '
        Me.mailMemoBut.Location = New System.Drawing.Point(8, 24)
        Me.mailMemoBut.Name = "mailMemoBut"
        Me.mailMemoBut.Size = New System.Drawing.Size(126, 28)
        Me.mailMemoBut.TabIndex = 5
        Me.mailMemoBut.Tag = "Click to load Memo Mail"
        Me.mailMemoBut.Text = "Memo Mail"
        Me.mailMemoBut.UseVisualStyleBackColor = True
        '
        'emailbut
        '
        Me.emailbut.Location = New System.Drawing.Point(8, 56)
        Me.emailbut.Name = "emailbut"
        Me.emailbut.Size = New System.Drawing.Size(126, 28)
        Me.emailbut.TabIndex = 6
        Me.emailbut.Tag = "Click to send an email"
        Me.emailbut.Text = "Email"
        Me.emailbut.UseVisualStyleBackColor = True
        '
        'EmailBWBut
        '
        Me.EmailBWBut.Location = New System.Drawing.Point(8, 88)
        Me.EmailBWBut.Name = "EmailBWBut"
        Me.EmailBWBut.Size = New System.Drawing.Size(126, 28)
        Me.EmailBWBut.TabIndex = 7
        Me.EmailBWBut.Tag = "Click to send an email to support"
        Me.EmailBWBut.Text = "Email Support"
        Me.EmailBWBut.UseVisualStyleBackColor = True
        '
        'BWHomeBut
        '
        Me.BWHomeBut.Location = New System.Drawing.Point(148, 24)
        Me.BWHomeBut.Name = "BWHomeBut"
        Me.BWHomeBut.Size = New System.Drawing.Size(130, 28)
        Me.BWHomeBut.TabIndex = 8
        Me.BWHomeBut.Tag = "Click to open the home web page"
        Me.BWHomeBut.Text = "Home Page"
        Me.BWHomeBut.UseVisualStyleBackColor = True
        '
        'BWNewsBut
        '
        Me.BWNewsBut.Location = New System.Drawing.Point(148, 56)
        Me.BWNewsBut.Name = "BWNewsBut"
        Me.BWNewsBut.Size = New System.Drawing.Size(130, 28)
        Me.BWNewsBut.TabIndex = 9
        Me.BWNewsBut.Tag = "Click to open the news web page"
        Me.BWNewsBut.Text = "News"
        Me.BWNewsBut.UseVisualStyleBackColor = True
        '
        'GoogleBut
        '
        Me.GoogleBut.Location = New System.Drawing.Point(148, 88)
        Me.GoogleBut.Name = "GoogleBut"
        Me.GoogleBut.Size = New System.Drawing.Size(130, 28)
        Me.GoogleBut.TabIndex = 10
        Me.GoogleBut.Tag = "Click to search the web"
        Me.GoogleBut.Text = "Web Search"
        Me.GoogleBut.UseVisualStyleBackColor = True
        '
        'ooffBut
        '
        Me.ooffBut.Location = New System.Drawing.Point(286, 24)
        Me.ooffBut.Name = "ooffBut"
        Me.ooffBut.Size = New System.Drawing.Size(130, 28)
        Me.ooffBut.TabIndex = 11
        Me.ooffBut.Tag = "Click to load the office programs"
        Me.ooffBut.Text = "Office"
        Me.ooffBut.UseVisualStyleBackColor = True
        '
        'UpdatesBut
        '
        Me.UpdatesBut.Location = New System.Drawing.Point(286, 90)
        Me.UpdatesBut.Name = "UpdatesBut"
        Me.UpdatesBut.Size = New System.Drawing.Size(130, 28)
        Me.UpdatesBut.TabIndex = 12
        Me.UpdatesBut.Tag = "Click to download the latest update"
        Me.UpdatesBut.Text = "Updates"
        Me.UpdatesBut.UseVisualStyleBackColor = True
        '
        'UtilityPanel
        '
        Me.UtilityPanel.BackColor = System.Drawing.Color.Lavender
        Me.UtilityPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UtilityPanel.Controls.Add(Me.Label21)
        Me.UtilityPanel.Controls.Add(Me.Label16)
        Me.UtilityPanel.Controls.Add(Me.Label17)
        Me.UtilityPanel.Controls.Add(Me.Label18)
        Me.UtilityPanel.Controls.Add(Me.Label19)
        Me.UtilityPanel.Controls.Add(Me.CalulatorBut)
        Me.UtilityPanel.Controls.Add(Me.Backup)
        Me.UtilityPanel.Controls.Add(Me.UninstallBut)
        Me.UtilityPanel.Controls.Add(Me.DesignerBut)
        Me.UtilityPanel.Controls.Add(Me.UnlockBut)
        Me.UtilityPanel.Controls.Add(Me.PurchaseBut)
        Me.UtilityPanel.Controls.Add(Me.LoadOldVersionDataBut)
        Me.UtilityPanel.Location = New System.Drawing.Point(30, 38)
        Me.UtilityPanel.Name = "UtilityPanel"
        Me.UtilityPanel.Size = New System.Drawing.Size(430, 160)
        Me.UtilityPanel.TabIndex = 4
        Me.UtilityPanel.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(8, 136)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Utilities"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Tools"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(146, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Letterhead"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(284, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(30, 13)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Data"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(146, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 13)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Licence"
        '
        'CalulatorBut
        '
        Me.CalulatorBut.Location = New System.Drawing.Point(8, 24)
        Me.CalulatorBut.Name = "CalulatorBut"
        Me.CalulatorBut.Size = New System.Drawing.Size(130, 28)
        Me.CalulatorBut.TabIndex = 5
        Me.CalulatorBut.Tag = "Click to load Calculator"
        Me.CalulatorBut.Text = "Calculator"
        Me.CalulatorBut.UseVisualStyleBackColor = True
        '
        'Backup
        '
        Me.Backup.Location = New System.Drawing.Point(8, 56)
        Me.Backup.Name = "Backup"
        Me.Backup.Size = New System.Drawing.Size(130, 28)
        Me.Backup.TabIndex = 6
        Me.Backup.Tag = "Click to load Backup"
        Me.Backup.Text = "Backup"
        Me.Backup.UseVisualStyleBackColor = True
        '
        'UninstallBut
        '
        Me.UninstallBut.Location = New System.Drawing.Point(8, 88)
        Me.UninstallBut.Name = "UninstallBut"
        Me.UninstallBut.Size = New System.Drawing.Size(130, 28)
        Me.UninstallBut.TabIndex = 7
        Me.UninstallBut.Tag = "Click to see how to uninstall"
        Me.UninstallBut.Text = "Uninstall"
        Me.UninstallBut.UseVisualStyleBackColor = True
        '
        'DesignerBut
        '
        Me.DesignerBut.Location = New System.Drawing.Point(146, 24)
        Me.DesignerBut.Name = "DesignerBut"
        Me.DesignerBut.Size = New System.Drawing.Size(130, 28)
        Me.DesignerBut.TabIndex = 8
        Me.DesignerBut.Tag = "Click to load Letter Head Designer (the menu closes)"
        Me.DesignerBut.Text = "Designer"
        Me.DesignerBut.UseVisualStyleBackColor = True
        '
        'UnlockBut
        '
        Me.UnlockBut.Location = New System.Drawing.Point(146, 90)
        Me.UnlockBut.Name = "UnlockBut"
        Me.UnlockBut.Size = New System.Drawing.Size(130, 28)
        Me.UnlockBut.TabIndex = 9
        Me.UnlockBut.Tag = "Click to enter an unlock code"
        Me.UnlockBut.Text = "Unlock"
        Me.UnlockBut.UseVisualStyleBackColor = True
        '
        'PurchaseBut
        '
        Me.PurchaseBut.Location = New System.Drawing.Point(146, 122)
        Me.PurchaseBut.Name = "PurchaseBut"
        Me.PurchaseBut.Size = New System.Drawing.Size(130, 28)
        Me.PurchaseBut.TabIndex = 10
        Me.PurchaseBut.Tag = "Click to order the full version"
        Me.PurchaseBut.Text = "Purchase"
        Me.PurchaseBut.UseVisualStyleBackColor = True
        '
        'LoadOldVersionDataBut
        '
        Me.LoadOldVersionDataBut.Location = New System.Drawing.Point(284, 24)
        Me.LoadOldVersionDataBut.Name = "LoadOldVersionDataBut"
        Me.LoadOldVersionDataBut.Size = New System.Drawing.Size(130, 28)
        Me.LoadOldVersionDataBut.TabIndex = 11
        Me.LoadOldVersionDataBut.Tag = "Click to import data from an old version (the menu closes)"
        Me.LoadOldVersionDataBut.Text = "Import Old Data"
        Me.LoadOldVersionDataBut.UseVisualStyleBackColor = True
        '
        'ProgramPanel
        '
        Me.ProgramPanel.BackColor = System.Drawing.Color.Lavender
        Me.ProgramPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ProgramPanel.Controls.Add(Me.Label1)
        Me.ProgramPanel.Controls.Add(Me.Label2)
        Me.ProgramPanel.Controls.Add(Me.Label3)
        Me.ProgramPanel.Controls.Add(Me.Label4)
        Me.ProgramPanel.Controls.Add(Me.Label5)
        Me.ProgramPanel.Controls.Add(Me.DiaryBut)
        Me.ProgramPanel.Controls.Add(Me.PhoneBut)
        Me.ProgramPanel.Controls.Add(Me.DocumentsBut)
        Me.ProgramPanel.Controls.Add(Me.InvoiceBut)
        Me.ProgramPanel.Controls.Add(Me.OrdersBut)
        Me.ProgramPanel.Controls.Add(Me.POSaleBut)
        Me.ProgramPanel.Controls.Add(Me.LedgerBut)
        Me.ProgramPanel.Controls.Add(Me.Creditors)
        Me.ProgramPanel.Controls.Add(Me.wagesBut)
        Me.ProgramPanel.Controls.Add(Me.StockBut)
        Me.ProgramPanel.Location = New System.Drawing.Point(4, 38)
        Me.ProgramPanel.Name = "ProgramPanel"
        Me.ProgramPanel.Size = New System.Drawing.Size(562, 146)
        Me.ProgramPanel.TabIndex = 5
        Me.ProgramPanel.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 124)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Programs"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Daily"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(146, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Selling"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(284, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Accounts"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(422, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Stock"
        '
        'DiaryBut
        '
        Me.DiaryBut.Location = New System.Drawing.Point(8, 24)
        Me.DiaryBut.Name = "DiaryBut"
        Me.DiaryBut.Size = New System.Drawing.Size(130, 28)
        Me.DiaryBut.TabIndex = 5
        Me.DiaryBut.Tag = "Click to load Diary"
        Me.DiaryBut.Text = "Diary"
        Me.DiaryBut.UseVisualStyleBackColor = True
        '
        'PhoneBut
        '
        Me.PhoneBut.Location = New System.Drawing.Point(8, 56)
        Me.PhoneBut.Name = "PhoneBut"
        Me.PhoneBut.Size = New System.Drawing.Size(130, 28)
        Me.PhoneBut.TabIndex = 6
        Me.PhoneBut.Tag = "Click to load Phone Book"
        Me.PhoneBut.Text = "Phone Book"
        Me.PhoneBut.UseVisualStyleBackColor = True
        '
        'DocumentsBut
        '
        Me.DocumentsBut.Location = New System.Drawing.Point(8, 88)
        Me.DocumentsBut.Name = "DocumentsBut"
        Me.DocumentsBut.Size = New System.Drawing.Size(130, 28)
        Me.DocumentsBut.TabIndex = 7
        Me.DocumentsBut.Tag = "Click to load Document Manager"
        Me.DocumentsBut.Text = "Documents"
        Me.DocumentsBut.UseVisualStyleBackColor = True
        '
        'InvoiceBut
        '
        Me.InvoiceBut.Location = New System.Drawing.Point(146, 24)
        Me.InvoiceBut.Name = "InvoiceBut"
        Me.InvoiceBut.Size = New System.Drawing.Size(130, 28)
        Me.InvoiceBut.TabIndex = 8
        Me.InvoiceBut.Tag = "Click to load Invoicing"
        Me.InvoiceBut.Text = "Invoicing"
        Me.InvoiceBut.UseVisualStyleBackColor = True
        '
        'OrdersBut
        '
        Me.OrdersBut.Location = New System.Drawing.Point(146, 56)
        Me.OrdersBut.Name = "OrdersBut"
        Me.OrdersBut.Size = New System.Drawing.Size(130, 28)
        Me.OrdersBut.TabIndex = 9
        Me.OrdersBut.Tag = "Click to load Orders"
        Me.OrdersBut.Text = "Orders"
        Me.OrdersBut.UseVisualStyleBackColor = True
        '
        'POSaleBut
        '
        Me.POSaleBut.Location = New System.Drawing.Point(146, 88)
        Me.POSaleBut.Name = "POSaleBut"
        Me.POSaleBut.Size = New System.Drawing.Size(130, 28)
        Me.POSaleBut.TabIndex = 10
        Me.POSaleBut.Tag = "Click to load Point of Sale"
        Me.POSaleBut.Text = "Point of Sale"
        Me.POSaleBut.UseVisualStyleBackColor = True
        '
        'LedgerBut
        '
        Me.LedgerBut.Location = New System.Drawing.Point(284, 24)
        Me.LedgerBut.Name = "LedgerBut"
        Me.LedgerBut.Size = New System.Drawing.Size(130, 28)
        Me.LedgerBut.TabIndex = 11
        Me.LedgerBut.Tag = "Click to load Ledger"
        Me.LedgerBut.Text = "Ledger"
        Me.LedgerBut.UseVisualStyleBackColor = True
        '
        'Creditors
        '
        Me.Creditors.Location = New System.Drawing.Point(284, 56)
        Me.Creditors.Name = "Creditors"
        Me.Creditors.Size = New System.Drawing.Size(130, 28)
        Me.Creditors.TabIndex = 12
        Me.Creditors.Tag = "Click to load Creditors"
        Me.Creditors.Text = "Creditors"
        Me.Creditors.UseVisualStyleBackColor = True
        '
        'wagesBut
        '
        Me.wagesBut.Location = New System.Drawing.Point(284, 88)
        Me.wagesBut.Name = "wagesBut"
        Me.wagesBut.Size = New System.Drawing.Size(130, 28)
        Me.wagesBut.TabIndex = 13
        Me.wagesBut.Tag = "Click to load payroll Wages"
        Me.wagesBut.Text = "Wages"
        Me.wagesBut.UseVisualStyleBackColor = True
        '
        'StockBut
        '
        Me.StockBut.Location = New System.Drawing.Point(422, 24)
        Me.StockBut.Name = "StockBut"
        Me.StockBut.Size = New System.Drawing.Size(130, 28)
        Me.StockBut.TabIndex = 14
        Me.StockBut.Tag = "Click to load Stock"
        Me.StockBut.Text = "Stock"
        Me.StockBut.UseVisualStyleBackColor = True
        '
        'helptag
        '
        Me.helptag.AutoSize = True
        Me.helptag.BackColor = System.Drawing.Color.LightYellow
        Me.helptag.Location = New System.Drawing.Point(8, 44)
        Me.helptag.Name = "helptag"
        Me.helptag.Size = New System.Drawing.Size(236, 13)
        Me.helptag.TabIndex = 6
        Me.helptag.Text = "Move the pointer over a tab to open its menu"
        '
        'TopPanel
        '
        Me.TopPanel.Controls.Add(Me.ProgramBut)
        Me.TopPanel.Controls.Add(Me.UtilityBut)
        Me.TopPanel.Controls.Add(Me.WebBut)
        Me.TopPanel.Controls.Add(Me.MainBut)
        Me.TopPanel.Controls.Add(Me.dateLabel)
        Me.TopPanel.Controls.Add(Me.whtBut)
        Me.TopPanel.Controls.Add(Me.Panel2)
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(822, 36)
        Me.TopPanel.TabIndex = 7
        '
        'ProgramBut
        '
        Me.ProgramBut.BackgroundImage = Global.mainmenu.My.Resources.Resources.butbarB3
        Me.ProgramBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ProgramBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ProgramBut.Location = New System.Drawing.Point(4, 3)
        Me.ProgramBut.Name = "ProgramBut"
        Me.ProgramBut.Size = New System.Drawing.Size(132, 40)
        Me.ProgramBut.TabIndex = 0
        Me.ProgramBut.Tag = "Move here to show the programs"
        Me.ProgramBut.Text = "Programs"
        Me.ProgramBut.UseVisualStyleBackColor = True
        '
        'UtilityBut
        '
        Me.UtilityBut.BackgroundImage = Global.mainmenu.My.Resources.Resources.butbarB3
        Me.UtilityBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UtilityBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UtilityBut.Location = New System.Drawing.Point(140, 3)
        Me.UtilityBut.Name = "UtilityBut"
        Me.UtilityBut.Size = New System.Drawing.Size(96, 40)
        Me.UtilityBut.TabIndex = 1
        Me.UtilityBut.Tag = "Move here to show the utilities"
        Me.UtilityBut.Text = "Utilities"
        Me.UtilityBut.UseVisualStyleBackColor = True
        '
        'WebBut
        '
        Me.WebBut.BackgroundImage = Global.mainmenu.My.Resources.Resources.butbarB3
        Me.WebBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.WebBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WebBut.Location = New System.Drawing.Point(240, 3)
        Me.WebBut.Name = "WebBut"
        Me.WebBut.Size = New System.Drawing.Size(96, 40)
        Me.WebBut.TabIndex = 2
        Me.WebBut.Tag = "Move here to show mail and web links"
        Me.WebBut.Text = "Web"
        Me.WebBut.UseVisualStyleBackColor = True
        '
        'MainBut
        '
        Me.MainBut.BackgroundImage = Global.mainmenu.My.Resources.Resources.butbarB3
        Me.MainBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MainBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MainBut.Location = New System.Drawing.Point(340, 3)
        Me.MainBut.Name = "MainBut"
        Me.MainBut.Size = New System.Drawing.Size(96, 40)
        Me.MainBut.TabIndex = 3
        Me.MainBut.Tag = "Move here to show the main setups"
        Me.MainBut.Text = "Main"
        Me.MainBut.UseVisualStyleBackColor = True
        '
        'dateLabel
        '
        Me.dateLabel.BackColor = System.Drawing.Color.White
        Me.dateLabel.Location = New System.Drawing.Point(446, 10)
        Me.dateLabel.Name = "dateLabel"
        Me.dateLabel.Size = New System.Drawing.Size(202, 16)
        Me.dateLabel.TabIndex = 4
        Me.dateLabel.Tag = "Today's date"
        Me.dateLabel.Text = " "
        Me.dateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'whtBut
        '
        Me.whtBut.BackColor = System.Drawing.Color.White
        Me.whtBut.BackgroundImage = Global.mainmenu.My.Resources.Resources.white
        Me.whtBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.whtBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.whtBut.Location = New System.Drawing.Point(440, 3)
        Me.whtBut.Name = "whtBut"
        Me.whtBut.Size = New System.Drawing.Size(214, 40)
        Me.whtBut.TabIndex = 5
        Me.whtBut.Tag = "Move here to close the menus"
        Me.whtBut.Text = " "
        Me.whtBut.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Panel10)
        Me.Panel2.Controls.Add(Me.topbutpanel)
        Me.Panel2.Location = New System.Drawing.Point(658, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(164, 36)
        Me.Panel2.TabIndex = 6
        Me.Panel2.Tag = "Click & drag to move the menu, double click to swap the letterhead"
        '
        'Label7
        '
        Me.Label7.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Label7.Location = New System.Drawing.Point(4, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 20)
        Me.Label7.TabIndex = 0
        Me.Label7.Tag = "Click & drag to move the menu"
        Me.Label7.Text = "Main Menu"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Yellow
        Me.Panel10.Location = New System.Drawing.Point(4, 30)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(84, 3)
        Me.Panel10.TabIndex = 1
        Me.Panel10.Visible = False
        '
        'topbutpanel
        '
        Me.topbutpanel.Controls.Add(Me.HelpBut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Location = New System.Drawing.Point(94, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(66, 22)
        Me.topbutpanel.TabIndex = 2
        '
        'HelpBut
        '
        Me.HelpBut.BackgroundImage = Global.mainmenu.My.Resources.Resources.buthelp
        Me.HelpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HelpBut.Cursor = System.Windows.Forms.Cursors.Help
        Me.HelpBut.FlatAppearance.BorderSize = 0
        Me.HelpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HelpBut.Location = New System.Drawing.Point(0, 1)
        Me.HelpBut.Name = "HelpBut"
        Me.HelpBut.Size = New System.Drawing.Size(20, 20)
        Me.HelpBut.TabIndex = 0
        Me.HelpBut.Tag = "Click to Show Help (F1)"
        Me.HelpBut.Text = " "
        Me.HelpBut.UseVisualStyleBackColor = True
        '
        'Tminbut
        '
        Me.Tminbut.BackgroundImage = Global.mainmenu.My.Resources.Resources.butmin1
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Location = New System.Drawing.Point(22, 1)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(20, 20)
        Me.Tminbut.TabIndex = 1
        Me.Tminbut.Tag = "Click to change to the toolbar"
        Me.Tminbut.Text = " "
        Me.Tminbut.UseVisualStyleBackColor = True
        '
        'texitbut
        '
        Me.texitbut.BackgroundImage = Global.mainmenu.My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Location = New System.Drawing.Point(44, 1)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(20, 20)
        Me.texitbut.TabIndex = 2
        Me.texitbut.Tag = "Click to Exit"
        Me.texitbut.Text = " "
        Me.texitbut.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.NameLabel)
        Me.Panel1.Controls.Add(Me.AddressLabel)
        Me.Panel1.Controls.Add(Me.CityPostLabel)
        Me.Panel1.Controls.Add(Me.PhoneLabel)
        Me.Panel1.Controls.Add(Me.ABNLabel)
        Me.Panel1.Controls.Add(Me.EmailLabel)
        Me.Panel1.Controls.Add(Me.Spare1Label)
        Me.Panel1.Controls.Add(Me.Spare2Label)
        Me.Panel1.Controls.Add(Me.BizPic)
        Me.Panel1.Location = New System.Drawing.Point(4, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(814, 268)
        Me.Panel1.TabIndex = 8
        Me.Panel1.Tag = "Click to reload the letterhead"
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.BackColor = System.Drawing.Color.Transparent
        Me.NameLabel.Location = New System.Drawing.Point(10, 10)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(0, 13)
        Me.NameLabel.TabIndex = 0
        Me.NameLabel.Text = ""
        '
        'AddressLabel
        '
        Me.AddressLabel.AutoSize = True
        Me.AddressLabel.BackColor = System.Drawing.Color.Transparent
        Me.AddressLabel.Location = New System.Drawing.Point(10, 40)
        Me.AddressLabel.Name = "AddressLabel"
        Me.AddressLabel.Size = New System.Drawing.Size(0, 13)
        Me.AddressLabel.TabIndex = 1
        Me.AddressLabel.Text = ""
        '
        'CityPostLabel
        '
        Me.CityPostLabel.AutoSize = True
        Me.CityPostLabel.BackColor = System.Drawing.Color.Transparent
        Me.CityPostLabel.Location = New System.Drawing.Point(10, 60)
        Me.CityPostLabel.Name = "CityPostLabel"
        Me.CityPostLabel.Size = New System.Drawing.Size(0, 13)
        Me.CityPostLabel.TabIndex = 2
        Me.CityPostLabel.Text = ""
        '
        'PhoneLabel
        '
        Me.PhoneLabel.AutoSize = True
        Me.PhoneLabel.BackColor = System.Drawing.Color.Transparent
        Me.PhoneLabel.Location = New System.Drawing.Point(10, 80)
        Me.PhoneLabel.Name = "PhoneLabel"
        Me.PhoneLabel.Size = New System.Drawing.Size(0, 13)
        Me.PhoneLabel.TabIndex = 3
        Me.PhoneLabel.Text = ""
        '
        'ABNLabel
        '
        Me.ABNLabel.AutoSize = True
        Me.ABNLabel.BackColor = System.Drawing.Color.Transparent
        Me.ABNLabel.Location = New System.Drawing.Point(10, 100)
        Me.ABNLabel.Name = "ABNLabel"
        Me.ABNLabel.Size = New System.Drawing.Size(0, 13)
        Me.ABNLabel.TabIndex = 4
        Me.ABNLabel.Text = ""
        '
        'EmailLabel
        '
        Me.EmailLabel.AutoSize = True
        Me.EmailLabel.BackColor = System.Drawing.Color.Transparent
        Me.EmailLabel.Location = New System.Drawing.Point(10, 120)
        Me.EmailLabel.Name = "EmailLabel"
        Me.EmailLabel.Size = New System.Drawing.Size(0, 13)
        Me.EmailLabel.TabIndex = 5
        Me.EmailLabel.Text = ""
        '
        'Spare1Label
        '
        Me.Spare1Label.AutoSize = True
        Me.Spare1Label.BackColor = System.Drawing.Color.Transparent
        Me.Spare1Label.Location = New System.Drawing.Point(10, 140)
        Me.Spare1Label.Name = "Spare1Label"
        Me.Spare1Label.Size = New System.Drawing.Size(0, 13)
        Me.Spare1Label.TabIndex = 6
        Me.Spare1Label.Text = ""
        '
        'Spare2Label
        '
        Me.Spare2Label.AutoSize = True
        Me.Spare2Label.BackColor = System.Drawing.Color.Transparent
        Me.Spare2Label.Location = New System.Drawing.Point(10, 160)
        Me.Spare2Label.Name = "Spare2Label"
        Me.Spare2Label.Size = New System.Drawing.Size(0, 13)
        Me.Spare2Label.TabIndex = 7
        Me.Spare2Label.Text = ""
        '
        'BizPic
        '
        Me.BizPic.Location = New System.Drawing.Point(600, 10)
        Me.BizPic.Name = "BizPic"
        Me.BizPic.Size = New System.Drawing.Size(200, 100)
        Me.BizPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BizPic.TabIndex = 8
        Me.BizPic.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Controls.Add(Me.HelpBox)
        Me.Panel8.Controls.Add(Me.VersionLabel)
        Me.Panel8.Controls.Add(Me.PurchaseButPanel)
        Me.Panel8.Controls.Add(Me.verLabel)
        Me.Panel8.Location = New System.Drawing.Point(0, 312)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(822, 28)
        Me.Panel8.TabIndex = 9
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.SlateBlue
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(822, 2)
        Me.Panel9.TabIndex = 0
        '
        'HelpBox
        '
        Me.HelpBox.ForeColor = System.Drawing.Color.Navy
        Me.HelpBox.Location = New System.Drawing.Point(4, 7)
        Me.HelpBox.Name = "HelpBox"
        Me.HelpBox.Size = New System.Drawing.Size(440, 16)
        Me.HelpBox.TabIndex = 1
        Me.HelpBox.Text = " "
        Me.HelpBox.UseMnemonic = False
        '
        'VersionLabel
        '
        Me.VersionLabel.Location = New System.Drawing.Point(450, 7)
        Me.VersionLabel.Name = "VersionLabel"
        Me.VersionLabel.Size = New System.Drawing.Size(240, 16)
        Me.VersionLabel.TabIndex = 2
        Me.VersionLabel.Text = "Serial No."
        '
        'PurchaseButPanel
        '
        Me.PurchaseButPanel.Controls.Add(Me.PurchaseBut2)
        Me.PurchaseButPanel.Location = New System.Drawing.Point(694, 3)
        Me.PurchaseButPanel.Name = "PurchaseButPanel"
        Me.PurchaseButPanel.Size = New System.Drawing.Size(80, 24)
        Me.PurchaseButPanel.TabIndex = 3
        Me.PurchaseButPanel.Visible = False
        '
        'PurchaseBut2
        '
        Me.PurchaseBut2.Location = New System.Drawing.Point(0, 0)
        Me.PurchaseBut2.Name = "PurchaseBut2"
        Me.PurchaseBut2.Size = New System.Drawing.Size(80, 24)
        Me.PurchaseBut2.TabIndex = 0
        Me.PurchaseBut2.Tag = "Click to order the full version"
        Me.PurchaseBut2.Text = "Purchase"
        Me.PurchaseBut2.UseVisualStyleBackColor = True
        '
        'verLabel
        '
        Me.verLabel.Location = New System.Drawing.Point(778, 7)
        Me.verLabel.Name = "verLabel"
        Me.verLabel.Size = New System.Drawing.Size(42, 16)
        Me.verLabel.TabIndex = 4
        Me.verLabel.Text = "28.0.1"
        '
        'mainTimer
        '
        Me.mainTimer.Interval = 60000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(131, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(822, 340)
        Me.ControlBox = False
        Me.Controls.Add(Me.BackPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Main Menu"
        CType(Me.swapPictBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BizPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackPanel.ResumeLayout(False)
        Me.BackPanel.PerformLayout()
        Me.SendPanel.ResumeLayout(False)
        Me.SendPanel.PerformLayout()
        Me.swapPanel.ResumeLayout(False)
        Me.swapPanel.PerformLayout()
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.WebPanel.ResumeLayout(False)
        Me.WebPanel.PerformLayout()
        Me.UtilityPanel.ResumeLayout(False)
        Me.UtilityPanel.PerformLayout()
        Me.ProgramPanel.ResumeLayout(False)
        Me.ProgramPanel.PerformLayout()
        Me.TopPanel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.PurchaseButPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label29 As Label
    Friend WithEvents compChgBut As Button
    Friend WithEvents maxheightCk As CheckBox
    Friend WithEvents Label30 As Label
    Friend WithEvents helptag As Label
    Friend WithEvents scrollbutCk As CheckBox
    Friend WithEvents autohideoffCk As CheckBox
    Friend WithEvents PurchaseBut As Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PurchaseButPanel As Panel
    Friend WithEvents PurchaseBut2 As Button
    Friend WithEvents GoogleBut As Button
    Friend WithEvents swapPanel As Panel
    Friend WithEvents swapBut4 As Button
    Friend WithEvents swapBut3 As Button
    Friend WithEvents swapBut2 As Button
    Friend WithEvents swapBut1 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents swapPictBox As PictureBox
    Friend WithEvents abortBut As Button
    Friend WithEvents dessignbut2 As Button
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Panel10 As Panel
    Friend WithEvents whtBut As Button
    Friend WithEvents dateLabel As Label
    Friend WithEvents Label7 As Label
End Class
