' Runs the main menu form's hover, click, key and drag handlers. Hovering a tab button shows its
' panel, hides the other three, and lifts that tab to Top 0 while the rest sit at 3. Hovering
' almost any other control copies its Tag into HelpBox as help text. Click handlers mostly start
' an external program or web page through loadprogram, and several then end the application.
' Choosing a company in BuzCombo saves the choice, reloads the company path and name, refreshes
' the backup checkboxes, and re-runs VisibleChanged and LOADHEAD. Handlers coordinate through
' shared flags such as CheckExit, skiptag, password, loadheadfile, Xpos/Ypos and mainTimer.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The tab's look comes only from Top offsets: the active tab is at 0 and the others at 3, so
    ''' it stands 3 pixels higher. Every tab handler resets all of them so only one is raised. Focus
    ''' moves to DiaryBut, a control inside the panel just shown, so keyboard input starts there.
    ''' </summary>
    Private Sub ProgramBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgramBut.MouseEnter
        ProgramPanel.Visible = True
        MainPanel.Visible = False
        WebPanel.Visible = False
        UtilityPanel.Visible = False

        whtBut.Top = 3
        dateLabel.Top = 10
        ProgramBut.Top = 0
        UtilityBut.Top = 3
        WebBut.Top = 3
        MainBut.Top = 3

        ' sender is an Object, so .tag is resolved late-bound at run time. A control whose Tag is
        ' Nothing leaves HelpBox empty.
        HelpBox.Text = sender.tag
        DiaryBut.Focus()

    End Sub

    ''' <summary>
    ''' Same pattern as the program tab, but for WebPanel, with focus on mailMemoBut.
    ''' </summary>
    Private Sub WebBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBut.MouseEnter
        WebPanel.Visible = True
        MainPanel.Visible = False
        ProgramPanel.Visible = False
        UtilityPanel.Visible = False


        ProgramBut.Top = 3
        UtilityBut.Top = 3
        WebBut.Top = 0
        whtBut.Top = 3
        dateLabel.Top = 10
        MainBut.Top = 3

        HelpBox.Text = sender.tag
        mailMemoBut.Focus()
    End Sub


    ''' <summary>
    ''' This handler is shared by MainBut and several non-tab controls, so it branches on the
    ''' sender's Name. Only MainBut shows MainPanel. Any other sender hides all four panels and
    ''' raises whtBut instead, moving dateLabel from 10 to 7 so it follows whtBut up by 3. For
    ''' example, hovering dateLabel gives MainBut.Top 3, whtBut.Top 0 and dateLabel.Top 7.
    ''' </summary>
    Private Sub MainBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PurchaseBut2.MouseEnter, whtBut.Enter, dateLabel.MouseEnter, dateLabel.Enter, dateLabel.Click, Label7.MouseEnter, MainBut.MouseEnter, whtBut.MouseEnter

        ' helptag is hidden here and in no other handler below.
        helptag.Visible = False
        WebPanel.Visible = False
        ProgramPanel.Visible = False
        UtilityPanel.Visible = False
        If sender.name = "MainBut" Then
            MainPanel.Visible = True
            MainBut.Top = 0
            whtBut.Top = 3
            dateLabel.Top = 10
            addCompanyBut.Select()
        Else
            MainPanel.Visible = False
            MainBut.Top = 3
            whtBut.Top = 0
            dateLabel.Top = 7
            whtBut.Select()

        End If

        ProgramBut.Top = 3
        UtilityBut.Top = 3
        WebBut.Top = 3

        HelpBox.Text = sender.tag

    End Sub

    ''' <summary>
    ''' Hides all four panels and lowers every tab to 3, so no tab looks active while the tool area
    ''' is in use.
    ''' </summary>
    Private Sub toolBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        MainPanel.Visible = False
        WebPanel.Visible = False
        ProgramPanel.Visible = False
        UtilityPanel.Visible = False


        ProgramBut.Top = 3
        UtilityBut.Top = 3
        WebBut.Top = 3
        whtBut.Top = 3
        dateLabel.Top = 10
        MainBut.Top = 3

        HelpBox.Text = sender.tag
        LoadOldVersionDataBut.Focus()
    End Sub

    ''' <summary>
    ''' Shows and activates Form2 before hiding this form, so the application always has a visible,
    ''' focused window.
    ''' </summary>
    Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.Click

        Form2.Show()
        Form2.Activate()

        Me.Hide()

    End Sub

    ''' <summary>
    ''' If Exit returns, End stops the process at once, so nothing after this line runs.
    ''' </summary>
    Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Click
        Application.Exit()
        End
    End Sub

    ''' <summary>
    ''' Both checkboxes share this handler. When CheckExit is 1, a single change event is swallowed:
    ''' the flag goes back to 0 and nothing is saved. The next change saves both settings.
    ''' </summary>
    Private Sub ToolbarCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolbarCheck.CheckedChanged, ToolbarChange.CheckedChanged
        'change to toolbar
        If CheckExit = 1 Then
            CheckExit = 0
        Else 'save setups
            If ToolbarCheck.Checked = True Then
                ' Each checkbox is stored as the string "1" or "0" in the per-computer setup
                ' record, whichever box raised the event.
                CompSetup0.AlwaysToolbar0 = "1"
            Else
                CompSetup0.AlwaysToolbar0 = "0"
            End If
            If ToolbarChange.Checked = True Then
                CompSetup0.ChangeToToolbar0 = "1"
            Else
                CompSetup0.ChangeToToolbar0 = "0"
            End If
            ' The setup file name includes computer, so each machine keeps its own toolbar
            ' settings.
            saveone("MuSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        End If
    End Sub


    ''' <summary>
    ''' Shown is raised only on the first display. When FormHide is "1", the menu starts hidden
    ''' behind Form2, and the flag is cleared so later code sees it as handled. Val returns 0 for
    ''' text that is empty or not numeric, so that case keeps the menu visible.
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Val(FormHide) = 1 Then
            Form2.Show()
            Me.Hide()
            FormHide = "0"
        End If
    End Sub

    Private Sub CalulatorBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalulatorBut.Click
        loadprogram("calc.exe", 1, 0, 0)
    End Sub

    Private Sub BWHomeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BWHomeBut.Click
        loadprogram("https://www.vendor.example/", 1, 0, 0)
    End Sub

    Private Sub GoogleBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleBut.Click
        loadprogram("https://www.google.com/search?q=vendor.example", 1, 0, 0)
    End Sub
    Private Sub BWNewsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BWNewsBut.Click
        loadprogram("https://www.vendor.example/news.html", 1, 0, 0)
    End Sub

    ''' <summary>
    ''' Closing either message box counts as Cancel and leaves the application running. The second
    ''' box uses DefaultButton3, so pressing Enter picks Cancel. Both Yes and No open a web page and
    ''' then exit the application.
    ''' </summary>
    Private Sub UpdatesBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdatesBut.Click
        'LINK TO  DOWNLOAD UPDATE
        Dim response As MsgBoxResult

        response = MsgBox("PLEASE CHECK THAT ALL OTHER GARRONEX APPLICATIONS " & vbCr & "ARE CLOSED BEFORE CONTINUING", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "Warning")

        If response = MsgBoxResult.Cancel Then    ' User chose Cancel.
            Exit Sub
        End If

        Dim answer As MsgBoxResult

        answer = MsgBox("Press YES to Update to the latest version of version 28 " & vbCr & "OR" & vbCr & "Press NO to Load the LATEST GarroNex Version " & vbCr & "*[NOTE if you are not on a support plan the new version must be paid for!]*", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel + MsgBoxStyle.DefaultButton3, "READ FIRST")
        If answer = MsgBoxResult.Cancel Then   ' User chose Cancel.
            Exit Sub
        ElseIf answer = MsgBoxResult.Yes Then
            loadprogram("https://www.vendor.example/update.html", 1, 0, 0)
            Application.Exit()
        ElseIf answer = MsgBoxResult.No Then
            loadprogram("https://www.vendor.example/trial.html", 1, 0, 0)
            Application.Exit()
        End If


    End Sub

    Private Sub LedgerBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LedgerBut.Click
        loadprogram("ledger.exe", 0, 0, 0)
    End Sub


    ''' <summary>
    ''' loadheadfile is cleared before the launch and exit, as in the other launch-and-exit
    ''' handlers.
    ''' </summary>
    Private Sub DesignerBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesignerBut.Click
        loadheadfile = 0
        loadprogram("designer.exe", 0, 0, 0)
        Application.Exit()
    End Sub


    Private Sub Creditors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Creditors.Click
        loadprogram("creditors.exe", 0, 0, 0)
    End Sub

    Private Sub DiaryBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiaryBut.Click
        loadprogram("diary.exe", 0, 0, 0)
    End Sub

    Private Sub PhoneBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhoneBut.Click
        loadprogram("phone.exe", 0, 0, 0)
    End Sub

    Private Sub InvoiceBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InvoiceBut.Click
        loadprogram("invoice.exe", 0, 0, 0)
    End Sub
    Private Sub StockBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockBut.Click
        loadprogram("stock.exe", 0, 0, 0)
    End Sub

    Private Sub OrdersBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrdersBut.Click
        loadprogram("order.exe", 0, 0, 0)
    End Sub

    Private Sub wagesBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wagesBut.Click
        loadprogram("Wages.exe", 0, 0, 0)
    End Sub

    Private Sub POSaleBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles POSaleBut.Click
        loadprogram("point.exe", 0, 0, 0)
    End Sub

    ''' <summary>
    ''' When ToolbarChange is checked, the menu switches to Form2 first. In both cases the document
    ''' manager opens modeless with returnform set to 0.
    ''' </summary>
    Private Sub DocumentsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentsBut.Click
        If ToolbarChange.Checked = True Then
            Form2.Show()
            Me.Hide()
        End If
        'load document manager form
        docmanform.returnform = 0
        docmanform.Show()

    End Sub

    Private Sub HelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpBut.Click
        'load help
        loadhelp("menu.htm")
    End Sub

    ''' <summary>
    ''' The timer is stopped only when backstart is 0. BackForm is modeless, so this handler returns
    ''' at once and does not restart the timer.
    ''' </summary>
    Private Sub Backup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Backup.Click
        If backstart = 0 Then
            mainTimer.Stop()
        End If
        BackForm.Show()
    End Sub


    ''' <summary>
    ''' The unlock dialog is modal, so the steps after it run only once it closes. Form1_Load and
    ''' Form1_VisibleChanged are then called directly with Nothing arguments so the form rebuilds
    ''' from whatever the dialog changed.
    ''' </summary>
    Private Sub UnlockBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnlockBut.Click
        ' UNLOCK PROGRAM : requires code to unlock
        J = 0

        unlockForm.ShowDialog()

        showdaysleft = 0 ' (reset)
        BringToFront()
        Form1_Load(Nothing, Nothing)
        Form1_VisibleChanged(Nothing, Nothing)

    End Sub

    Private Sub PictureConvertBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        loadprogram("pictureconvert.exe", 0, 0, 0)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        loadprogram("export.exe", 0, 0, 0)
    End Sub

    Private Sub MainBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    ''' <summary>
    ''' The hover handlers from here down differ only in which controls they list. Each one just
    ''' copies the control's Tag into HelpBox.
    ''' </summary>
    Private Sub DesignerBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseBut.MouseEnter, DesignerBut.MouseEnter, CalulatorBut.MouseEnter, Backup.MouseEnter, UnlockBut.MouseEnter, UninstallBut.MouseEnter
        HelpBox.Text = sender.Tag
    End Sub

    Private Sub BWHomeBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleBut.MouseEnter, BWHomeBut.MouseEnter, mailMemoBut.MouseEnter, EmailBWBut.MouseEnter, emailbut.MouseEnter, BWNewsBut.MouseEnter, UpdatesBut.MouseEnter, ooffBut.MouseEnter
        HelpBox.Text = sender.tag
    End Sub

    Private Sub LoadOldVersionDataBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadOldVersionDataBut.MouseEnter
        HelpBox.Text = sender.tag
    End Sub

    Private Sub DiaryBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swapBut4.MouseEnter, swapBut3.MouseEnter, swapBut2.MouseEnter, swapBut1.MouseEnter, abortBut.MouseEnter, dessignbut2.MouseEnter, DiaryBut.MouseEnter
        HelpBox.Text = sender.tag
    End Sub

    Private Sub LedgerBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LedgerBut.MouseEnter, PhoneBut.MouseEnter, OrdersBut.MouseEnter, StockBut.MouseEnter, InvoiceBut.MouseEnter, Creditors.MouseEnter, POSaleBut.MouseEnter, wagesBut.MouseEnter, DocumentsBut.MouseEnter
        HelpBox.Text = sender.tag
    End Sub

    Private Sub ToolbarCheck_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles maxheightCk.MouseEnter, scrollbutCk.MouseEnter, autohideoffCk.MouseEnter, ToolbarCheck.MouseEnter, ToolbarChange.MouseEnter, maxallCk.MouseEnter, BuzCombo.MouseEnter, salesCombo.MouseEnter, addCompanyBut.MouseEnter, compChgBut.MouseEnter, UserChangeBut.MouseEnter, swapBut.MouseEnter, LoginBut.MouseEnter
        HelpBox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' mainTimer is stopped so no tick runs while EmailCust works. message1 is reset to a single
    ''' space. Emailanytag 0 here, against 1 in emailbut_Click, is the only difference between the
    ''' two email buttons. The pin setup is reloaded before the timer restarts.
    ''' </summary>
    Private Sub EmailBWBut_Click(sender As Object, e As EventArgs) Handles EmailBWBut.Click
        mainTimer.Stop()
        message1 = " "
        Emailanytag = 0
        EmailCust()
        Activate()
        BringToFront()
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        mainTimer.Start()
    End Sub

    Private Sub HelpBut_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Panel2.MouseEnter, HelpBut.MouseEnter, Tminbut.MouseEnter, texitbut.MouseEnter
        HelpBox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Starts the import program and ends this application. loadheadfile is cleared first, as in
    ''' DesignerBut_Click.
    ''' </summary>
    Private Sub LoadOldVersionDataBut_Click(sender As Object, e As EventArgs) Handles LoadOldVersionDataBut.Click
        loadprogram("Import.exe", 0, 0, 0)
        loadheadfile = 0
        Application.Exit()
    End Sub

    ''' <summary>
    ''' A pinMaster0 value that Val reads as 0, including empty or non-numeric text, means no pin is
    ''' asked for. Otherwise password is set to 1 before the modal prompt. If it reads 0 afterwards,
    ''' the handler returns without showing the uninstall instructions.
    ''' </summary>
    Private Sub UninstallBut_Click(sender As Object, e As EventArgs) Handles UninstallBut.Click

        If Val(pinSetup0.pinMaster0) = 0 Then
            'no password
        Else
            'passwords wanted
            PasswordForm.Label2.Text = "GarroNex Master Pin"
            password = 1
            PasswordForm.ShowDialog()
            BringToFront()
            If password = 0 Then Exit Sub
        End If
        MsgBox("How to Uninstall GarroNex! " & vbCr & vbCr & "To Remove Program files use [Apps (Programs) and Features] in Windows [Control_Panel]." & vbCr & vbCr & "To remove Data files, Delete the GarroNex folder or just the Company folder." & vbCr & " ", MsgBoxStyle.OkOnly, "Uninstall")
    End Sub

''' <summary>
''' SelectedIndex is zero-based and company numbers start at 1. For example, index 2 is stored as
''' company 3. skiptag is 1 only while Form2's combo is set to match, then goes back to 0. Util.fil
''' is saved before any paths load, so the choice persists even if a later step fails. With no
''' selection, index -1 gives company 0, no branch below matches, and NetPath and bizName keep their
''' old values.
''' </summary>
Public Sub BuzCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BuzCombo.SelectedIndexChanged
'save combo
'main form selection
Utilfile0.CompanyNum0 = BuzCombo.SelectedIndex + 1
'all other screens selection
skiptag = 1
Form2.Companycombo.SelectedIndex = BuzCombo.SelectedIndex
skiptag = 0
saveNoPath("Util.fil", 0, 1, 2, utln)

