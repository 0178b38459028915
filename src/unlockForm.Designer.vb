<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class unlockForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(unlockForm))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.snPanel = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.oksnBut = New System.Windows.Forms.Button()
        Me.snBox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ulPanel = New System.Windows.Forms.Panel()
        Me.PurchaseBut = New System.Windows.Forms.Button()
        Me.snLabel = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.regoBut = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.unlockBox = New System.Windows.Forms.TextBox()
        Me.codeLabel = New System.Windows.Forms.Label()
        Me.okBut = New System.Windows.Forms.Button()
        Me.EmgBut = New System.Windows.Forms.Button()
        Me.emailBut = New System.Windows.Forms.Button()
        Me.ExitBut = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.dateLabel = New System.Windows.Forms.Label()
        Me.HelpBox = New System.Windows.Forms.Label()
        Me.TopPanel = New System.Windows.Forms.Panel()
        Me.verLabel = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.HelpBut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.snPanel.SuspendLayout()
        Me.ulPanel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TopPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'snPanel
        '
        Me.snPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.snPanel.BackgroundImage = CType(resources.GetObject("snPanel.BackgroundImage"), System.Drawing.Image)
        Me.snPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.snPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.snPanel.Controls.Add(Me.Label9)
        Me.snPanel.Controls.Add(Me.oksnBut)
        Me.snPanel.Controls.Add(Me.snBox)
        Me.snPanel.Controls.Add(Me.Label7)
        Me.snPanel.Controls.Add(Me.Label6)
        Me.snPanel.Controls.Add(Me.Label5)
        Me.snPanel.Controls.Add(Me.Label4)
        Me.snPanel.Controls.Add(Me.Label8)
        Me.snPanel.Controls.Add(Me.Label11)
        Me.snPanel.Location = New System.Drawing.Point(121, -20)
        Me.snPanel.Name = "snPanel"
        Me.snPanel.Size = New System.Drawing.Size(261, 236)
        Me.snPanel.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Silver
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(20, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(219, 26)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "SERIAL NUMBER"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'oksnBut
        '
        Me.oksnBut.Location = New System.Drawing.Point(181, 189)
        Me.oksnBut.Name = "oksnBut"
        Me.oksnBut.Size = New System.Drawing.Size(58, 30)
        Me.oksnBut.TabIndex = 1
        Me.oksnBut.Tag = "Click to ok Serial number."
        Me.oksnBut.Text = "&Ok"
        Me.oksnBut.UseVisualStyleBackColor = True
        '
        'snBox
        '
        Me.snBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.snBox.Location = New System.Drawing.Point(20, 136)
        Me.snBox.Name = "snBox"
        Me.snBox.Size = New System.Drawing.Size(219, 26)
        Me.snBox.TabIndex = 0
        Me.snBox.Tag = "Enter Your Serial Number from your C.D.  "
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label7.Location = New System.Drawing.Point(2, 232)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(255, 2)
        Me.Label7.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Location = New System.Drawing.Point(257, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(2, 232)
        Me.Label6.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Location = New System.Drawing.Point(0, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(2, 232)
        Me.Label5.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(259, 2)
        Me.Label4.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(8, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(243, 76)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Please Enter Your" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Serial Number From C.D. or Invoice" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OR " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Leave" & _
            " Blank For Trial"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Firebrick
        Me.Label11.Location = New System.Drawing.Point(22, 164)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(217, 34)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "DO NOT put your unlock code in this box just press Ok"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ulPanel
        '
        Me.ulPanel.BackColor = System.Drawing.SystemColors.Control
        Me.ulPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ulPanel.Controls.Add(Me.PurchaseBut)
        Me.ulPanel.Controls.Add(Me.snLabel)
        Me.ulPanel.Controls.Add(Me.Label13)
        Me.ulPanel.Controls.Add(Me.Label12)
        Me.ulPanel.Controls.Add(Me.Label10)
        Me.ulPanel.Controls.Add(Me.regoBut)
        Me.ulPanel.Controls.Add(Me.Label3)
        Me.ulPanel.Controls.Add(Me.Label2)
        Me.ulPanel.Controls.Add(Me.Label1)
        Me.ulPanel.Controls.Add(Me.unlockBox)
        Me.ulPanel.Controls.Add(Me.codeLabel)
        Me.ulPanel.Controls.Add(Me.okBut)
        Me.ulPanel.Controls.Add(Me.EmgBut)
        Me.ulPanel.Controls.Add(Me.emailBut)
        Me.ulPanel.Controls.Add(Me.ExitBut)
        Me.ulPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulPanel.Location = New System.Drawing.Point(0, 56)
        Me.ulPanel.Name = "ulPanel"
        Me.ulPanel.Size = New System.Drawing.Size(525, 432)
        Me.ulPanel.TabIndex = 12
        '
        'PurchaseBut
        '
        Me.PurchaseBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PurchaseBut.BackColor = System.Drawing.Color.Transparent
        Me.PurchaseBut.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.PurchaseBut.FlatAppearance.BorderSize = 0
        Me.PurchaseBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PurchaseBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PurchaseBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PurchaseBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PurchaseBut.ForeColor = System.Drawing.Color.Indigo
        Me.PurchaseBut.Image = CType(resources.GetObject("PurchaseBut.Image"), System.Drawing.Image)
        Me.PurchaseBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PurchaseBut.Location = New System.Drawing.Point(428, 353)
        Me.PurchaseBut.Name = "PurchaseBut"
        Me.PurchaseBut.Size = New System.Drawing.Size(80, 72)
        Me.PurchaseBut.TabIndex = 2
        Me.PurchaseBut.Tag = "Click to Purchase GarroNex Software and modules."
        Me.PurchaseBut.Text = "&Purchase"
        Me.PurchaseBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PurchaseBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PurchaseBut.UseVisualStyleBackColor = False
        '
        'snLabel
        '
        Me.snLabel.BackColor = System.Drawing.Color.White
        Me.snLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.snLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.snLabel.ForeColor = System.Drawing.Color.Black
        Me.snLabel.Location = New System.Drawing.Point(254, 199)
        Me.snLabel.Name = "snLabel"
        Me.snLabel.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.snLabel.Size = New System.Drawing.Size(260, 26)
        Me.snLabel.TabIndex = 8
        Me.snLabel.Tag = "Click to enter new Serial Number."
        Me.snLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Indigo
        Me.Label13.Location = New System.Drawing.Point(16, 199)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(234, 26)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "Check Serial No. is correct "
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Indigo
        Me.Label12.Location = New System.Drawing.Point(289, 155)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(224, 13)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Code Version  - #      -   Code    -    Days"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Indigo
        Me.Label10.Location = New System.Drawing.Point(16, 265)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(400, 65)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "NOTE:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If POS or Wages, do not unlock, check your serial number and these addon Licenses a" & _
            "re paid for. Ring MILELOR for help."
        Me.Label10.UseMnemonic = False
        '
        'regoBut
        '
        Me.regoBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.regoBut.BackColor = System.Drawing.Color.Transparent
        Me.regoBut.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.regoBut.FlatAppearance.BorderSize = 0
        Me.regoBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.regoBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.regoBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.regoBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.regoBut.ForeColor = System.Drawing.Color.Indigo
        Me.regoBut.Image = CType(resources.GetObject("regoBut.Image"), System.Drawing.Image)
        Me.regoBut.Location = New System.Drawing.Point(117, 353)
        Me.regoBut.Name = "regoBut"
        Me.regoBut.Size = New System.Drawing.Size(80, 72)
        Me.regoBut.TabIndex = 5
        Me.regoBut.Tag = "Click to Print your Rego Form."
        Me.regoBut.Text = "Print &Rego"
        Me.regoBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.regoBut.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Indigo
        Me.Label3.Location = New System.Drawing.Point(16, 230)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(234, 26)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Enter Your  Un-Lock Number "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Indigo
        Me.Label2.Location = New System.Drawing.Point(13, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(480, 150)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Indigo
        Me.Label1.Location = New System.Drawing.Point(16, 168)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(234, 26)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Quote This  Key Code To Us "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'unlockBox
        '
        Me.unlockBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.unlockBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.unlockBox.ForeColor = System.Drawing.Color.Black
        Me.unlockBox.Location = New System.Drawing.Point(254, 231)
        Me.unlockBox.Name = "unlockBox"
        Me.unlockBox.Size = New System.Drawing.Size(260, 26)
        Me.unlockBox.TabIndex = 0
        Me.unlockBox.Tag = "Type in the Unlock No. Supplied. Note code changes each time."
        '
        'codeLabel
        '
        Me.codeLabel.BackColor = System.Drawing.Color.White
        Me.codeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.codeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.codeLabel.ForeColor = System.Drawing.Color.DimGray
        Me.codeLabel.Location = New System.Drawing.Point(254, 168)
        Me.codeLabel.Name = "codeLabel"
        Me.codeLabel.Size = New System.Drawing.Size(260, 26)
        Me.codeLabel.TabIndex = 7
        Me.codeLabel.Tag = "Quote this code to MILELOR to get your unlock number."
        Me.codeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'okBut
        '
        Me.okBut.BackColor = System.Drawing.Color.Transparent
        Me.okBut.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.okBut.FlatAppearance.BorderSize = 2
        Me.okBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.okBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.okBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okBut.ForeColor = System.Drawing.Color.Indigo
        Me.okBut.Image = CType(resources.GetObject("okBut.Image"), System.Drawing.Image)
        Me.okBut.Location = New System.Drawing.Point(433, 262)
        Me.okBut.Name = "okBut"
        Me.okBut.Size = New System.Drawing.Size(80, 72)
        Me.okBut.TabIndex = 1
        Me.okBut.Tag = "Click to Ok the Unlock number entered."
        Me.okBut.Text = "&Ok Unlock"
        Me.okBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okBut.UseVisualStyleBackColor = False
        '
        'EmgBut
        '
        Me.EmgBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EmgBut.BackColor = System.Drawing.Color.Transparent
        Me.EmgBut.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.EmgBut.FlatAppearance.BorderSize = 0
        Me.EmgBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EmgBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EmgBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EmgBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmgBut.ForeColor = System.Drawing.Color.Indigo
        Me.EmgBut.Image = CType(resources.GetObject("EmgBut.Image"), System.Drawing.Image)
        Me.EmgBut.Location = New System.Drawing.Point(313, 353)
        Me.EmgBut.Name = "EmgBut"
        Me.EmgBut.Size = New System.Drawing.Size(97, 72)
        Me.EmgBut.TabIndex = 3
        Me.EmgBut.Tag = "Click to unlock for 7 days to have time to get your Unlock."
        Me.EmgBut.Text = "Emergency Unlock &7 days"
        Me.EmgBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.EmgBut.UseVisualStyleBackColor = False
        '
        'emailBut
        '
        Me.emailBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.emailBut.BackColor = System.Drawing.Color.Transparent
        Me.emailBut.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.emailBut.FlatAppearance.BorderSize = 0
        Me.emailBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.emailBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.emailBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.emailBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailBut.ForeColor = System.Drawing.Color.Indigo
        Me.emailBut.Image = CType(resources.GetObject("emailBut.Image"), System.Drawing.Image)
        Me.emailBut.Location = New System.Drawing.Point(215, 353)
        Me.emailBut.Name = "emailBut"
        Me.emailBut.Size = New System.Drawing.Size(80, 72)
        Me.emailBut.TabIndex = 4
        Me.emailBut.Tag = "Click to Email GarroNex For a Unlock Number"
        Me.emailBut.Text = "&Email For Unlock"
        Me.emailBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.emailBut.UseVisualStyleBackColor = False
        '
        'ExitBut
        '
        Me.ExitBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExitBut.BackColor = System.Drawing.Color.Transparent
        Me.ExitBut.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.ExitBut.FlatAppearance.BorderSize = 0
        Me.ExitBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExitBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExitBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitBut.ForeColor = System.Drawing.Color.Indigo
        Me.ExitBut.Image = My.Resources.Resources.EXIT1
        Me.ExitBut.Location = New System.Drawing.Point(19, 353)
        Me.ExitBut.Name = "ExitBut"
        Me.ExitBut.Size = New System.Drawing.Size(80, 72)
        Me.ExitBut.TabIndex = 6
        Me.ExitBut.Tag = "Click to Close the GarroNex Unlock."
        Me.ExitBut.Text = "E&xit"
        Me.ExitBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExitBut.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel3.BackgroundImage = My.Resources.Resources.butbarB3
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.dateLabel)
        Me.Panel3.Controls.Add(Me.HelpBox)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 488)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(525, 34)
        Me.Panel3.TabIndex = 11
        '
        'dateLabel
        '
        Me.dateLabel.BackColor = System.Drawing.Color.Transparent
        Me.dateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateLabel.ForeColor = System.Drawing.Color.Indigo
        Me.dateLabel.Location = New System.Drawing.Point(371, 9)
        Me.dateLabel.Name = "dateLabel"
        Me.dateLabel.Size = New System.Drawing.Size(151, 18)
        Me.dateLabel.TabIndex = 1
        Me.dateLabel.Text = "Date"
        '
        'HelpBox
        '
        Me.HelpBox.BackColor = System.Drawing.Color.Transparent
        Me.HelpBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpBox.ForeColor = System.Drawing.Color.Indigo
        Me.HelpBox.Location = New System.Drawing.Point(10, 9)
        Me.HelpBox.Name = "HelpBox"
        Me.HelpBox.Size = New System.Drawing.Size(355, 18)
        Me.HelpBox.TabIndex = 0
        Me.HelpBox.Text = " "
        Me.HelpBox.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TopPanel
        '
        Me.TopPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TopPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.TopPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TopPanel.Controls.Add(Me.verLabel)
        Me.TopPanel.Controls.Add(Me.Panel2)
        Me.TopPanel.Controls.Add(Me.Label20)
        Me.TopPanel.Controls.Add(Me.topbutpanel)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(525, 56)
        Me.TopPanel.TabIndex = 10
        '
        'verLabel
        '
        Me.verLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.verLabel.BackColor = System.Drawing.Color.Lavender
        Me.verLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.verLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.verLabel.ForeColor = System.Drawing.Color.Black
        Me.verLabel.Location = New System.Drawing.Point(374, 14)
        Me.verLabel.Name = "verLabel"
        Me.verLabel.Size = New System.Drawing.Size(84, 28)
        Me.verLabel.TabIndex = 8
        Me.verLabel.Text = "00.00.0"
        Me.verLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Location = New System.Drawing.Point(6, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(82, 72)
        Me.Panel2.TabIndex = 60
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Buxton Sketch", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Indigo
        Me.Label20.Location = New System.Drawing.Point(82, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(300, 24)
        Me.Label20.TabIndex = 59
        Me.Label20.Text = "GarroNex Unlock      Version "
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.LightGray
        Me.topbutpanel.Controls.Add(Me.HelpBut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Location = New System.Drawing.Point(461, 14)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(56, 28)
        Me.topbutpanel.TabIndex = 57
        '
        'HelpBut
        '
        Me.HelpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HelpBut.BackgroundImage = CType(resources.GetObject("HelpBut.BackgroundImage"), System.Drawing.Image)
        Me.HelpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HelpBut.Cursor = System.Windows.Forms.Cursors.Help
        Me.HelpBut.Dock = System.Windows.Forms.DockStyle.Left
        Me.HelpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.HelpBut.FlatAppearance.BorderSize = 0
        Me.HelpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.HelpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HelpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HelpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpBut.ForeColor = System.Drawing.Color.White
        Me.HelpBut.Location = New System.Drawing.Point(0, 0)
        Me.HelpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.HelpBut.Name = "HelpBut"
        Me.HelpBut.Size = New System.Drawing.Size(28, 28)
        Me.HelpBut.TabIndex = 0
        Me.HelpBut.TabStop = False
        Me.HelpBut.Tag = "Click to Show the GarroNex Help Pages ."
        Me.HelpBut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = CType(resources.GetObject("texitbut.BackgroundImage"), System.Drawing.Image)
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(28, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 1
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to Close the GarroNex Unlock."
        Me.texitbut.Text = "      X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'unlockForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(525, 522)
        Me.ControlBox = False
        Me.Controls.Add(Me.snPanel)
        Me.Controls.Add(Me.ulPanel)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.TopPanel)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "unlockForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "0"
        Me.Text = "Form4"
        Me.snPanel.ResumeLayout(False)
        Me.snPanel.PerformLayout()
        Me.ulPanel.ResumeLayout(False)
        Me.ulPanel.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.TopPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExitBut As System.Windows.Forms.Button
    Friend WithEvents emailBut As System.Windows.Forms.Button
    Friend WithEvents EmgBut As System.Windows.Forms.Button
    Friend WithEvents okBut As System.Windows.Forms.Button
    Friend WithEvents codeLabel As System.Windows.Forms.Label
    Friend WithEvents unlockBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents verLabel As System.Windows.Forms.Label
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents HelpBut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents dateLabel As System.Windows.Forms.Label
    Friend WithEvents HelpBox As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ulPanel As System.Windows.Forms.Panel
    Friend WithEvents snPanel As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents oksnBut As System.Windows.Forms.Button
    Friend WithEvents snBox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents regoBut As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents snLabel As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PurchaseBut As System.Windows.Forms.Button
End Class
