Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Edits and chooses the salesperson, sets the computer number and per-computer display
    ''' options, runs the purchase order, and picks the letterhead. Most handlers follow one cycle:
    ''' reload the record from "pinSetup" &amp; computer &amp; ".fil" with loadone, change one
    ''' field, then write it back with saveone. Because the file name is built from computer,
    ''' changing the computer number changes which setup file every later handler reads and writes.
    ''' PurchaseBut_Click builds the order text in message1, and both EmailCust and
    ''' PrintDocument1_PrintPage read it from there.
    ''' </summary>
    Private Sub UserChangeBut_Click(sender As Object, e As EventArgs) Handles UserChangeBut.Click
        H = salesCombo.SelectedIndex

        ' SelectedIndex is -1 when nothing is selected, so the handler stops before touching
        ' User0.
        If H = -1 Then
            Beep()
            MsgBox("Select a place in the list to change First.")
            Exit Sub
        End If
        ' List position H maps to User0(H + 1), so the records are 1-based and list item 0 is
        ' record 1. The current name is offered as the default.
        Rub = BCaseF(InputBox(" Type in Sales Person's Name in < 14 characters ", "Change Sales person", User0(H + 1).username0))
        ' A blank name skips both edits, but the record is still saved and chosen as this
        ' computer's user below.
        If Trim(Rub) <> "" Then
            User0(H + 1).username0 = Rub
            Rub = BCaseF(InputBox(" Type in Sales Person's Email Address in < 50 characters ", "Change Sales person Email", User0(H + 1).userEmail0))
            ' A blank email leaves the stored address unchanged.
            If Trim(Rub) <> "" Then User0(H + 1).userEmail0 = Rub
            salesCombo.Items(H) = User0(H + 1).userNum0 & " - " & User0(H + 1).username0

        End If
        ' The file is under memoPath, so the salesperson list belongs to the memo company rather
        ' than the one selected in BuzCombo.
        saveNoPath(memoPath & "UserName6.fil", 0, H + 1, 4, Userln)
        ' The record is reread before one field changes, so the other fields are saved as they
        ' stand on disk.
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        ' The number is saved as two digits, for example "7" becomes "07".
        pinSetup0.user0 = Format(Val(User0(H + 1).userNum0), "00")
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
    End Sub


    Private Sub salesCombo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles salesCombo.KeyDown

        ' Enter moves focus to the next control instead of reaching the combo.
        If e.KeyData = Keys.Enter Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
            Exit Sub
        End If
        ' Space clears the typed search so a new one can start.
        If e.KeyData = Keys.Space Then
            keysfind = ""

            HelpBox.Text = ""

        End If

        ' Only key codes from 48 (D0) to 105 (NumPad9) go on, which covers the digit keys, the
        ' letter keys and the number pad.
        If e.KeyValue < Keys.D0 Or e.KeyValue > Keys.NumPad9 Then Exit Sub
        Dim thisz As String
        Dim x As Integer
        ' Number-pad codes 96 to 105 less 48 give the digit characters, for example NumPad7 (103)
        ' gives "7". Other keys use their key code, so letters arrive upper case.
        If e.KeyValue > 95 Then
            thisz = Chr(e.KeyValue - 48)

        Else
            thisz = Chr(e.KeyCode)
        End If

        keysfind = keysfind & thisz
        e.SuppressKeyPress = True
        x = 0
        Do
            HelpBox.Text = keysfind & " .. " & Chr(e.KeyValue - 48)
            ' Starting H at -1 makes the search begin at item 0.
            H = -1
            For I = H + 1 To salesCombo.Items.Count - 1
                ' The first test matches text typed from the start of the item. The second
                ' upper-cases the item and starts at character 6, which is the first character of
                ' the name when the number has two characters; for example "07 - Smith" is tested
                ' from "S".
                If Strings.Left(Trim(salesCombo.Items(I).ToString) + Space(30), Len(keysfind)) = keysfind Then
                    H = I
                    Exit For
                End If
                If Mid(UCase(Trim(salesCombo.Items(I).ToString)) + Space(30), 6, Len(keysfind)) = keysfind Then
                    H = I
                    Exit For
                End If

            Next
            salesCombo.SelectedIndex = H
            ' If the collected keys match nothing, the search is retried once with only the last
            ' key; x stops a second retry. For example, "12" with no match becomes "2".
            If H = (-1) And x = 0 Then
                keysfind = thisz
                x = 1
            Else
                Exit Do
            End If
        Loop
    End Sub

    Private Sub salesCombo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesCombo.Leave
        ' Leaving the combo makes the selected salesperson this computer's user in its setup file.
        H = salesCombo.SelectedIndex
        If H = -1 Then Exit Sub
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        pinSetup0.user0 = Format(Val(User0(H + 1).userNum0), "00")
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
    End Sub

    Private Sub mailMemoBut_Click(sender As Object, e As EventArgs) Handles mailMemoBut.Click
        loadprogram("MemoMail.exe")
    End Sub

    Private Sub compChgBut_Click(sender As Object, e As EventArgs) Handles compChgBut.Click
        PasswordForm.unlockck.Visible = False
        PasswordForm.unlockck.Checked = False
        If Val(pinSetup0.pinUNins0) <> 0 Then
            PasswordForm.Label2.Text = "GarroNex Company Pin"
            password = 3
            PasswordForm.ShowDialog()
            BringToFront()
            If password = 0 Then
                Exit Sub
            End If
        End If
        ' Util.fil is reread so the number offered comes from disk.
        loadNoPath("Util.fil", 0, 1, 2, utln)
        computer = Val(Utilfile0.ComputerNum0).ToString
        computer = Trim(InputBox("DANGER setups are saved under the computer number Check setups if changed" & Chr(13) & "The Computer number is a number from 1 to 99 " & Chr(13) & "Each computer must have a different number", "COMPUTER NUMBER", computer))
        ' Cancel, blank, zero or text all give Val 0 and restore the saved number.
        If Val(computer) > 0 Then

            ' The field holds two characters: "7" is padded to "7 " and trimmed back to "7", and
            ' "123" is cut to "12".
            Utilfile0.ComputerNum0 = Mid(Trim(computer) & "  ", 1, 2)
            computer = Trim(Utilfile0.ComputerNum0)
            saveNoPath("Util.fil", 0, 1, 2, utln)
            computerBox.Text = computer
        Else
            ' Resetting computer keeps the setup file name matched to the saved number.
            computer = Val(Utilfile0.ComputerNum0).ToString
        End If
    End Sub

    Private Sub maxCk_CheckedChanged(sender As Object, e As EventArgs) Handles maxallCk.CheckedChanged, maxheightCk.CheckedChanged
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        ' Max-all forces max-height off and greys it out; clearing that box raises this handler
        ' again, which reads and saves the record a second time.
        If maxallCk.Checked Then
            pinSetup0.MaxList0 = "1"
            pinSetup0.Maxheight0 = "0"
            maxheightCk.Checked = False
            maxheightCk.Enabled = False
        Else
            pinSetup0.MaxList0 = "0"
            maxheightCk.Enabled = True
        End If
        ' Max-height is read after any clearing above, so it is saved as "0" whenever max-all is
        ' on.
        If maxheightCk.Checked Then
            pinSetup0.Maxheight0 = "1"
        Else
            pinSetup0.Maxheight0 = "0"
        End If
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
    End Sub

    Private Sub scrollbutCk_CheckedChanged(sender As Object, e As EventArgs) Handles scrollbutCk.CheckedChanged

        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        If scrollbutCk.Checked Then
            pinSetup0.scrollbut0 = "1"

        Else
            pinSetup0.scrollbut0 = "0"
        End If
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)

    End Sub

    Private Sub autohideoffCk_CheckedChanged(sender As Object, e As EventArgs) Handles autohideoffCk.CheckedChanged
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        If autohideoffCk.Checked Then
            pinSetup0.autohideoff0 = "1"

        Else
            pinSetup0.autohideoff0 = "0"
        End If
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
    End Sub

    Private Sub helptag_MouseHover(sender As Object, e As EventArgs) Handles helptag.MouseHover
        helptag.Visible = False
    End Sub

    Public Sub PurchaseBut_Click(sender As Object, e As EventArgs) Handles PurchaseBut.Click, PurchaseBut2.Click
        ' The timer stays stopped and the menu hidden while the order dialog is open; both are
        ' restored at the end.
        mainTimer.Stop()
        Me.Hide()

        ' The boxes are filled only when the name is empty, so text typed earlier is kept for the
        ' next opening.
        If orderForm.nameBox.Text.Trim = "" Then     ' fill in some boxes
            ' When the first header line contains the checked text, the boxes are left blank or
            ' single spaces instead of copied.
            If InStr(UCase(Trim(HEAD0(1).textdata0)), "IXNOLIX") > 0 Then
                orderForm.nameBox.Text = ""
                orderForm.AddressBox.Text = " "
                orderForm.CityBox.Text = " "
                orderForm.contactbox.Text = " "
                orderForm.PhoneBox.Text = " "
                orderForm.EmailBox.Text = " "
            Else
                orderForm.nameBox.Text = Trim(HEAD0(1).textdata0)
                orderForm.AddressBox.Text = Trim(HEAD0(2).textdata0)
                orderForm.CityBox.Text = Trim(HEAD0(3).textdata0)
                orderForm.PhoneBox.Text = Trim(HEAD0(4).textdata0)
                If Len(Trim(pinSetup0.EmailAdd0)) < 2 Then
                    orderForm.EmailBox.Text = Trim(HEAD0(6).textdata0)
                Else
                    orderForm.EmailBox.Text = Trim(pinSetup0.EmailAdd0) & " "
                End If
            End If
        End If
        orderForm.ShowDialog()
        ' message1 is built from values read after the dialog closes.
        message1 = Chr(13) & Chr(10) & " " & namestr & Chr(13) & Chr(10) & " " & addstr & Chr(13) & Chr(10) & " " & citystr & Chr(13) & Chr(10) & " " & contactstr & Chr(13) & Chr(10) & " " & PhStr & Chr(13) & Chr(10) & " " & emailStr & Chr(13) & Chr(10) & " "
        ' Num1 of 0 selects the deposit receipt line instead of the card line.
        If Num1 = 0 Then
            message1 = message1 & Chr(13) & Chr(10) & " DDeposit Receipt = " & receipt & "   Dated " & YearStr & Chr(13) & Chr(10) & " "
        Else                        'join the credit card components into one number
            message1 = message1 & Chr(13) & Chr(10) & " Credit Card = " & Num3.ToString & "-" & Num4.ToString & "-" & Num2.ToString & "-" & Num1.ToString & " -- Exp " & monthStr & "-" & YearStr & Chr(13) & Chr(10) & " "

        End If
        message1 = message1 & Chr(13) & Chr(10) & " "
        ' Only items 1 to 20 with a nonzero quantity are listed, in the current culture's currency
        ' format; for example price "12.50" with quantity 2 gives 25.00 = 2 x 12.50.
        For k As Integer = 1 To 20
            If qtyAray(k) <> 0 Then
                message1 = message1 & Format(Val(price(k)) * qtyAray(k), "C") & " = " & qtyAray(k) & " x " & Format(Val(price(k)), "C") & "    " & des(k) & Chr(13) & Chr(10) & " "
            End If
        Next
        message1 = message1 & "______________" & Chr(13) & Chr(10) & " " & Format(ptot, "C") & " = Order Total inc GST" & Chr(13) & Chr(10) &
            " " & Chr(13) & Chr(10) & " NOTE we will send your [Tax Invoice Receipt] By Email." &
            Chr(13) & Chr(10) &
            " " & Chr(13) & Chr(10) & " Please type in any queries here.  "

        ' emailordertag 1 emails, 2 prints and 3 does both; it is reset to 0 afterwards.
        If emailordertag = 1 Or emailordertag = 3 Then
            EmailCust()
        End If

        If emailordertag = 2 Or emailordertag = 3 Then
            ' Print raises PrintPage, which draws message1.
            PrintDocument1.Print()

        End If
        emailordertag = 0
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        mainTimer.Start()
        Me.Show()
        Activate()
        BringToFront()
    End Sub

    Private Sub swapBut1_MouseHover(sender As Object, e As EventArgs) Handles swapBut1.MouseHover
        ' Any failure to load the preview image shows the white resource instead.
        Try
            swapPictBox.BackgroundImage = Image.FromFile(NetPath & "lheadpic1.jpg")
        Catch

            swapPictBox.BackgroundImage = My.Resources.white
        End Try
    End Sub

    Private Sub swapBut2_MouseHover(sender As Object, e As EventArgs) Handles swapBut2.MouseHover
        Try
            swapPictBox.BackgroundImage = Image.FromFile(NetPath & "lheadpic2.jpg")
        Catch

            swapPictBox.BackgroundImage = My.Resources.white
        End Try
    End Sub

    Private Sub swapBut3_MouseHover(sender As Object, e As EventArgs) Handles swapBut3.MouseHover
        Try
            swapPictBox.BackgroundImage = Image.FromFile(NetPath & "lheadpic3.jpg")
        Catch

            swapPictBox.BackgroundImage = My.Resources.white
        End Try
    End Sub

    Private Sub swapBut4_MouseHover(sender As Object, e As EventArgs) Handles swapBut4.MouseHover
        Try
            swapPictBox.BackgroundImage = Image.FromFile(NetPath & "lheadpic4.jpg")
        Catch

            swapPictBox.BackgroundImage = My.Resources.white
        End Try
    End Sub
    Private Sub abortBut_Click(sender As Object, e As EventArgs) Handles abortBut.Click
        ' Reloading the header discards the letterhead shown in the swap preview and returns to
        ' the main panel.
        LOADHEAD()
        MainBut.Top = 0
        swapPanel.Visible = False
        MainPanel.Visible = True

    End Sub

    Private Sub dessignbut2_Click(sender As Object, e As EventArgs) Handles dessignbut2.Click
        LOADHEAD()
        MainBut.Top = 0
        swapPanel.Visible = False
        MainPanel.Visible = True
        loadheadfile = 0

        ' The menu exits once the designer is started.
        loadprogram("designer.exe")
        Application.Exit()

    End Sub

    Private Sub Label7_MouseHover(sender As Object, e As EventArgs) Handles Label7.MouseHover
        HelpBox.Text = sender.tag
        Panel10.Visible = True
    End Sub

    Private Sub Label7_MouseLeave(sender As Object, e As EventArgs) Handles Label7.MouseLeave
        Panel10.Visible = False

    End Sub

    Private Sub Panel6_Click(sender As Object, e As EventArgs) Handles Panel6.Click
        ' This gives the same transparency as the F3 key.
        TransparencyKey = RGB(131, 131, 211)
        Form2.TransparencyKey = Color.LightSlateGray
    End Sub

    Private Sub Panel2_DoubleClick(sender As Object, e As EventArgs) Handles Panel2.DoubleClick, swapBut.Click
        MainPanel.Visible = False
        swapPanel.Visible = True
        swapPanel.BringToFront()
    End Sub

    ''' <summary>
    ''' Makes letterhead N (the button's last digit) this computer's letterhead, when its files are
    ''' in the company folder.
    ''' </summary>
    Private Sub swapBut1_Click(sender As Object, e As EventArgs) Handles swapBut1.Click, swapBut2.Click, swapBut3.Click, swapBut4.Click
        ' The letterhead number is the last character of the control name, for example swapBut3
        ' gives "3".
        Dim num As String = Strings.Right(sender.Name, 1)
        ' Both the data file and the picture must exist, or nothing changes.
        If Not System.IO.File.Exists(NetPath & "lhead" & num & ".fil") Or Not System.IO.File.Exists(NetPath & "lheadpic" & num & ".jpg") Then Exit Sub
        ' The chosen files are copied over this computer's own letterhead files.
        FileCopy(NetPath & "lhead" & num & ".fil", NetPath & "lhead-" & computer & ".fil")
        FileCopy(NetPath & "lheadpic" & num & ".jpg", NetPath & "lheadpic-" & computer & ".jpg")
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        pinSetup0.letterheadnum0 = num
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        ' This returns to the main panel with the header reloaded.
        abortBut_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The printed order: the letterhead, then the order of message1 line by line.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' A failing statement is skipped, so the rest of the page still prints.
        On Error Resume Next
        Call PrintLetterhead(e)
        PFontSize = 10
        PFontBold = False
        PFontItalic = False
        Dim lineNum As Integer = 0
        For Each s As String In Split(message1, Chr(13) & Chr(10))
            ' Lines are drawn 18 units apart from 250; the third line, for example, is at 250 + 2
            ' * 18 = 286.
            PrintText(e, s, 100, 250 + lineNum * 18, True)
            lineNum = lineNum + 1
        Next
        ' The order is always printed on a single page.
        e.HasMorePages = False
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
