''' <summary>
''' Lets the user confirm a serial number and then enter an unlock code, keeping the results in the
''' shared Utilfile0 record and writing them out through saveNoPath and saveone. On load the window
''' is placed and the serial check runs at once: it keeps the typed serial, falls back to the stored
''' one, or forces TRIAL, and then builds the quote string in codeLabel. The unlock code is passed
''' to PUP, and the later tests on Val(d) decide the status text and how many emergency unlocks are
''' stored. Other buttons email or print a registration request, use an emergency unlock, or hand
''' off to Form1's purchase handler.
''' </summary>
Public Class unlockForm

    Private Sub unlockForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\MILELOR Un-Lock"
        ' The window is moved back from near the screen edge and then shifted 50 left, so Left 80
        ' becomes 250 and then 200.
        If Me.Top < 100 Then Me.Top = 200
        If Me.Left < 100 Then Me.Left = 250
        Me.Left = Me.Left - 50
        dateLabel.Text = Format(Date.Now.Date, "dddd, d-MM-yyyy")
        snBox.Text = Utilfile0.serialNum0
        verLabel.Text = ver
        snPanel.Left = 124
        snPanel.Top = 118
        ulPanel.Enabled = False
        snPanel.Visible = True
        ulPanel.Dock = DockStyle.Fill
        ' Runs the serial check on the stored serial straight away, so the panels, the code label
        ' and the unlock box are filled in before the user does anything.
        oksnBut_Click(Nothing, Nothing)
        ' The check above hides the serial panel, so for a TRIAL serial it is shown again to ask
        ' for a real serial number.
        If UCase(Trim(snBox.Text)) = "TRIAL" Then snLabel_Click(Nothing, Nothing)
        PUP(Mid(Utilfile0.serialNum0, 1, 3), d, 5)
        ' A value above 2 turns off the emergency button; 2 or lower leaves it available.
        If Val(d) > 2 Then
            EmgBut.Enabled = False
        Else
            EmgBut.Enabled = True

        End If
    End Sub

    Private Sub ExitBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
           texitbut.Click, ExitBut.Click
        ' Turns off the masking that the minus key switches on in unlockBox_KeyDown.
        unlockBox.UseSystemPasswordChar = False
        Me.Close()
    End Sub
    Private Sub emailBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles emailBut.Click
        MsgBox("Please check you have setup your letter head in the [Designer] so it can be put onto the Email Automatically." & Chr(13) & Chr(13) & _
        "If Not change the details to yours in the email!", MsgBoxStyle.Information, "Email")
        message1 = "PLEASE SEND UNLOCK CODE"
        EmailCust()
    End Sub
    Private Sub HelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpBut.Click
        Call loadhelp("menunloc.htm")
    End Sub
    Private Sub oksnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles oksnBut.Click
        Dim SUF As String, code1 As String, daysTxt As String

        ' Keeps the stored serial so it can be restored if the typed one is rejected.
        Rub = Utilfile0.serialNum0
        ' An empty box becomes TRIAL, which then passes the "TRIA" prefix test below.
        If UCase(Trim(snBox.Text)) = "" Then snBox.Text = "TRIAL"
        Dim serialNumUP As String = UCase(Trim(snBox.Text)) & "      "
        okBut.Enabled = True

        ' Only the first four characters are checked. A rejected entry falls back to the stored
        ' serial if that serial has an accepted prefix, and the handler exits with nothing saved.
        ' Otherwise TRIAL is set in memory; Cancel exits before saving, and OK continues and saves
        ' TRIAL.
        If UCase(Mid(serialNumUP, 1, 4)) <> "3XFL" And UCase(Mid(serialNumUP, 1, 4)) <> "3XYR" And UCase(Mid(serialNumUP, 1, 4)) <> "3XOM" And UCase(Mid(serialNumUP, 1, 4)) <> "TRIA" Then
            If UCase(Mid(Rub, 1, 4)) = "3XFL" Or UCase(Mid(Rub, 1, 4)) = "3XYR" Or UCase(Mid(Rub, 1, 4)) = "3XOM" Or UCase(Mid(Rub, 1, 4)) = "TRIA" Then
                Utilfile0.serialNum0 = Rub
                snBox.Text = Rub
                If MsgBox("Serial Number was not Valid !.  DO NOT PUT YOUR UNLOCK CODE IN THIS BOX.  ", MsgBoxStyle.Exclamation, "") = MsgBoxResult.Ok Then
                    Exit Sub
                End If
            Else
                Utilfile0.serialNum0 = "TRIAL"
                snBox.Text = "TRIAL"
                If MsgBox("Serial Number was not Valid !.  DO NOT PUT YOUR UNLOCK CODE IN THIS BOX.  The Program will be set as a Trial Version!", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "") = MsgBoxResult.Cancel Then
                    Exit Sub
                End If


            End If
        Else
            Utilfile0.serialNum0 = UCase(Trim(snBox.Text))
        End If
        saveNoPath("Util.fil", 0, 1, 2, utln)
        ulPanel.Enabled = True
        snPanel.Visible = False
        ' The relative path is resolved against the current directory. PUP is only called with "1"
        ' when that file is missing.
        Dim fi99 As New System.IO.FileInfo(Mid(Utilfile0.serialNum0, 1, 3) & "sysb3x.dll")
        If Not fi99.Exists Then
            PUP(Mid(Utilfile0.serialNum0, 1, 3), "1", 1)
        End If
        PUP(Mid(Utilfile0.serialNum0, 1, 3), code, 2)


        daysTxt = ""
        ' Takes the two characters after the last dash as the days text. For "ABCDE-12", InStr
        ' finds the dash at 6; LastIndexOf gives 5, plus 2 is 7, and Mid from 7 gives "12". A dash
        ' at position 3 or earlier is ignored.
        If InStr(Utilfile0.serialNum0, "-") > 3 Then
            daysTxt = Trim(Utilfile0.serialNum0)
            daysTxt = Trim(Mid(daysTxt & "  ", daysTxt.LastIndexOf("-") + 2, 2))
        End If
        If UCase(Trim(Utilfile0.serialNum0)) = "TRIAL" Then daysTxt = ""
        ' Values up to 100 show as is, so "45" gives "D45", while "150" gives "D99+".
        If Val(d) < 101 Then
            code1 = "D" & d
        Else
            code1 = "D99+"
        End If
        ' Builds the suffix from characters 5 to 7. For "3XFLXSE", the X at 5 gives "N", the S at
        ' 6 adds "P", and the E at 7 adds "W", giving "NPW". The label then reads V, ver, "/FLNPW"
        ' and the other parts.
        If Mid(Utilfile0.serialNum0, 5, 1) = "X" Then
            SUF = "N"
        Else
            SUF = ""
        End If
        If Mid(Utilfile0.serialNum0, 5, 1) = "S" Then SUF = SUF + "P"
        If Mid(Utilfile0.serialNum0, 6, 1) = "S" Then SUF = SUF + "P"
        If Mid(Utilfile0.serialNum0, 7, 1) = "E" Then SUF = SUF + "W"
        If Mid(Utilfile0.serialNum0, 6, 1) = "E" Then SUF = SUF + "W"

        codeLabel.Text = "V" & ver & "/" & Mid(Utilfile0.serialNum0, 3, 2) & SUF & " - " & daysTxt & " - " & code & " - " & code1
        snBox.Text = Utilfile0.serialNum0
        snLabel.Text = Utilfile0.serialNum0
        PUP(Mid(Utilfile0.serialNum0, 1, 3), d, 5)
        ' Above 32 the status reads UNLOCKED and focus moves to Exit; otherwise the box is cleared
        ' for a code to be entered.
        If Val(d) > 32 Then
            unlockBox.Text = " " & "UNLOCKED"
            ExitBut.Select()
        Else
            okBut.Enabled = True
            unlockBox.Text = " "
            unlockBox.Select()
        End If
    End Sub
    Private Sub okBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okBut.Click

        Dim player As Media.SoundPlayer

        ' Trim removes the leading space that the status texts carry, so a status already shown in
        ' the box is refused like an empty entry.
        If Trim(unlockBox.Text) = "" Or Trim(unlockBox.Text) = "UNLOCKED" Then
            Beep()
            Exit Sub
        End If


        ' A code ending in "9" is refused for the TRIA, 3XYR and 3XOM prefixes, and the emergency
        ' button is turned on instead.
        If Strings.Right(UCase(Trim(unlockBox.Text)), 1) = "9" Then
            If UCase(Mid(Utilfile0.serialNum0, 1, 4)) = "TRIA" Or UCase(Mid(Utilfile0.serialNum0, 1, 4)) = "3XYR" Or UCase(Mid(Utilfile0.serialNum0, 1, 4)) = "3XOM" Then
                MsgBox("Please check with GarroNex Software as your SN and Unlock do not match", MsgBoxStyle.Critical, "Unlock")
                EmgBut.Enabled = True
                Exit Sub
            End If
        End If
        saveNoPath("Util.fil", 0, 1, 2, utln)
        ' Reset before the mode 3 call, so an empty d afterwards means the code was not accepted.
        d = "0"
        PUP(Mid(Utilfile0.serialNum0, 1, 3), UCase(Trim(unlockBox.Text)), 3)
        If d = "" Then
            EmgBut.Enabled = True
            Exit Sub
        End If
        PUP(Mid(Utilfile0.serialNum0, 1, 3), d, 5)
        ' A TRI serial is capped at "59", and the cap is written back with mode 1. Because of this
        ' a trial can never reach the "2" branch below.
        If UCase(Mid(Utilfile0.serialNum0, 1, 3)) = "TRI" And Val(d) > 60 Then
            d = "59"
            PUP(Mid(Utilfile0.serialNum0, 1, 3), d, 1)
        End If
        ' For example d "75" on a non-trial serial stores "2" emergency unlocks, while "40" stores
        ' "1".
        If Val(d) > 59 Then
            Utilfile0.EmgNum0 = "2"
        Else
            Utilfile0.EmgNum0 = "1"
        End If
        If UCase(Mid(Utilfile0.serialNum0, 1, 3)) = "TRI" Then
            Utilfile0.EmgNum0 = "1"
        End If
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        saveNoPath("Util.fil", 0, 1, 2, utln)
        Me.unlockBox.UseSystemPasswordChar = False
        unlockBox.Text = " " & "NOW UNLOCKED"
        If UCase(Mid(Utilfile0.serialNum0, 1, 3)) = "TRI" Then
            unlockBox.Text = " " & "TRIAL UNLOCKED 30 days"
        End If
        okBut.Enabled = False
        Beep()
        ' From here on every error is skipped, so a missing or unplayable Unlock.wav in the
        ' current directory does not stop focus from moving to Exit.
        On Error Resume Next

        player = New Media.SoundPlayer("Unlock.wav")
        player.Play()

        Application.DoEvents()

        ExitBut.Select()
    End Sub


    Private Sub unlockBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles unlockBox.KeyDown
        ' The minus key turns on masking and replaces the whole text with a single dash. The End
        ' key puts the caret after it, and the original keystroke is suppressed so the dash is not
        ' typed twice.
        If e.KeyData = Keys.OemMinus Or e.KeyData = Keys.Subtract Then
            unlockBox.UseSystemPasswordChar = True
            unlockBox.Text = "-"
            SendKeys.Send("{end}")
            e.SuppressKeyPress = True
        End If

        ' Enter or Down acts like pressing OK.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Call okBut_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub snBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles snBox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Call oksnBut_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub EmgBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmgBut.Click
        ' Reloads Util.fil so the remaining count comes from disk, not from memory.
        loadNoPath("Util.fil", 0, 1, 2, utln)
        ' Each use takes one from the count, writes "7" through PUP mode 1, saves and closes the
        ' form; at zero only a message is shown.
        If Val(Utilfile0.EmgNum0) > 0 Then
            Utilfile0.EmgNum0 = (Val(Utilfile0.EmgNum0) - 1).ToString
            PUP(Mid(Utilfile0.serialNum0, 1, 3), "7", 1)
            d = "7"
            saveNoPath("Util.fil", 0, 1, 2, utln)
            Me.Close()
        Else
            MsgBox("You have used all your emergency unlocks")
        End If

        ' The email runs on both branches, including after the form has closed.
        Call emailBut_Click(Nothing, Nothing)
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Errors in drawing are skipped, so a missing letterhead still lets the text print.
        On Error Resume Next
        Call PrintLetterhead(e)
        PFontSize = 16
        PFontBold = True
        PFontItalic = True
        Dim s As String = "GarroNex Registration"
        ' Each line is drawn at fixed page coordinates, and the font settings are changed before
        ' the lines they apply to.
        PrintText(e, s, 225, 250, True)
        PFontSize = 12
        PFontItalic = False
        s = "Serial Number = " & Utilfile0.serialNum0 : PrintText(e, s, 225, 290, True)
        s = "Unlock Quote Number = " & codeLabel.Text : PrintText(e, s, 225, 310, True)
        s = "Registered Date = " & dateLabel.Text
        PrintText(e, s, 225, 330, True)
        PFontSize = 10
        PFontItalic = True
        s = "If not Printed above please fill out below" : PrintText(e, s, 225, 360, True)
        PFontSize = 12
        PFontItalic = False
        s = "Contact Name  = __________________________" : PrintText(e, s, 225, 400, True)
        s = "Mobile Number = __________________________" : PrintText(e, s, 225, 440, True)
        s = "Email Address = __________________________" : PrintText(e, s, 225, 480, True)
        s = "Country/State = __________________________" : PrintText(e, s, 225, 520, True)

        PFontItalic = True
        PFontSize = 10
        s = "--------- Fold here to post ----------------------------------------------------------------------------------------------------------------------- " : PrintText(e, s, 10, 750, True)
        PFontSize = 16
        s = "POST TO" : PrintText(e, s, 150, 880, True)
        PFontSize = 12
        PFontItalic = False
        s = "Mob 0400000000 " : PrintText(e, s, 150, 910, True)
        s = "GarroNex Software" : PrintText(e, s, 150, 980, True)
        s = "1 Sample Street" : PrintText(e, s, 150, 1000, True)
        s = "Exampletown WA 6000" : PrintText(e, s, 150, 1020, True)

        ' The whole form fits on one page, so printing ends after this call.
        e.HasMorePages = False
    End Sub
    ' This sub overlays an image onto a printed page, as a position of an 8.5x11 inch
    ' page
    Sub PrintImage(ByRef PrintArgs As System.Drawing.Printing.PrintPageEventArgs, _
                   ByRef Image As Image, _
                   ByVal LeftPos As Integer, ByVal TopPos As Integer, _
                   ByVal Width As Integer, ByVal Height As Integer)
        On Error Resume Next
        ' The alinex and aliney offsets shift the position only; width and height are used as
        ' passed.
        PrintArgs.Graphics.DrawImage(Image, LeftPos + alinex, TopPos + aliney, Width, Height)
    End Sub


    Private Sub regoBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles regoBut.Click
        MsgBox("Please check you have setup your Letter Head in the [Designer] so it can be put onto the Print Out Automatically.", MsgBoxStyle.Information, "Email")
        ' Starts the print job, which raises PrintDocument1_PrintPage once.
        PrintDocument1.Print()
    End Sub
    Private Sub ExitBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
           texitbut.MouseEnter, ExitBut.MouseEnter, snBox.MouseEnter, snBox.Enter, oksnBut.MouseEnter, _
           snLabel.MouseEnter, unlockBox.Enter, unlockBox.MouseEnter, regoBut.MouseEnter, emailBut.MouseEnter, _
           EmgBut.MouseEnter, okBut.MouseEnter, PurchaseBut.MouseEnter, codeLabel.MouseEnter
        ' Shows the Tag of whichever control raised the event, read late-bound, as help text.
        HelpBox.Text = sender.tag
    End Sub

    Private Sub snLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles snLabel.Click
        ' Reopens serial entry and locks the unlock panel until oksnBut_Click accepts a serial
        ' again.
        ulPanel.Enabled = False
        snPanel.Visible = True
        snBox.Focus()
        snBox.SelectAll()
    End Sub

    Private Sub PurchaseBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PurchaseBut.Click
        Me.Close()
        ' Calls the handler on Form1's default instance after this form has closed.
        Call Form1.PurchaseBut_Click(sender, e)
    End Sub

    Private Sub unlockForm_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged

        ' Puts the caret in the unlock box each time the form's visibility changes.
        unlockBox.Focus()

        unlockBox.Select()

    End Sub
End Class
