<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class EmailForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmailForm))
        Me.SendMessageBut = New System.Windows.Forms.Button()
        Me.Cancelbut = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SubjectTxt = New System.Windows.Forms.TextBox()
        Me.ToTxt = New System.Windows.Forms.TextBox()
        Me.FromTxt = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MessageTxt = New System.Windows.Forms.TextBox()
        Me.SaveSettingsbut = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.HostnameTxt = New System.Windows.Forms.TextBox()
        Me.Attachlst = New System.Windows.Forms.ListBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.AttachBut = New System.Windows.Forms.Button()
        Me.OpenFileDlg = New System.Windows.Forms.OpenFileDialog()
        Me.delbut = New System.Windows.Forms.Button()
        Me.outlookbut = New System.Windows.Forms.Button()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.DropLabel = New System.Windows.Forms.Label()
        Me.C1Spell1 = New C1.Win.C1Spell.C1Spell()
        Me.savePanel = New System.Windows.Forms.Panel()
        Me.sslCk = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.portBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.credOkBut = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PassWordBox = New System.Windows.Forms.TextBox()
        Me.UserNameBox = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ReadreceiptCk = New System.Windows.Forms.CheckBox()
        Me.toBoxcombo = New System.Windows.Forms.ComboBox()
        Me.editUserBut = New System.Windows.Forms.Button()
        Me.appendCk = New System.Windows.Forms.CheckBox()
        Me.docbut = New System.Windows.Forms.Button()
        Me.defaultbut = New System.Windows.Forms.Button()
        Me.copyCk = New System.Windows.Forms.CheckBox()
        Me.hidetoplabel = New System.Windows.Forms.Label()
        Me.HideTopPanel = New System.Windows.Forms.Panel()
        Me.topbutpanel.SuspendLayout()
        Me.savePanel.SuspendLayout()
        Me.HideTopPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'SendMessageBut
        '
        Me.SendMessageBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SendMessageBut.BackColor = System.Drawing.Color.Transparent
        Me.SendMessageBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SendMessageBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SendMessageBut.Location = New System.Drawing.Point(598, 548)
        Me.SendMessageBut.Name = "SendMessageBut"
        Me.SendMessageBut.Size = New System.Drawing.Size(112, 35)
        Me.SendMessageBut.TabIndex = 6
        Me.SendMessageBut.Tag = "Click to send email message"
        Me.SendMessageBut.Text = "Send Message"
        Me.SendMessageBut.UseVisualStyleBackColor = False
        '
        'Cancelbut
        '
        Me.Cancelbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancelbut.BackColor = System.Drawing.Color.Transparent
        Me.Cancelbut.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancelbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancelbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cancelbut.Location = New System.Drawing.Point(526, 548)
        Me.Cancelbut.Name = "Cancelbut"
        Me.Cancelbut.Size = New System.Drawing.Size(67, 35)
        Me.Cancelbut.TabIndex = 8
        Me.Cancelbut.Tag = "Click to cancel this email"
        Me.Cancelbut.Text = "Cancel"
        Me.Cancelbut.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(7, 99)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Subject:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(0, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "To:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(5, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "From:"
        '
        'SubjectTxt
        '
        Me.SubjectTxt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SubjectTxt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SubjectTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubjectTxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SubjectTxt.Location = New System.Drawing.Point(61, 96)
        Me.SubjectTxt.Name = "SubjectTxt"
        Me.SubjectTxt.Size = New System.Drawing.Size(284, 22)
        Me.SubjectTxt.TabIndex = 4
        Me.SubjectTxt.Tag = "Enter a short note about this email."
        Me.SubjectTxt.WordWrap = False
        '
        'ToTxt
        '
        Me.ToTxt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToTxt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ToTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToTxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToTxt.Location = New System.Drawing.Point(56, 64)
        Me.ToTxt.Name = "ToTxt"
        Me.ToTxt.Size = New System.Drawing.Size(262, 15)
        Me.ToTxt.TabIndex = 3
        Me.ToTxt.Tag = "Enter the email address for the person you are sending to. eg( jo@vendor.example )"
        Me.ToTxt.WordWrap = False
        '
        'FromTxt
        '
        Me.FromTxt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FromTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromTxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FromTxt.Location = New System.Drawing.Point(53, 31)
        Me.FromTxt.Name = "FromTxt"
        Me.FromTxt.Size = New System.Drawing.Size(284, 22)
        Me.FromTxt.TabIndex = 2
        Me.FromTxt.Tag = "Enter your email address eg( User@internet.com.au ) or ( firstname<user@internet." & _
    "com.au> )"
        Me.FromTxt.WordWrap = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(6, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Message:"
        '
        'MessageTxt
        '
        Me.MessageTxt.AcceptsReturn = True
        Me.MessageTxt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MessageTxt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MessageTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MessageTxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MessageTxt.Location = New System.Drawing.Point(9, 143)
        Me.MessageTxt.Multiline = True
        Me.MessageTxt.Name = "MessageTxt"
        Me.MessageTxt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MessageTxt.Size = New System.Drawing.Size(701, 81)
        Me.MessageTxt.TabIndex = 5
        Me.MessageTxt.Tag = "Enter your message."
        '
        'SaveSettingsbut
        '
        Me.SaveSettingsbut.BackColor = System.Drawing.Color.Transparent
        Me.SaveSettingsbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveSettingsbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SaveSettingsbut.Location = New System.Drawing.Point(285, 0)
        Me.SaveSettingsbut.Name = "SaveSettingsbut"
        Me.SaveSettingsbut.Size = New System.Drawing.Size(52, 28)
        Me.SaveSettingsbut.TabIndex = 1
        Me.SaveSettingsbut.Tag = "Click to save the SMTP  and From addresses."
        Me.SaveSettingsbut.Text = "Save "
        Me.SaveSettingsbut.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(3, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "SMTP "
        '
        'HostnameTxt
        '
        Me.HostnameTxt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.HostnameTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HostnameTxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HostnameTxt.Location = New System.Drawing.Point(53, 2)
        Me.HostnameTxt.Name = "HostnameTxt"
        Me.HostnameTxt.Size = New System.Drawing.Size(226, 22)
        Me.HostnameTxt.TabIndex = 0
        Me.HostnameTxt.Tag = "Enter your SMTP address eg( mail.internet.com.au )"
        Me.HostnameTxt.WordWrap = False
        '
        'Attachlst
        '
        Me.Attachlst.AllowDrop = True
        Me.Attachlst.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Attachlst.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Attachlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Attachlst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Attachlst.FormattingEnabled = True
        Me.Attachlst.HorizontalScrollbar = True
        Me.Attachlst.IntegralHeight = False
        Me.Attachlst.ItemHeight = 16
        Me.Attachlst.Location = New System.Drawing.Point(366, 40)
        Me.Attachlst.Name = "Attachlst"
        Me.Attachlst.Size = New System.Drawing.Size(344, 78)
        Me.Attachlst.TabIndex = 9
        Me.Attachlst.Tag = "Your attached documents"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(363, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 16)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Attach:"
        '
        'AttachBut
        '
        Me.AttachBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AttachBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AttachBut.Location = New System.Drawing.Point(408, 6)
        Me.AttachBut.Name = "AttachBut"
        Me.AttachBut.Size = New System.Drawing.Size(48, 28)
        Me.AttachBut.TabIndex = 10
        Me.AttachBut.Tag = "Click to add attachments to tis email message."
        Me.AttachBut.Text = "Add"
        Me.AttachBut.UseVisualStyleBackColor = True
        '
        'OpenFileDlg
        '
        Me.OpenFileDlg.Filter = "All files (*.*)|*.*"
        Me.OpenFileDlg.FilterIndex = 0
        Me.OpenFileDlg.Multiselect = True
        '
        'delbut
        '
        Me.delbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.delbut.Location = New System.Drawing.Point(539, 6)
        Me.delbut.Name = "delbut"
        Me.delbut.Size = New System.Drawing.Size(52, 28)
        Me.delbut.TabIndex = 11
        Me.delbut.Tag = "Click to delete the highlighted attachment."
        Me.delbut.Text = "Delete"
        Me.delbut.UseVisualStyleBackColor = True
        '
        'outlookbut
        '
        Me.outlookbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.outlookbut.BackColor = System.Drawing.Color.Transparent
        Me.outlookbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.outlookbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.outlookbut.Location = New System.Drawing.Point(10, 549)
        Me.outlookbut.Name = "outlookbut"
        Me.outlookbut.Size = New System.Drawing.Size(76, 35)
        Me.outlookbut.TabIndex = 7
        Me.outlookbut.Tag = "Click to use outlook to send this email. "
        Me.outlookbut.Text = "Outlook"
        Me.outlookbut.UseVisualStyleBackColor = False
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Transparent
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.topbutpanel.Location = New System.Drawing.Point(598, 6)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(113, 28)
        Me.topbutpanel.TabIndex = 61
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = My.Resources.Resources.buthelp
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(1, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 0
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to bring up help files"
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = My.Resources.Resources.butmax1
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(57, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 2
        Me.tmaxbut.TabStop = False
        Me.tmaxbut.Tag = "Click to re size screen"
        Me.tmaxbut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(85, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 3
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit screen"
        Me.texitbut.Text = "    X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = My.Resources.Resources.butmin1
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(29, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 1
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimze to windows toolbar"
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'helpbox
        '
        Me.helpbox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.helpbox.BackColor = System.Drawing.Color.Honeydew
        Me.helpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpbox.Location = New System.Drawing.Point(173, 549)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(346, 32)
        Me.helpbox.TabIndex = 62
        Me.helpbox.Text = "Label7"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DropLabel
        '
        Me.DropLabel.AutoSize = True
        Me.DropLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DropLabel.Enabled = False
        Me.DropLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DropLabel.ForeColor = System.Drawing.Color.DarkSeaGreen
        Me.DropLabel.Location = New System.Drawing.Point(382, 76)
        Me.DropLabel.Name = "DropLabel"
        Me.DropLabel.Size = New System.Drawing.Size(312, 16)
        Me.DropLabel.TabIndex = 63
        Me.DropLabel.Text = "Attachments can be added by drag and drop Here !"
        '
        'C1Spell1
        '
        Me.C1Spell1.CustomDictFiles = New String() {"custom.txt"}
        Me.C1Spell1.DialogChangedWord = ""
        Me.C1Spell1.DialogProp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.C1Spell1.DialogProp.Location = New System.Drawing.Point(0, 0)
        Me.C1Spell1.DialogProp.Title = "Spelling Check"
        Me.C1Spell1.HelpBtnVisible = True
        Me.C1Spell1.IgnoreWithNumbers = True
        Me.C1Spell1.IntegerTag = 0
        Me.C1Spell1.MainDictFile = ""
        Me.C1Spell1.OptionBtnVisible = True
        Me.C1Spell1.Tag = ""
        Me.C1Spell1.UnderlineColor = System.Drawing.Color.Red
        '
        'savePanel
        '
        Me.savePanel.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.savePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.savePanel.Controls.Add(Me.sslCk)
        Me.savePanel.Controls.Add(Me.Label12)
        Me.savePanel.Controls.Add(Me.portBox)
        Me.savePanel.Controls.Add(Me.Label11)
        Me.savePanel.Controls.Add(Me.credOkBut)
        Me.savePanel.Controls.Add(Me.Label10)
        Me.savePanel.Controls.Add(Me.PassWordBox)
        Me.savePanel.Controls.Add(Me.UserNameBox)
        Me.savePanel.Controls.Add(Me.Label8)
        Me.savePanel.Controls.Add(Me.Label9)
        Me.savePanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.savePanel.Location = New System.Drawing.Point(106, 154)
        Me.savePanel.Name = "savePanel"
        Me.savePanel.Size = New System.Drawing.Size(499, 180)
        Me.savePanel.TabIndex = 66
        Me.savePanel.Visible = False
        '
        'sslCk
        '
        Me.sslCk.AutoSize = True
        Me.sslCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sslCk.ForeColor = System.Drawing.Color.White
        Me.sslCk.Location = New System.Drawing.Point(397, 149)
        Me.sslCk.Name = "sslCk"
        Me.sslCk.Size = New System.Drawing.Size(86, 17)
        Me.sslCk.TabIndex = 3
        Me.sslCk.Tag = "Ask email provider"
        Me.sslCk.Text = "SSL / TLS"
        Me.sslCk.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(173, 149)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(205, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "If not specified leave blank or try [ 587 ] .  "
        '
        'portBox
        '
        Me.portBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.portBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.portBox.Location = New System.Drawing.Point(108, 144)
        Me.portBox.MaxLength = 3
        Me.portBox.Name = "portBox"
        Me.portBox.Size = New System.Drawing.Size(59, 22)
        Me.portBox.TabIndex = 2
        Me.portBox.Tag = "Enter the port.  Std is 25.   with SSL is 587 or some times 465 "
        Me.portBox.WordWrap = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(22, 147)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 15)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "SMTP Port "
        '
        'credOkBut
        '
        Me.credOkBut.BackColor = System.Drawing.Color.Transparent
        Me.credOkBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.credOkBut.ForeColor = System.Drawing.Color.DarkGreen
        Me.credOkBut.Location = New System.Drawing.Point(412, 88)
        Me.credOkBut.Name = "credOkBut"
        Me.credOkBut.Size = New System.Drawing.Size(67, 50)
        Me.credOkBut.TabIndex = 4
        Me.credOkBut.Tag = "Click to save  "
        Me.credOkBut.Text = "Ok"
        Me.credOkBut.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.LightGreen
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label10.Location = New System.Drawing.Point(18, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(459, 53)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "If you need Credentials to send an email fill in the boxes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Most SMTP's Will need Credentials)  If n" & _
    "ot leave boxes blank "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PassWordBox
        '
        Me.PassWordBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PassWordBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PassWordBox.Location = New System.Drawing.Point(108, 116)
        Me.PassWordBox.MaxLength = 20
        Me.PassWordBox.Name = "PassWordBox"
        Me.PassWordBox.Size = New System.Drawing.Size(284, 22)
        Me.PassWordBox.TabIndex = 1
        Me.PassWordBox.Tag = "Enter the Password"
        Me.PassWordBox.WordWrap = False
        '
        'UserNameBox
        '
        Me.UserNameBox.AcceptsReturn = True
        Me.UserNameBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UserNameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserNameBox.Location = New System.Drawing.Point(108, 88)
        Me.UserNameBox.MaxLength = 40
        Me.UserNameBox.Name = "UserNameBox"
        Me.UserNameBox.Size = New System.Drawing.Size(284, 22)
        Me.UserNameBox.TabIndex = 0
        Me.UserNameBox.Tag = "Enter your Password User Name "
        Me.UserNameBox.WordWrap = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(23, 119)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 15)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Pass Word"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(23, 91)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 15)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "User Name"
        '
        'ReadreceiptCk
        '
        Me.ReadreceiptCk.AutoSize = True
        Me.ReadreceiptCk.BackColor = System.Drawing.Color.Transparent
        Me.ReadreceiptCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReadreceiptCk.Location = New System.Drawing.Point(116, 125)
        Me.ReadreceiptCk.Name = "ReadreceiptCk"
        Me.ReadreceiptCk.Size = New System.Drawing.Size(92, 17)
        Me.ReadreceiptCk.TabIndex = 67
        Me.ReadreceiptCk.Tag = "Tick to ask for a Read Receipt to be returned."
        Me.ReadreceiptCk.Text = "Read Receipt"
        Me.ReadreceiptCk.UseVisualStyleBackColor = False
        '
        'toBoxcombo
        '
        Me.toBoxcombo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.toBoxcombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.toBoxcombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toBoxcombo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.toBoxcombo.FormattingEnabled = True
        Me.toBoxcombo.Location = New System.Drawing.Point(53, 59)
        Me.toBoxcombo.Name = "toBoxcombo"
        Me.toBoxcombo.Size = New System.Drawing.Size(284, 24)
        Me.toBoxcombo.Sorted = True
        Me.toBoxcombo.TabIndex = 69
        Me.toBoxcombo.Tag = "Select Contacts or Users "
        '
        'editUserBut
        '
        Me.editUserBut.BackColor = System.Drawing.Color.OliveDrab
        Me.editUserBut.BackgroundImage = CType(resources.GetObject("editUserBut.BackgroundImage"), System.Drawing.Image)
        Me.editUserBut.FlatAppearance.BorderSize = 0
        Me.editUserBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.editUserBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.editUserBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.editUserBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.editUserBut.Location = New System.Drawing.Point(25, 58)
        Me.editUserBut.Name = "editUserBut"
        Me.editUserBut.Size = New System.Drawing.Size(29, 26)
        Me.editUserBut.TabIndex = 70
        Me.editUserBut.Tag = "Edit last selected Contact or User details"
        Me.editUserBut.UseVisualStyleBackColor = False
        '
        'appendCk
        '
        Me.appendCk.AutoSize = True
        Me.appendCk.BackColor = System.Drawing.Color.Transparent
        Me.appendCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.appendCk.Location = New System.Drawing.Point(231, 126)
        Me.appendCk.Name = "appendCk"
        Me.appendCk.Size = New System.Drawing.Size(135, 17)
        Me.appendCk.TabIndex = 71
        Me.appendCk.Tag = "Tick to Append next selected email address to current email Address."
        Me.appendCk.Text = "Append Email Address "
        Me.appendCk.UseVisualStyleBackColor = False
        '
        'docbut
        '
        Me.docbut.BackColor = System.Drawing.Color.Transparent
        Me.docbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.docbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.docbut.Location = New System.Drawing.Point(459, 6)
        Me.docbut.Name = "docbut"
        Me.docbut.Size = New System.Drawing.Size(77, 28)
        Me.docbut.TabIndex = 72
        Me.docbut.Tag = "Click to show Document manger to Drag and Drop files."
        Me.docbut.Text = "Documents"
        Me.docbut.UseCompatibleTextRendering = True
        Me.docbut.UseVisualStyleBackColor = False
        '
        'defaultbut
        '
        Me.defaultbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.defaultbut.BackColor = System.Drawing.Color.Transparent
        Me.defaultbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.defaultbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.defaultbut.Location = New System.Drawing.Point(92, 549)
        Me.defaultbut.Name = "defaultbut"
        Me.defaultbut.Size = New System.Drawing.Size(76, 35)
        Me.defaultbut.TabIndex = 77
        Me.defaultbut.Tag = "Click to use default mail program to send this email. "
        Me.defaultbut.Text = "Default"
        Me.defaultbut.UseCompatibleTextRendering = True
        Me.defaultbut.UseVisualStyleBackColor = False
        '
        'copyCk
        '
        Me.copyCk.AutoSize = True
        Me.copyCk.BackColor = System.Drawing.Color.Transparent
        Me.copyCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.copyCk.Location = New System.Drawing.Point(385, 126)
        Me.copyCk.Name = "copyCk"
        Me.copyCk.Size = New System.Drawing.Size(181, 17)
        Me.copyCk.TabIndex = 78
        Me.copyCk.Tag = "Tick to send email copy to my default email program."
        Me.copyCk.Text = "Send Copy to my Email Address  "
        Me.copyCk.UseVisualStyleBackColor = False
        '
        'hidetoplabel
        '
        Me.hidetoplabel.BackColor = System.Drawing.Color.Transparent
        Me.hidetoplabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hidetoplabel.Location = New System.Drawing.Point(44, 27)
        Me.hidetoplabel.Name = "hidetoplabel"
        Me.hidetoplabel.Size = New System.Drawing.Size(250, 57)
        Me.hidetoplabel.TabIndex = 79
        Me.hidetoplabel.Text = "Send Settings Pre Set " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "So we always get your email"
        Me.hidetoplabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HideTopPanel
        '
        Me.HideTopPanel.BackColor = System.Drawing.Color.Transparent
        Me.HideTopPanel.Controls.Add(Me.editUserBut)
        Me.HideTopPanel.Controls.Add(Me.ToTxt)
        Me.HideTopPanel.Controls.Add(Me.toBoxcombo)
        Me.HideTopPanel.Controls.Add(Me.FromTxt)
        Me.HideTopPanel.Controls.Add(Me.HostnameTxt)
        Me.HideTopPanel.Controls.Add(Me.SaveSettingsbut)
        Me.HideTopPanel.Controls.Add(Me.Label5)
        Me.HideTopPanel.Controls.Add(Me.Label2)
        Me.HideTopPanel.Controls.Add(Me.Label1)
        Me.HideTopPanel.Location = New System.Drawing.Point(9, 6)
        Me.HideTopPanel.Name = "HideTopPanel"
        Me.HideTopPanel.Size = New System.Drawing.Size(346, 90)
        Me.HideTopPanel.TabIndex = 80
        '
        'EmailForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(719, 591)
        Me.ControlBox = False
        Me.Controls.Add(Me.copyCk)
        Me.Controls.Add(Me.DropLabel)
        Me.Controls.Add(Me.defaultbut)
        Me.Controls.Add(Me.docbut)
        Me.Controls.Add(Me.ReadreceiptCk)
        Me.Controls.Add(Me.savePanel)
        Me.Controls.Add(Me.helpbox)
        Me.Controls.Add(Me.topbutpanel)
        Me.Controls.Add(Me.outlookbut)
        Me.Controls.Add(Me.SubjectTxt)
        Me.Controls.Add(Me.delbut)
        Me.Controls.Add(Me.AttachBut)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Attachlst)
        Me.Controls.Add(Me.Cancelbut)
        Me.Controls.Add(Me.SendMessageBut)
        Me.Controls.Add(Me.MessageTxt)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.appendCk)
        Me.Controls.Add(Me.HideTopPanel)
        Me.Controls.Add(Me.hidetoplabel)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(735, 1000)
        Me.MinimumSize = New System.Drawing.Size(735, 360)
        Me.Name = "EmailForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "731, 617"
        Me.Text = "Email"
        Me.topbutpanel.ResumeLayout(False)
        Me.savePanel.ResumeLayout(False)
        Me.savePanel.PerformLayout()
        Me.HideTopPanel.ResumeLayout(False)
        Me.HideTopPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SendMessageBut As System.Windows.Forms.Button
    Friend WithEvents Cancelbut As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SubjectTxt As System.Windows.Forms.TextBox
    Friend WithEvents ToTxt As System.Windows.Forms.TextBox
    Friend WithEvents FromTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MessageTxt As System.Windows.Forms.TextBox
    Friend WithEvents SaveSettingsbut As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents HostnameTxt As System.Windows.Forms.TextBox
    Friend WithEvents Attachlst As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents AttachBut As System.Windows.Forms.Button
    Friend WithEvents OpenFileDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents delbut As System.Windows.Forms.Button
    Friend WithEvents outlookbut As System.Windows.Forms.Button
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents DropLabel As System.Windows.Forms.Label
    Friend WithEvents C1Spell1 As C1.Win.C1Spell.C1Spell
    Friend WithEvents savePanel As System.Windows.Forms.Panel
    Friend WithEvents credOkBut As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PassWordBox As System.Windows.Forms.TextBox
    Friend WithEvents UserNameBox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ReadreceiptCk As System.Windows.Forms.CheckBox
    Friend WithEvents toBoxcombo As System.Windows.Forms.ComboBox
    Friend WithEvents editUserBut As System.Windows.Forms.Button
    Friend WithEvents appendCk As System.Windows.Forms.CheckBox
    Friend WithEvents docbut As System.Windows.Forms.Button
    Friend WithEvents defaultbut As System.Windows.Forms.Button
    Friend WithEvents portBox As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents sslCk As System.Windows.Forms.CheckBox
    Friend WithEvents copyCk As System.Windows.Forms.CheckBox
    Friend WithEvents hidetoplabel As Label
    Friend WithEvents HideTopPanel As Panel
End Class
