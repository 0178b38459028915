''' <summary>
''' Works the toolbar window that the menu's Tminbut opens. One test registers ten programs with
''' World, clicks each launch button and waits until all of them have started, then checks that two
''' unregistered programs are reported as not loaded. The other test checks auto-hide, dragging and
''' the saved position, hover help, ghost opacity and the way back to the menu.
''' </summary>
Public Class ToolbarTests
    <Fact>
    Public Sub ToolbarButtonsStartTheirProgramsOrSayWhichIsMissing()
        OnUI(Sub()
                 Dim w As New World()
                 Fire(w.Start().Tminbut, "Click")
                 Dim t = App.Form2
                 Dim progs = {"diary.exe", "phone.exe", "invoice.exe", "stock.exe", "order.exe", "ledger.exe", "point.exe", "creditors.exe", "designer.exe", "MemoMail.exe"}
                 ' Programs not registered through w.Program are expected to be reported, as
                 ' Wages.exe and calc.exe are below.
                 For Each p In progs : w.Program(p) : Next
                 For Each b In {t.DiaryBut, t.PhoneBut, t.InvoiceBut, t.StockBut, t.OrderBut, t.LedgerBut, t.SaleBut, t.CreditBut, t.DesignBut, t.memoBut}
                     Fire(b, "Click")
                 Next
                 ' The test polls until every program appears in w.Started(), which also serves as
                 ' the failure message.
                 Assert.True(WaitFor(Function() progs.All(Function(p) w.Started().Contains(p))), w.Started())
                 Assert.Empty(Seen)
                 Fire(t.wagesBut, "Click")
                 Fire(t.CalcBut, "Click")
                 Assert.Equal({CurDir() & "\Wages.exe", "calc.exe"}, MenuTests.NotLoaded())
                 Assert.True(t.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub ToolbarHidesShowsDragsGhostsAndGoesBackToTheMenu()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 Fire(f.Tminbut, "Click")
                 Dim t = App.Form2
                 Assert.Equal(0, t.Top)
                 Assert.True(t.Timerhide.Enabled)
                 Fire(t.Timerhide, "Tick")
                 ' A Timerhide tick shrinks the toolbar to a 3-pixel strip and hides its panel.
                 ' MouseEnter brings back the full 45 pixels, and with auto-hide off a tick leaves
                 ' it at 45.
                 Assert.Equal(3, t.Height)
                 Assert.False(t.BackPanel.Visible)
                 Fire(t, "MouseEnter")
                 Assert.Equal(45, t.Height)
                 Assert.True(t.BackPanel.Visible)
                 f.autohideoffCk.Checked = True
                 Fire(t.Timerhide, "Tick")
                 Assert.Equal(45, t.Height)
                 t.Left = 200
                 ' Drags with the left button from x 50 to x 60, with two moves to the same point.
                 ' From Left 200 the toolbar is expected at 208, and that value is saved in
                 ' MuSetup1.fil and used again when the toolbar next shows.
                 Fire(t.BackPanel, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 5, 0))
                 Fire(t.BackPanel, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 60, 5, 0))
                 Fire(t.BackPanel, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 60, 5, 0))
                 Fire(t.BackPanel, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 60, 5, 0))
                 Assert.Equal(208, t.Left)
                 CompSetup0 = Nothing : loadone("MuSetup1.fil", 0, 1, 7, compsetupln)
                 Assert.Equal("208", Trim(CompSetup0.leftToolbar0))
                 t.Hide() : t.Left = 0 : t.Show()
                 Assert.Equal(208, t.Left)
                 ' Every button, every combo box and the back panel must carry a non-empty Tag,
                 ' which hovering copies into helpbox.
                 For Each c In Controls(t).Where(Function(x) TypeOf x Is Button OrElse TypeOf x Is ComboBox OrElse x Is t.BackPanel)
                     t.helpbox.Text = ""
                     Fire(c, "MouseHover")
                     Assert.True(CStr(c.Tag) <> "" AndAlso t.helpbox.Text = CStr(c.Tag), c.Name)
                 Next
                 Fire(t.GhostBut, "Click")
                 Assert.Equal(0.5, t.Opacity)
                 Fire(t.GhostBut, "Click")
                 Assert.Equal(1.0, t.Opacity)
                 Fire(t.MaxBut, "Click")
                 Assert.True(f.Visible)
                 Assert.False(t.Visible)
                 Assert.Empty(Seen)
             End Sub)
    End Sub
End Class