'load main company name
If Val(Utilfile0.CompanyNum0) = 1 Then LoadNetPath(Trim(Utilfile0.Bpath10)) : bizName = LTrim(RTrim(Utilfile0.Bname10))
If Val(Utilfile0.CompanyNum0) = 2 Then LoadNetPath(Trim(Utilfile0.Bpath20)) : bizName = LTrim(RTrim(Utilfile0.Bname20))
If Val(Utilfile0.CompanyNum0) = 3 Then LoadNetPath(Trim(Utilfile0.Bpath30)) : bizName = LTrim(RTrim(Utilfile0.Bname30))
If Val(Utilfile0.CompanyNum0) = 4 Then LoadNetPath(Trim(Utilfile0.Bpath40)) : bizName = LTrim(RTrim(Utilfile0.Bname40))
If Val(Utilfile0.CompanyNum0) = 5 Then LoadNetPath(Trim(Utilfile0.Bpath50)) : bizName = LTrim(RTrim(Utilfile0.Bname50))
If Val(Utilfile0.CompanyNum0) = 6 Then LoadNetPath(Trim(Utilfile0.Bpath60)) : bizName = LTrim(RTrim(Utilfile0.Bname60))
If Val(Utilfile0.CompanyNum0) = 7 Then LoadNetPath(Trim(Utilfile0.Bpath70)) : bizName = LTrim(RTrim(Utilfile0.Bname70))
If Val(Utilfile0.CompanyNum0) = 8 Then LoadNetPath(Trim(Utilfile0.Bpath80)) : bizName = LTrim(RTrim(Utilfile0.Bname80))
If Val(Utilfile0.CompanyNum0) = 9 Then LoadNetPath(Trim(Utilfile0.Bpath90)) : bizName = LTrim(RTrim(Utilfile0.Bname90))
If Val(Utilfile0.CompanyNum0) = 10 Then LoadNetPath(Trim(Utilfile0.Bpath100)) : bizName = LTrim(RTrim(Utilfile0.Bname100))


