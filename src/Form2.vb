''' <summary>
''' A slim toolbar pinned to the top of the screen that collapses to a 3-pixel strip and grows back
''' to 45 pixels when the mouse returns. Timerhide drives the collapse: showing or activating the
''' form arms it for 5 seconds, leaving the form or moving below the bar arms it for 600 ms, and
''' entering any control stops it, while pinSetup0.autohideoff0 equal to 1 keeps the bar open.
''' Dragging the back panel slides the form sideways, and releasing the mouse stores Left in
''' CompSetup0.leftToolbar0 and the setup file, which VisibleChanged reads back. Buttons launch
''' programs through loadprogram or show other forms, and the company combo passes its selection on
''' to Form1.BuzCombo.
''' </summary>
Public Class Form2
    ''' <summary>
    ''' Mouse X inside BackPanel where a drag began; zero means no drag, so BackPanel_MouseMove does
    ''' nothing.
    ''' </summary>
    Dim Xpos As Integer

    Private Sub Form2_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Hiding the form also raises VisibleChanged, so placement runs only when the form is
        ' shown.
        If Not Me.Visible Then Exit Sub
        Me.Top = 0
        ' Val gives 0 for a blank or non-numeric saved value, so the bar then starts at the left
        ' edge.
        Me.Left = Val(CompSetup0.leftToolbar0)


        ' The limit is the primary working width times the screen count; with two 1920-wide
        ' screens and a 600-wide form, any Left above 3240 is reset to 100.
        If Me.Left > Screen.PrimaryScreen.WorkingArea.Size.Width * Screen.AllScreens.Length - Me.Width Then
            Me.Left = 100
        End If
        Me.TopMost = True
        Me.Text = CurDir() + "\" + "BW Tool Menu"
        Me.Activate()
        Me.ShowInTaskbar = True
        ' A height below 7 means the bar is collapsed (Timerhide sets 3), so it is restored to
        ' full height with its panel.
        If Me.Height < 7 Then
            Me.Height = 45
            Me.BackPanel.Visible = True
        End If
        ' The first auto-hide comes 5 seconds after showing unless the mouse enters first.
        Timerhide.Interval = 5000
        Timerhide.Enabled = True
    End Sub
    ''' <summary>
    ''' Shared by the form and every control, so the hide timer stays off while the pointer is
    ''' anywhere on the bar, and a collapsed bar reopens.
    ''' </summary>
    Private Sub Form2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, BackPanel.MouseEnter, XBut.MouseEnter, HelpBut.MouseEnter, GhostBut.MouseEnter, DiaryBut.MouseEnter, PhoneBut.MouseEnter, DocBut.MouseEnter, CreditBut.MouseEnter, SaleBut.MouseEnter, LedgerBut.MouseEnter, UnlockBut.MouseEnter, CalcBut.MouseEnter, BackupBut.MouseEnter, DesignBut.MouseEnter, OrderBut.MouseEnter, StockBut.MouseEnter, InvoiceBut.MouseEnter, MaxBut.MouseEnter, wagesBut.MouseEnter, memoBut.MouseEnter, Companycombo.MouseEnter
        'Stop Timer
        Timerhide.Enabled = False

        'Show Toolbar
        If Me.Height < 7 Then
            Me.Height = 45
            Me.BackPanel.Visible = True
            Me.Activate()
        End If
    End Sub
    Private Sub Form2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, BackPanel.MouseLeave
        helpbox.Text = ""
        ' The short 600 ms delay lets the pointer cross onto a child control, whose MouseEnter
        ' stops the timer before it fires.
        Timerhide.Interval = 600
        Timerhide.Enabled = True
    End Sub

    Private Sub Timerhide_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerhide.Tick
        ' When auto-hide is turned off the timer is left running and each tick does nothing.
        If Val(pinSetup0.autohideoff0) <> 1 Then
            ' The 3-pixel strip still receives MouseEnter, which is how the collapsed bar reopens.
            Me.Height = 3
            Me.BackPanel.Visible = False
            'Stop Timer
            Timerhide.Enabled = False
        End If

    End Sub

    Private Sub MaxBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxBut.Click
        ' Hiding raises VisibleChanged with Visible false, which returns at once.
        Form1.Show()
        Me.Hide()

    End Sub

    Private Sub GhostBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GhostBut.Click

        ' Toggles between half and full opacity.
        If Me.Opacity > 0.5 Then
            Me.Opacity = 0.5
        Else
            Me.Opacity = 1
        End If

    End Sub

    ''' <summary>
    ''' End stops the whole application at once, without the usual form closing events.
    ''' </summary>
    Private Sub XBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XBut.Click
        End

    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ShowInTaskbar = True

    End Sub

    Private Sub HelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpBut.Click
        loadhelp("menu.htm")

    End Sub

    Private Sub BackPanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BackPanel.MouseDown
        Xpos = e.X
    End Sub
    'Saves the menu left position to setup file
    Private Sub BackPanel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BackPanel.MouseUp
        ' Clearing Xpos ends the drag before the final position is saved.
        Xpos = 0
        helpbox.Text = ""
        CompSetup0.leftToolbar0 = Me.Left.ToString

        ' Writes the setup record back to the file named from computer, so the next show restores
        ' this position.
        saveone("MuSetup" & computer & ".fil", 0, 1, 7, compsetupln)


    End Sub

    Private Sub PathLabel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Xpos = 0
        helpbox.Text = ""
        CompSetup0.leftToolbar0 = Me.Left.ToString

        saveone("MuSetup" & computer & ".fil", 0, 1, 7, compsetupln)

    End Sub

    Private Sub BackPanel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BackPanel.MouseMove
        If Xpos > 0 Then

            ' A 3-pixel dead zone around the start point stops jitter; e.g. Xpos 50 and e.X 46
            ' gives 49 < 50, so the form moves 4 pixels left, stopping at 0.
            If e.X + 3 < Xpos And Me.Left > 0 Then
                Me.Left -= 4
            End If
            ' Moving right stops once the right edge would pass the primary width times the screen
            ' count, the same bound VisibleChanged uses.
            If e.X - 3 > Xpos And Me.Left + Me.Width < Screen.PrimaryScreen.WorkingArea.Size.Width * Screen.AllScreens.Length Then
                Me.Left += 4
            End If
        End If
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

    Private Sub OrderBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderBut.Click

        loadprogram("order.exe", 0, 0, 0)
    End Sub

    Private Sub LedgerBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LedgerBut.Click
        loadprogram("ledger.exe", 0, 0, 0)


    End Sub

    Private Sub SaleBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaleBut.Click
        loadprogram("point.exe", 0, 0, 0)


    End Sub

    Private Sub CreditBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditBut.Click
        loadprogram("creditors.exe", 0, 0, 0)


    End Sub

    Private Sub ExportBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        loadprogram("export.exe", 0, 0, 0)


    End Sub

    Private Sub DesignBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesignBut.Click
        loadheadfile = 0
        loadprogram("designer.exe", 0, 0, 0)

    End Sub

    Private Sub BackupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupBut.Click
        ' Form1's main timer is stopped before the backup form is shown.
        Form1.mainTimer.Stop()

        BackForm.Show()


    End Sub

    Private Sub wagesBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wagesBut.Click
        loadprogram("Wages.exe", 0, 0, 0)

    End Sub

    Private Sub CalcBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcBut.Click

        loadprogram("calc.exe", 1, 0, 0)

    End Sub

    Private Sub UnlockBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnlockBut.Click
        ' showdaysleft is cleared before the modal unlock dialog opens; afterwards the toolbar is
        ' brought back to the front.
        showdaysleft = 0
        unlockForm.ShowDialog()
        Me.BringToFront()

    End Sub


    Private Sub DocBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocBut.Click
        docmanform.returnform = 0 ' set return form to menu
        docmanform.Show()

    End Sub

    Private Sub DiaryBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles wagesBut.MouseLeave, UnlockBut.MouseLeave, SaleBut.MouseLeave, XBut.MouseLeave, StockBut.MouseLeave, PhoneBut.MouseLeave, OrderBut.MouseLeave, MaxBut.MouseLeave, LedgerBut.MouseLeave, InvoiceBut.MouseLeave, HelpBut.MouseLeave, GhostBut.MouseLeave, DocBut.MouseLeave, DiaryBut.MouseLeave, DesignBut.MouseLeave, CreditBut.MouseLeave, CalcBut.MouseLeave, BackupBut.MouseLeave, memoBut.MouseLeave, Companycombo.MouseLeave
        helpbox.Text = ""

    End Sub

    Private Sub DiaryBut_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles wagesBut.MouseHover, UnlockBut.MouseHover, SaleBut.MouseHover, StockBut.MouseHover, PhoneBut.MouseHover, OrderBut.MouseHover, LedgerBut.MouseHover, InvoiceBut.MouseHover, DocBut.MouseHover, DiaryBut.MouseHover, DesignBut.MouseHover, CreditBut.MouseHover, CalcBut.MouseHover, BackupBut.MouseHover
        ' sender is late-bound: the tooltip sits 40 pixels left of the hovered control and shows
        ' that control's Tag.
        helpbox.Left = Val(sender.left) - 40
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Activation re-arms the 5-second hide; the height test of 5 still catches the collapsed
    ''' height of 3.
    ''' </summary>
    Private Sub Form2_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        helpbox.Text = ""
        'Make Toolbar disappear after 5 seconds
        Timerhide.Interval = 5000
        Timerhide.Enabled = True
        'Show Toolbar
        If Me.Height < 5 Then
            Me.Height = 45
            Me.BackPanel.Visible = True

        End If

    End Sub

    Private Sub Panel2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2.MouseEnter, Panel2.Click
        Me.Activate()
        Me.Select()
        ' Runs the shared MouseEnter logic directly; it does not read its arguments, so Nothing is
        ' passed.
        Form2_MouseEnter(Nothing, Nothing)
    End Sub

    Private Sub memoBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles memoBut.Click
        loadprogram("MemoMail.exe", 0, 0, 0)

    End Sub

    Private Sub Companycombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Companycombo.SelectedIndexChanged
        ' A positive skiptag suppresses forwarding to Form1 once; it is reset after every change,
        ' so only a single change is skipped.
        If skiptag < 1 Then
            Form1.BuzCombo.SelectedIndex = Companycombo.SelectedIndex
        End If
        skiptag = 0
    End Sub


    ''' <summary>
    ''' Hovering the combo also stops the hide timer and reopens the bar, like MouseEnter.
    ''' </summary>
    Private Sub Companycombo_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Companycombo.MouseHover
        'Stop Timer
        Timerhide.Enabled = False

        'Show Toolbar
        If Me.Height < 7 Then
            Me.Height = 45
            Me.BackPanel.Visible = True

        End If
        helpbox.Left = Val(sender.left) - 40
        helpbox.Text = sender.tag
    End Sub

    Private Sub XBut_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles XBut.MouseHover
        helpbox.Text = sender.tag
        ' Right-aligns the tooltip near the button: left = button left - tooltip width + 38, so it
        ' stays on the form near the right end.
        helpbox.Left = Val(sender.left) - helpbox.Width + 38

    End Sub
    Private Sub memoBut_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles memoBut.MouseHover
        helpbox.Left = Val(sender.left) - 15
        helpbox.Text = sender.tag
    End Sub
    Private Sub HelpBut_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpBut.MouseHover, GhostBut.MouseHover, MaxBut.MouseHover
        helpbox.Text = sender.tag
        ' Same right alignment as XBut, with an offset of 60.
        helpbox.Left = Val(sender.left) - helpbox.Width + 60

    End Sub

    Private Sub Form2_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ' Losing focus collapses the height only; BackPanel visibility and the timer are left
        ' unchanged.
        If Val(pinSetup0.autohideoff0) <> 1 Then
            Me.Height = 3
        End If
    End Sub

    Private Sub Form2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        'Start hide timer if mouse moves below the toolbar
        If MousePosition.Y > 40 Then

            helpbox.Text = ""
            Timerhide.Interval = 600
            Timerhide.Enabled = True

        End If


    End Sub

    Private Sub BackPanel_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackPanel.MouseHover
        ' The back panel's tooltip uses a fixed position.
        helpbox.Left = 260
        helpbox.Text = sender.tag
    End Sub

    Private Sub Form2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        ' Clicking bare form area sets transparency keys on both forms, so pixels in those colours
        ' show through.
        Form1.TransparencyKey = RGB(131, 131, 211)
        Me.TransparencyKey = Color.LightSlateGray


    End Sub
End Class
