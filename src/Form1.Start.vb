' Runs the start-up of the main menu form. Form1_Load checks Util.fil and its serial prefix, and
' starts Loadfiles.exe and ends the process if either check fails. It then asks once for a
' computer number, fills the company lists, repairs the stored company numbers, and starts the
' background worker and main timer. Form1_VisibleChanged does one-time per-computer setup on its
' first showing, then on every showing resets the panels, rechecks the serial and reads d to
' colour the version label and show the lock messages. The shared records Utilfile0, AllSetup0,
' pinSetup0 and CompSetup0 are loaded and saved through loadNoPath/saveNoPath and loadone/saveone,
' and LOADHEAD runs once, from whichever handler reaches it first.
Imports System.Threading
Imports System.Drawing.Printing
Imports System.IO
Imports System.Drawing
Imports System.ComponentModel
Partial Public Class Form1
    Inherits Form
    'this section is for loading the program, autosave timer & pop up emails form at timer end (Form 1)

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each failed check calls End, which stops the whole process at once, so nothing after it in
    ''' this handler, or any later handler, runs.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LOADDATE()
        Cursor = Cursors.WaitCursor
        ' Util.fil is looked up relative to the current directory. A missing file, or one under
        ' 1000 bytes, counts as not set up.
        Dim info As New FileInfo("Util.fil")
        If Not info.Exists Then
            loadprogram("Loadfiles.exe", 0, 1, 0)
            End
        End If
        If info.Length < 1000 Then
            loadprogram("Loadfiles.exe", 0, 1, 0)
            End
        End If

        ' Lets pending window messages, such as the wait cursor, be handled before the file reads.
        Application.DoEvents()

        loadNoPath("Util.fil", 0, 1, 2, utln)
        ' Only the prefixes 3XFL, 3XYR, 3XOM and TRIA pass, and the test ignores case.
        ' Form1_VisibleChanged turns an unmatched serial into "TRIAL" instead of ending.
        If UCase(Mid(Utilfile0.serialNum0, 1, 4)) <> "3XFL" And UCase(Mid(Utilfile0.serialNum0, 1, 4)) <> "3XYR" And UCase(Mid(Utilfile0.serialNum0, 1, 4)) <> "3XOM" And UCase(Mid(Utilfile0.serialNum0, 1, 4)) <> "TRIA" Then
            loadprogram("Loadfiles.exe", 0, 1, 0)
            End
        End If
        loadNoPath("Util.fil", 0, 1, 2, utln)
        ' Val turns a blank or non-numeric computer number into 0, which triggers the prompt
        ' below.
        computer = (Val(Utilfile0.ComputerNum0)).ToString
        If Val(computer) <= 0 Then
            ' The suggested answer is the current second, 0 to 59.
            computer = Trim(InputBox("Give your Computer a number from 1 to 99 each computer must have a different number", "COMPUTER NUMBER", Str(Second(Now))))
            ' The field holds two characters: "7" is padded to "7 " and "123" is cut to "12". The
            ' Trim on the next line then gives "7" or "12".
            Utilfile0.ComputerNum0 = Mid(Trim(computer) & "  ", 1, 2)
            computer = Trim(Utilfile0.ComputerNum0)
            saveNoPath("Util.fil", 0, 1, 2, utln)
        End If

        ' Each name is the first three serial characters plus a suffix. Any missing
        ' file calls PUP with "31".
        Dim info0 As New FileInfo(Mid(Utilfile0.serialNum0, 1, 3) & "sysb3x.dll")
        If Not info0.Exists Then
            PUP(Mid(Utilfile0.serialNum0, 1, 3), "31", 1)
        End If
        Dim info10 As New FileInfo(Mid(Utilfile0.serialNum0, 1, 3) & "sysp3x.dll")
        If Not info10.Exists Then
            PUP(Mid(Utilfile0.serialNum0, 1, 3), "31", 1)
        End If
        Dim info20 As New FileInfo(Mid(Utilfile0.serialNum0, 1, 3) & "sysw3x.dll")
        If Not info20.Exists Then
            PUP(Mid(Utilfile0.serialNum0, 1, 3), "31", 1)
        End If

        ' d is passed here and read later in Form1_VisibleChanged to pick the label colour and
        ' lock messages.
        PUP(Mid(Utilfile0.serialNum0, 1, 3), d, 5)

        PasswordForm.Activate()


        'loaded from util.fil
        If BuzCombo.Items.Count = 0 Then
            ' With no first company name, slot 1 gets a default name and a folder beside the
            ' current directory.
            If Len(Trim(Utilfile0.Bname10)) < 1 Then
                Utilfile0.Bname10 = "Main Company"
                ' Mid is 1-based and LastIndexOf is 0-based, so the length equals the position of
                ' the last backslash. For "C:\App\Bin", the index is 6, Mid gives "C:\App", and
                ' the path becomes "C:\App\Company1\".
                Dim strBpath As String = Mid(CurDir(), 1, CurDir.LastIndexOf("\"))
                Utilfile0.Bpath10 = strBpath + "\Company1\"
            End If
            Height = 340
            Width = 822
            ' Slot 1 is always listed, and slots 2 to 10 only when their name is not blank, in
            ' slot order.
            BuzCombo.Items.Add(" 1 - " & Utilfile0.Bname10)
            Form2.Companycombo.Items.Add("1-" & Utilfile0.Bname10)
            If Len(Trim(Utilfile0.Bname20)) > 0 Then
                BuzCombo.Items.Add(" 2 - " & Utilfile0.Bname20)
                Form2.Companycombo.Items.Add("2-" & Utilfile0.Bname20)
            End If
            If Len(Trim(Utilfile0.Bname30)) > 0 Then
                BuzCombo.Items.Add(" 3 - " & Utilfile0.Bname30)
                Form2.Companycombo.Items.Add("3-" & Utilfile0.Bname30)
            End If
            If Len(Trim(Utilfile0.Bname40)) > 0 Then
                BuzCombo.Items.Add(" 4 - " & Utilfile0.Bname40)
                Form2.Companycombo.Items.Add("4-" & Utilfile0.Bname40)
            End If
            If Len(Trim(Utilfile0.Bname50)) > 0 Then
                BuzCombo.Items.Add(" 5 - " & Utilfile0.Bname50)
                Form2.Companycombo.Items.Add("5-" & Utilfile0.Bname50)
            End If
            If Len(Trim(Utilfile0.Bname60)) > 0 Then
                BuzCombo.Items.Add(" 6 - " & Utilfile0.Bname60)
                Form2.Companycombo.Items.Add("6-" & Utilfile0.Bname60)
            End If
            If Len(Trim(Utilfile0.Bname70)) > 0 Then
                BuzCombo.Items.Add(" 7 - " & Utilfile0.Bname70)
                Form2.Companycombo.Items.Add("7-" & Utilfile0.Bname70)
            End If
            If Len(Trim(Utilfile0.Bname80)) > 0 Then
                BuzCombo.Items.Add(" 8 - " & Utilfile0.Bname80)
                Form2.Companycombo.Items.Add("8-" & Utilfile0.Bname80)
            End If
            If Len(Trim(Utilfile0.Bname90)) > 0 Then
                BuzCombo.Items.Add(" 9 - " & Utilfile0.Bname90)
                Form2.Companycombo.Items.Add("9-" & Utilfile0.Bname90)
            End If
            If Len(Trim(Utilfile0.Bname100)) > 0 Then
                BuzCombo.Items.Add("10 - " & Utilfile0.Bname100)
                Form2.Companycombo.Items.Add("10-" & Utilfile0.Bname100)
            End If

        End If
        'validate company numbers
        If Val(Utilfile0.CompanyNum0) = 0 Or Val(Utilfile0.CompanyNum0) > BuzCombo.Items.Count Then
            ' A company number of 0, blank, or higher than the count of listed companies falls
            ' back to 1 and is saved.
            Utilfile0.CompanyNum0 = "1"
            saveNoPath("Util.fil", 0, 1, 2, utln)
        End If
        ' Rewriting 1 stores it in the plain form, so "01" is saved as "1".
        If Val(Utilfile0.CompanyNum0) = 1 Then
            Utilfile0.CompanyNum0 = "1"
            saveNoPath("Util.fil", 0, 1, 2, utln)
        End If
        ' Each of these checks sends a choice of a slot with a blank name back to company 1.
        If Val(Utilfile0.CompanyNum0) = 2 And Len(Trim(Utilfile0.Bname20)) < 1 Then
            Utilfile0.CompanyNum0 = "1"
            saveNoPath("Util.fil", 0, 1, 2, utln)
        End If
        If Val(Utilfile0.CompanyNum0) = 3 And Len(Trim(Utilfile0.Bname30)) < 1 Then
            Utilfile0.CompanyNum0 = "1"
            saveNoPath("Util.fil", 0, 1, 2, utln)
        End If
        If Val(Utilfile0.CompanyNum0) = 4 And Len(Trim(Utilfile0.Bname40)) < 1 Then
            Utilfile0.CompanyNum0 = "1"
            saveNoPath("Util.fil", 0, 1, 2, utln)
        End If
        If Val(Utilfile0.CompanyNum0) = 5 And Len(Trim(Utilfile0.Bname50)) < 1 Then
            Utilfile0.CompanyNum0 = "1"
            saveNoPath("Util.fil", 0, 1, 2, utln)
        End If
        If Val(Utilfile0.CompanyNum0) = 6 And Len(Trim(Utilfile0.Bname60)) < 1 Then
            Utilfile0.CompanyNum0 = "1"
            saveNoPath("Util.fil", 0, 1, 2, utln)
        End If
        If Val(Utilfile0.CompanyNum0) = 7 And Len(Trim(Utilfile0.Bname70)) < 1 Then
            Utilfile0.CompanyNum0 = "1"
            saveNoPath("Util.fil", 0, 1, 2, utln)
        End If
        If Val(Utilfile0.CompanyNum0) = 8 And Len(Trim(Utilfile0.Bname80)) < 1 Then
            Utilfile0.CompanyNum0 = "1"
            saveNoPath("Util.fil", 0, 1, 2, utln)
        End If
        If Val(Utilfile0.CompanyNum0) = 9 And Len(Trim(Utilfile0.Bname90)) < 1 Then
            Utilfile0.CompanyNum0 = "1"
            saveNoPath("Util.fil", 0, 1, 2, utln)
        End If
        If Val(Utilfile0.CompanyNum0) = 10 And Len(Trim(Utilfile0.Bname100)) < 1 Then
            Utilfile0.CompanyNum0 = "1"
            saveNoPath("Util.fil", 0, 1, 2, utln)
        End If

        'validate company numbers
        If Val(Utilfile0.memoCompanyNum0) = 0 Or Val(Utilfile0.memoCompanyNum0) > BuzCombo.Items.Count Then
            ' A memo company number that is 0 or out of range takes the checked company number.
            Utilfile0.memoCompanyNum0 = Utilfile0.CompanyNum0
            saveNoPath("Util.fil", 0, 1, 2, utln)
        End If


        'company change Varriable skiptag tells update clients link not to act
        BuzCombo.SelectedIndex = Val(Utilfile0.CompanyNum0) - 1
        ' BuzCombo is set before skiptag is raised, so only the Form2 selection is made with
        ' skiptag at 1.
        skiptag = 1
        Form2.Companycombo.SelectedIndex = Val(Utilfile0.CompanyNum0) - 1
        skiptag = 0

        'load the all setup to get the normal paper printing system
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        ' loadprint keeps the stored value from before it is forced to "1".
        ' BackgroundWorker1_DoWork reads loadprint later, so this capture must stay ahead of the
        ' overwrite.
        loadprint = AllSetup0.checkA4Page0
        If loadprint <> "1" Then        'this is to make sure that if a user changes page type after startup then A4 Form is remembered
            AllSetup0.checkA4Page0 = "1"
            saveone("AllSetup.fil", 0, 1, 6, SUln)
        End If
        ' Lets BackgroundWorker1_DoWork touch forms and the Cursor from its worker thread without
        ' the cross-thread exception.
        CheckForIllegalCrossThreadCalls = False
        ' 2000 becomes e.Argument. BackgroundWorker1_DoWork does not read it.
        BackgroundWorker1.RunWorkerAsync(2000)

        ' Stopping before starting restarts the timer's interval from now.
        mainTimer.Stop()
        mainTimer.Start()

        backupOffTag = 0
        Cursor = Cursors.Default
    End Sub
    Sub Form1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Runs on every showing. The loop is left when Val(d) is over 30 or over 0, or on the
        ' second pass after the unlock dialog has been shown, so it runs at most twice per
        ' showing.
        If Me.Visible = True Then
            Do

                Cursor = Cursors.WaitCursor
                ' loadpro gates the per-computer setup so it runs only on the first showing.
                If loadpro = 0 Then
                    loadpro = 1
                    loadone("AllSetup.fil", 0, 1, 6, SUln)

                    loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
                    ' A non-blank notused0 is moved into smtpPassword0 and blanked to 12 spaces,
                    ' then saved, so the move happens only once.
                    If Len(Trim(pinSetup0.notused0)) > 0 Then
                        pinSetup0.smtpPassword0 = Trim(pinSetup0.notused0)
                        pinSetup0.notused0 = Space(12)
                        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
                    End If

                    If pinSetup0.MaxList0 = "1" Then
                        maxallCk.Checked = True
                    Else
                        maxallCk.Checked = False
                    End If
                    If pinSetup0.scrollbut0 = "1" Then
                        scrollbutCk.Checked = True
                    Else
                        scrollbutCk.Checked = False
                    End If
                    If pinSetup0.autohideoff0 = "1" Then
                        autohideoffCk.Checked = True
                    Else
                        autohideoffCk.Checked = False
                    End If

                    ' If this computer has no MuSetup file, the shared MuSetup.fil is loaded and
                    ' saved under this computer's number.
                    Dim info As New FileInfo(NetPath & "MuSetup" & computer & ".fil")
                    If Not info.Exists Then
                        loadone("MuSetup.fil", 0, 1, 7, compsetupln)
                        saveone("MuSetup" & computer & ".fil", 0, 1, 7, compsetupln)
                        info = Nothing
                    Else
                        loadone("MuSetup" & computer & ".fil", 0, 1, 7, compsetupln)
                    End If

                    ' With a NetPath set, any Util.fil in that folder is deleted.
                    If Trim(NetPath) <> "" Then
                        Dim info11 As New FileInfo(NetPath & "Util.fil")
                        If info11.Exists Then
                            Kill(NetPath & "Util.fil")
                        End If

                    End If

                    'user0 var is set up for each computer using this line
                    LOADuser(memoPath & "UserName6.fil", 0, 4, Userln)
                    For I = 1 To 50
                        salesCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
                    Next I

                    'loaded from PinSetup
                    If Val(pinSetup0.MaxList0) = 1 Then
                        maxallCk.Checked = True
                    Else
                        maxallCk.Checked = False
                    End If
                    If Val(pinSetup0.Maxheight0) = 1 Then
                        maxheightCk.Checked = True
                    Else
                        maxheightCk.Checked = False
                    End If
                    ' A blank or zero user becomes user 1.
                    If Val(pinSetup0.user0) < 1 Then
                        pinSetup0.user0 = "01"
                    End If
                    salesCombo.SelectedIndex = Val(pinSetup0.user0) - 1
                    usernum = Val(pinSetup0.user0)
                    Dim info1 As New DirectoryInfo(NetPath & "\pictures")
                    If Not info1.Exists Then
                        Directory.CreateDirectory(NetPath & "\pictures")
                    End If
                    computerBox.Text = Val(computer).ToString()
                    ' CheckExit is 1 while the toolbar boxes are set from CompSetup0, and goes
                    ' back to 0 after.
                    CheckExit = 1
                    If Trim(CompSetup0.AlwaysToolbar0) = "1" Then
                        ToolbarCheck.Checked = True
                        FormHide = "1"
                    Else
                        ToolbarCheck.Checked = False
                    End If
                    CheckExit = 1
                    If Trim(CompSetup0.ChangeToToolbar0) = "1" Then
                        ToolbarChange.Checked = True
                    Else
                        ToolbarChange.Checked = False
                    End If
                    CheckExit = 0


                End If
                backupOffTag = 0

                ' Every showing hides all menu panels, puts them back in place and lowers the four
                ' tab buttons to Top 3.
                MainPanel.Top = 38
                MainPanel.Left = 160
                MainPanel.Visible = False
                ProgramPanel.Top = 38
                ProgramPanel.Left = 4
                ProgramPanel.Visible = False
                WebPanel.Top = 38
                WebPanel.Left = 109
                WebPanel.Visible = False
                UtilityPanel.Top = 38
                UtilityPanel.Left = 30
                UtilityPanel.Visible = False
                SendPanel.Top = 114
                SendPanel.Left = 240
                SendPanel.Visible = False
                ProgramBut.Top = 3
                UtilityBut.Top = 3
                WebBut.Top = 3
                MainBut.Top = 3

                loadone("AllSetup.fil", 0, 1, 6, SUln)

                loadNoPath("Util.fil", 0, 1, 2, utln)
                ' A serial outside the accepted prefixes is replaced with "TRIAL" and saved. TRIAL
                ' keeps the purchase panel visible.
                If UCase(Mid(Utilfile0.serialNum0, 1, 4)) <> "3XFL" And UCase(Mid(Utilfile0.serialNum0, 1, 4)) <> "3XYR" And UCase(Mid(Utilfile0.serialNum0, 1, 4)) <> "3XOM" And UCase(Mid(Utilfile0.serialNum0, 1, 4)) <> "TRIA" Then
                    Utilfile0.serialNum0 = "TRIAL"
                End If

                saveNoPath("Util.fil", 0, 1, 2, utln)
                VersionLabel.Text = "Serial No. = " & Trim(Utilfile0.serialNum0) & "      "
                If UCase(Trim(Utilfile0.serialNum0)) = "TRIAL" Then
                    PurchaseButPanel.Visible = True
                Else
                    PurchaseButPanel.Visible = False
                End If

                ' Val(d) over 30 shows "Unlocked" and ends the checks. 3 to 30 gives a yellow
                ' label and 2 or less gives orange-red; for example d = "5" is yellow and ends "5
                ' days left".
                If Val(d) > 30 Then
                    VersionLabel.BackColor = Color.Transparent
                    VersionLabel.Text = VersionLabel.Text & "Unlocked "
                    Exit Do
                End If

                If Val(d) > 2 Then
                    VersionLabel.BackColor = Color.Yellow
                Else
                    VersionLabel.BackColor = Color.OrangeRed
                End If

                ' LOADHEAD is reached here only when Val(d) is 30 or less.
                If loadheadfile = 0 Then
                    loadheadfile = 1
                    LOADHEAD()
                    Refresh()
                End If

                If Val(d) > 0 Then
                    VersionLabel.Text = VersionLabel.Text & d & " days left"
                    ' showdaysleft limits the warning box to once per run.
                    If showdaysleft = 0 Then
                        MsgBox("YOU HAVE ONLY " & (Trim(d)) & " DAYS LEFT BEFORE BIZZ WIZZ LOCKS" & vbCr & "Please Phone, Fax or Email now for your unlock code", MsgBoxStyle.Information + MsgBoxStyle.SystemModal, "UNLOCK SOON")
                        showdaysleft = 1
                    End If
                    Exit Do
                Else
                    ' With Val(d) at 0 or below, the locked message is shown on each pass.
                    VersionLabel.Text = VersionLabel.Text & "    LOCKED"
                    MsgBox("BIZZ WIZZ IS NOW LOCKED" & vbCr & "Please Phone, Fax or Email now for your unlock code", MsgBoxStyle.Critical + _
                           MsgBoxStyle.Question + MsgBoxStyle.SystemModal, "UNLOCK NOW")
                End If
                ' unlockTag lets the unlock dialog open only once per run. After it closes, the
                ' loop runs again and rereads Util.fil and d, and the second locked pass exits.
                If unlockTag = 0 Then
                    unlockTag = 1
                    unlockForm.ShowDialog()
                    Me.BringToFront()
                Else
                    Exit Do
                End If
            Loop
            BackForm.Activate()

            alarmcall()
            ' The button is wider than 160 pixels only when Windows scales the form, so this width
            ' is used to detect a DPI other than 96.
            If ProgramBut.Width > 160 Then
                MsgBox("THE WINDOWS FONT (DPI) IS TO LARGE PLEASE RESET WINDOW SCREEN FONTS TO (96 DPI ) AS BIZZ WIZZ WILL ONLY WORK AT 96DPI" & vbCr & "SEE IN WIN7 " & vbCr & "Control Panel\Appearance and Personalization\Display\ 'use 100%' " & vbCr & vbCr & "If text is to small instead of changing DPI" & vbCr & "Use screen size res. 1024 x 768 (STD) or ~1360 x 768 (wide scrn.)", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal)
            End If

            Cursor = Cursors.Default
        End If
    End Sub
    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Shows the full weekday, the day without a leading zero, the full month name and a
        ' four-digit year.
        dateLabel.Text = Format(Date.Now.Date, "dddd, d-MMMM-yyyy")
        ' loadheadfile is shared with Form1_VisibleChanged and Form1_Paint, so LOADHEAD runs once,
        ' from whichever of the three reaches it first.
        If loadheadfile = 0 Then
            loadheadfile = 1
            LOADHEAD()
        End If
    End Sub
    ''' <summary>
    ''' Runs on the worker thread started at the end of Form1_Load.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' Do some time-consuming work on this thread.
        EmailForm.Activate()

        ' loadprint still holds the value from before the field was forced to "1". If that was not
        ' "1", LoadPrinter runs (on the menu's thread, as it may ask) and loadprint is then written
        ' back into AllSetup.
        If loadprint <> "1" Then
            ' BeginInvoke queues LoadPrinter on the form's thread and returns without waiting, so
            ' the save below does not wait for LoadPrinter to finish.
            BeginInvoke(New MethodInvoker(AddressOf LoadPrinter))
        End If
        If loadprint <> "1" Then
            AllSetup0.checkA4Page0 = loadprint
            saveone("AllSetup.fil", 0, 1, 6, SUln)
        End If
        ' Setting Cursor from this thread is allowed only because CheckForIllegalCrossThreadCalls
        ' was turned off in Form1_Load.
        Cursor = Cursors.Default
    End Sub
    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If loadheadfile = 0 Then
            loadheadfile = 1
            LOADHEAD()
        End If
    End Sub

    ''' <summary>
    ''' The main timer pops up the memo form for a new memo of this user, and starts the automatic
    ''' backup once a day when its time is reached.
    ''' </summary>
    Private Sub mainTimer_Tick(sender As Object, e As EventArgs) Handles mainTimer.Tick
        ' The memo file name carries the user number, so each user sees only their own memo.
        ' memotag0 "1" marks a new memo, and From0 picks the sender from User0.
        If File.Exists(memoPath & "memo-" & usernum & ".fil") Then
            loadNoPath(memoPath & "memo-" & usernum & ".fil", 0, 1, 9, memoLn)
            If memorec0.memotag0 = "1" And Not memoForm.Visible Then
                memoForm.NameLabel.Text = Trim(User0(CInt(Val(memorec0.From0))).username0)
                memoForm.Show()
            End If
        End If
        ' doneback stores the day of year of the last backup, so it runs once a day. The "HH:mm"
        ' strings compare in time order: with BackTime0 "17:00", a tick at "17:05" passes, and
        ' later ticks that day fail until the day number changes.
        If CompSetup0.BackAuto0 = "1" And doneback <> Now.DayOfYear And Format(Now, "HH:mm") >= Trim(CompSetup0.BackTime0) Then
            doneback = Now.DayOfYear
            backstart = 1
            BackForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Hovering shows the utility panel and hides the other three. The Utility button is raised to
    ''' Top 0 while the other tabs stay at 3.
    ''' </summary>
    Private Sub UtilityBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UtilityBut.MouseEnter

        UtilityPanel.Visible = True
        MainPanel.Visible = False
        WebPanel.Visible = False
        ProgramPanel.Visible = False
        whtBut.Top = 3
        dateLabel.Top = 10
        ProgramBut.Top = 3
        UtilityBut.Top = 0
        WebBut.Top = 3
        MainBut.Top = 3
        ' The help text is taken late-bound from the Tag of whichever control raised the event.
        HelpBox.Text = sender.tag
        CalulatorBut.Focus()
    End Sub

End Class