' memoPath comes from memoCompanyNum0, not from the company just chosen. Switching companies here
' therefore leaves the memo path unchanged unless both numbers point to the same slot.
If Val(Utilfile0.memoCompanyNum0) = 1 Then memoPath = LTrim(RTrim(Utilfile0.Bpath10))
If Val(Utilfile0.memoCompanyNum0) = 2 Then memoPath = LTrim(RTrim(Utilfile0.Bpath20))
If Val(Utilfile0.memoCompanyNum0) = 3 Then memoPath = LTrim(RTrim(Utilfile0.Bpath30))
If Val(Utilfile0.memoCompanyNum0) = 4 Then memoPath = LTrim(RTrim(Utilfile0.Bpath40))
If Val(Utilfile0.memoCompanyNum0) = 5 Then memoPath = LTrim(RTrim(Utilfile0.Bpath50))
If Val(Utilfile0.memoCompanyNum0) = 6 Then memoPath = LTrim(RTrim(Utilfile0.Bpath60))
If Val(Utilfile0.memoCompanyNum0) = 7 Then memoPath = LTrim(RTrim(Utilfile0.Bpath70))
If Val(Utilfile0.memoCompanyNum0) = 8 Then memoPath = LTrim(RTrim(Utilfile0.Bpath80))
If Val(Utilfile0.memoCompanyNum0) = 9 Then memoPath = LTrim(RTrim(Utilfile0.Bpath90))
If Val(Utilfile0.memoCompanyNum0) = 10 Then memoPath = LTrim(RTrim(Utilfile0.Bpath100))

'backup form combo..
If (LTrim(RTrim(Utilfile0.Bname10)) = "") Then
    BackForm.CoCk1.Enabled = False
Else
    BackForm.CoCk1.Enabled = True
    BackForm.CoCk1.Text = LTrim(RTrim(Utilfile0.Bname10))
End If
If (LTrim(RTrim(Utilfile0.Bname20)) = "") Then
    BackForm.CoCk2.Enabled = False
Else
    BackForm.CoCk2.Enabled = True
    BackForm.CoCk2.Text = LTrim(RTrim(Utilfile0.Bname20))
End If
If (LTrim(RTrim(Utilfile0.Bname30)) = "") Then
    BackForm.CoCk3.Enabled = False
Else
    BackForm.CoCk3.Enabled = True
    BackForm.CoCk3.Text = LTrim(RTrim(Utilfile0.Bname30))
End If
If (LTrim(RTrim(Utilfile0.Bname40)) = "") Then
    BackForm.CoCk4.Enabled = False
Else
    BackForm.CoCk4.Enabled = True
    BackForm.CoCk4.Text = LTrim(RTrim(Utilfile0.Bname40))
End If
If (LTrim(RTrim(Utilfile0.Bname50)) = "") Then
    BackForm.CoCk5.Enabled = False
Else
    BackForm.CoCk5.Enabled = True
    BackForm.CoCk5.Text = LTrim(RTrim(Utilfile0.Bname50))
End If
If (LTrim(RTrim(Utilfile0.Bname60)) = "") Then
    BackForm.CoCk6.Enabled = False
Else
    BackForm.CoCk6.Enabled = True
    BackForm.CoCk6.Text = LTrim(RTrim(Utilfile0.Bname60))
End If
If (LTrim(RTrim(Utilfile0.Bname70)) = "") Then
    BackForm.CoCk7.Enabled = False
Else
    BackForm.CoCk7.Enabled = True
    BackForm.CoCk7.Text = LTrim(RTrim(Utilfile0.Bname70))
End If
If (LTrim(RTrim(Utilfile0.Bname80)) = "") Then
    BackForm.CoCk8.Enabled = False
Else
    BackForm.CoCk8.Enabled = True
    BackForm.CoCk8.Text = LTrim(RTrim(Utilfile0.Bname80))
End If
If (LTrim(RTrim(Utilfile0.Bname90)) = "") Then
    BackForm.CoCk9.Enabled = False
Else
    BackForm.CoCk9.Enabled = True
    BackForm.CoCk9.Text = LTrim(RTrim(Utilfile0.Bname90))
End If
If (LTrim(RTrim(Utilfile0.Bname100)) = "") Then
    BackForm.CoCk10.Enabled = False
Else
    BackForm.CoCk10.Enabled = True
    BackForm.CoCk10.Text = LTrim(RTrim(Utilfile0.Bname100))
End If


' The window title starts with the current working directory, so it shows where the program is
' running from as well as the company.
Text = CurDir() & "\" & "BW Main Menu - " & bizName

pathlabel.Text = NetPath
loadheadfile = 0
' salesCombo, loadheadfile and loadpro are reset before VisibleChanged and LOADHEAD run, so both
' start from empty state for the new company.
salesCombo.Items.Clear()
loadpro = 0
Form1_VisibleChanged(Nothing, Nothing)
LOADHEAD()

End Sub


    ''' <summary>
    ''' unlockck is hidden and cleared before the pin check, so the shared PasswordForm never shows
    ''' a leftover unlock option here. This prompt uses pinUNins0 and password 3; the uninstall
    ''' button uses pinMaster0 and 1.
    ''' </summary>
    Public Sub addCompanyBut_Click(sender As Object, e As EventArgs) Handles addCompanyBut.Click


        PasswordForm.unlockck.Visible = False
        PasswordForm.unlockck.Checked = False

        If Val(pinSetup0.pinUNins0) = 0 Then
            'no password
        Else
            'passwords wanted
            PasswordForm.Label2.Text = "GarroNex Company Pin"
            password = 3
            PasswordForm.ShowDialog()
            BringToFront()
            If password = 0 Then Exit Sub
        End If


        Dim response As MsgBoxResult


        response = MsgBox("PLEASE CHECK THAT ALL OTHER GARRONEX APPLICATIONS " & vbCr & "ARE CLOSED BEFORE CONTINUING", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "Warning")

        If response = MsgBoxResult.Cancel Then    ' User chose Cancel.
            Exit Sub
        End If
        ' Only this call passes 1 as the third argument. The application ends right after so the
        ' launched program can run with this menu closed, as the warning above asks.
        loadprogram("Loadfiles.exe", 0, 1, 0)
        Application.Exit()

    End Sub


    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click
        LOADHEAD()
    End Sub


    ''' <summary>
    ''' SuppressKeyPress stops each handled key from also reaching the focused control. F1 calls the
    ''' help click handler directly, passing 0 as the sender.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.F1 Then ' help
            HelpBut_Click(0, e)
            e.SuppressKeyPress = True
        ElseIf e.KeyData = Keys.F2 Then
            'make background transparent
            Me.TransparencyKey = Nothing
            ' Setting TransparencyKey to Nothing gives Color.Empty, which turns off transparency
            ' on both forms.
            Form2.TransparencyKey = Nothing
            e.SuppressKeyPress = True
        ElseIf e.KeyData = Keys.F3 Then
            'blue transparency
            Me.TransparencyKey = RGB(131, 131, 211)
            ' After F3, pixels of each form's key color become see-through. The two forms use
            ' different key colors.
            Form2.TransparencyKey = Color.LightSlateGray
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Only this launch passes 1 as the fourth argument.
    ''' </summary>
    Private Sub ooffBut_Click(sender As Object, e As EventArgs) Handles ooffBut.Click
        loadprogram("soffice.exe", 1, 0, 1)
    End Sub

    ''' <summary>
    ''' Xpos/Ypos hold the press point inside Panel2 or Label7. MouseUp sets them back to 0, so a
    ''' nonzero Xpos means a drag is in progress. A press in column X = 0 never starts a drag.
    ''' </summary>
    Private Sub TopPanel_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel2.MouseDown, Label7.MouseDown
        Xpos = e.X
        Ypos = e.Y
    End Sub
    Private Sub TopPanel_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel2.MouseUp, Label7.MouseUp
        Xpos = 0
        Ypos = 0
    End Sub
    ''' <summary>
    ''' Each move event shifts the form 4 pixels along any axis where the pointer is more than 3
    ''' pixels from the press point. For example, after a press at X 50, a move to X 54 moves the
    ''' form right by 4. The right limit is the primary working width times the screen count, so two
    ''' 1920-wide screens allow up to 3840. The bottom limit uses only the primary screen's height.
    ''' </summary>
    Private Sub TopPanel_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel2.MouseMove, Label7.MouseMove

        If Xpos > 0 Then
            'left
            If e.X + 3 < Xpos And Me.Left > 0 Then Me.Left = Me.Left - 4
            'up
            If e.Y + 3 < Ypos And Me.Top > 0 Then Me.Top = Me.Top - 4
            'right
            If e.X - 3 > Xpos And Me.Left + Me.Width < Screen.PrimaryScreen.WorkingArea.Size.Width * Screen.AllScreens.Length Then Me.Left = Me.Left + 4
            'bottom
            If e.Y - 3 > Ypos And Me.Top + Me.Height < Screen.PrimaryScreen.WorkingArea.Size.Height Then Me.Top = Me.Top + 4
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as EmailBWBut_Click, but with Emailanytag set to 1.
    ''' </summary>
    Private Sub emailbut_Click(sender As Object, e As EventArgs) Handles emailbut.Click
        mainTimer.Stop()
        message1 = " "
        Emailanytag = 1
        EmailCust()
        Activate()
        BringToFront()
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        mainTimer.Start()
    End Sub

End Class
