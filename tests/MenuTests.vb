''' <summary>
''' Drives the main menu form through Harness. Each test builds a World, starts the program, raises
''' events with Fire and queues dialog answers in Answers. It then checks the forms' state, the
''' dialogs recorded in Seen, the programs that w.Started() reports and the fixed-width records
''' written to Util.fil, pinSetup1.fil and UserName6.fil. Missing-program messages are read through
''' NotLoaded, and most other dialogs by the caption before the first colon of their Seen entry.
''' </summary>
Public Class MenuTests
    ' Mono's message box gives its No button DialogResult Cancel, which Press then sets on the box: click No as a person does.

    ''' <summary>What the code's "PROGRAM FILE COULD NOT LOAD" messages name, in order.</summary>
    Friend Shared Function NotLoaded() As String()
        ' Keeps entries holding "NOT IN THIS VERSION - " and returns what follows "VERSION - ", 10
        ' characters on; e.g. "...NOT IN THIS VERSION - calc.exe" gives "calc.exe".
        Return Seen.Where(Function(s) s.Contains("NOT IN THIS VERSION - ")).Select(Function(s) s.Substring(s.IndexOf("VERSION - ") + 10)).ToArray()
    End Function

    <Fact>
    Public Sub TabsOpenTheirPanelsAndHoverShowsTheHelpTag()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 Dim tabs = {f.ProgramBut, f.UtilityBut, f.WebBut, f.MainBut, f.whtBut}
                 Dim panels = {f.ProgramPanel, f.UtilityPanel, f.WebPanel, f.MainPanel, Nothing}
                 ' Hovering tab i must show panel i alone, raise the tab to Top 0 and copy its Tag
                 ' into HelpBox; whtBut, paired with Nothing, is hovered last, and since j stops
                 ' at 3 all four panels must then be hidden.
                 For i = 0 To 4
                     Fire(tabs(i), "MouseEnter")
                     For j = 0 To 3
                         Assert.Equal(i = j, panels(j).Visible)
                     Next
                     Assert.Equal(0, tabs(i).Top)
                     Assert.Equal(tabs(i).Tag, f.HelpBox.Text)
                 Next
                 ' HelpBox is cleared first, so a match proves this control's MouseEnter wrote its
                 ' own non-empty Tag; the control's name is the failure message.
                 For Each c In Controls(f).Where(Function(x) TypeOf x Is Button OrElse TypeOf x Is CheckBox OrElse TypeOf x Is ComboBox)
                     f.HelpBox.Text = ""
                     Fire(c, "MouseEnter")
                     Assert.True(CStr(c.Tag) <> "" AndAlso f.HelpBox.Text = CStr(c.Tag), c.Name)
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub MenuButtonsStartTheirProgramsOrSayWhichIsMissing()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 Dim progs = {"ledger.exe", "order.exe", "stock.exe", "invoice.exe", "phone.exe", "diary.exe", "creditors.exe", "point.exe", "MemoMail.exe"}
                 ' Each program is given to w.Program before any click, and WaitFor pumps messages
                 ' until w.Started() lists all nine.
                 For Each p In progs : w.Program(p) : Next
                 For Each b In {f.LedgerBut, f.OrdersBut, f.StockBut, f.InvoiceBut, f.PhoneBut, f.DiaryBut, f.Creditors, f.POSaleBut, f.mailMemoBut}
                     Fire(b, "Click")
                 Next
                 Assert.True(WaitFor(Function() progs.All(Function(p) w.Started().Contains(p))), w.Started())
                 ' None of the nine starts shows a dialog, and the menu stays visible.
                 Assert.Empty(Seen)
                 Assert.True(f.Visible)
                 ' These three are not given to w.Program, and each ends in a not-loaded message:
                 ' wages under the current directory, the calculator by bare name and ooffBut by a
                 ' download address.
                 Fire(f.wagesBut, "Click")
                 Fire(f.CalulatorBut, "Click")
                 Answers.Enqueue("OK")
                 Fire(f.ooffBut, "Click")
                 Assert.Equal({CurDir() & "\Wages.exe", "calc.exe", "https://www.vendor.example/download/OpenOffice.exe"}, NotLoaded())
                 ' ooffBut first shows a not-found dialog, the third entry, which takes the queued
                 ' OK.
                 Assert.Contains("Open Office was not found", Seen(2))
                 ' With ToolbarChange checked, starting a program also swaps the menu for Form2.
                 f.ToolbarChange.Checked = True
                 Fire(f.LedgerBut, "Click")
                 Assert.True(App.Form2.Visible)
                 Assert.False(f.Visible)
                 w.Program("designer.exe") : w.Program("Import.exe")
                 Fire(f.DesignerBut, "Click")
                 Fire(f.LoadOldVersionDataBut, "Click")
                 ' Once given to w.Program, designer.exe and Import.exe are started by DesignerBut
                 ' and LoadOldVersionDataBut.
                 Assert.True(WaitFor(Function() w.Started().Contains("designer.exe") AndAlso w.Started().Contains("Import.exe")))
             End Sub)
    End Sub

    <Fact>
    Public Sub WebLinksAskForTheirAddresses()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 ' Each of these three clicks shows one dialog naming an address and takes no
                 ' queued answer.
                 Fire(f.BWHomeBut, "Click")
                 Fire(f.BWNewsBut, "Click")
                 Fire(f.GoogleBut, "Click")
                 ' UpdatesBut shows Warning, then READ FIRST, then a dialog naming update.html on
                 ' Yes or trial.html on No; Cancel at either of the first two stops there, and the
                 ' address dialogs take the default answer.
                 Answers.Enqueue("Cancel")
                 Fire(f.UpdatesBut, "Click")
                 Answers.Enqueue("OK") : Answers.Enqueue("Cancel")
                 Fire(f.UpdatesBut, "Click")
                 Answers.Enqueue("OK") : Answers.Enqueue("Yes")
                 Fire(f.UpdatesBut, "Click")
                 Application.DoEvents() ' takes the quit that Application.Exit posts, as the program's own loop would
                 Answers.Enqueue("OK") : Answers.Enqueue("No")
                 Fire(f.UpdatesBut, "Click")
                 Dim v = "https://www.vendor.example/"
                 ' Address dialogs are reduced to the text after " - " (IndexOf plus 3), and all
                 ' others to the caption before the first colon.
                 Assert.Equal({v, v & "news.html", "https://www.google.com/search?q=vendor.example", "Warning", "Warning", "READ FIRST",
                              "Warning", "READ FIRST", v & "update.html", "Warning", "READ FIRST", v & "trial.html"},
                              Seen.Select(Function(s) If(s.Contains("VERSION - http"), s.Substring(s.IndexOf(" - http") + 3), s.Split(":"c)(0))).ToArray())
             End Sub)
    End Sub

    <Fact>
    Public Sub SwitchingCompanyMovesToolbarPathsBackupBoxesAndTitle()
        OnUI(Sub()
                 Dim w As New World(2)
                 Dim f = w.Start()
                 ' Choosing the second company in BuzCombo moves Form2's combo, NetPath and
                 ' pathlabel with it while memoPath stays; the backup form lists both names, with
                 ' CoCk3 disabled.
                 f.BuzCombo.SelectedIndex = 1
                 Assert.Equal(1, App.Form2.Companycombo.SelectedIndex)
                 Assert.Equal(w.Company2, NetPath)
                 Assert.Equal(w.Company2, f.pathlabel.Text)
                 Assert.Equal(w.Company1, memoPath) ' memo mail stays with its own company (memoCompanyNum0)
                 Assert.Equal({"Main Company", "Second Company"}, {App.BackForm.CoCk1.Text, App.BackForm.CoCk2.Text})
                 Assert.False(App.BackForm.CoCk3.Enabled)
                 ' The title is the current directory, the menu's caption text and the company
                 ' name.
                 Assert.Equal(CurDir() & "\BW Main Menu - Second Company", f.Text)
                 loadNoPath("Util.fil", 0, 1, 2, utln)
                 ' Util.fil stores the choice one-based, so index 1 is saved as "2".
                 Assert.Equal("2", Trim(Utilfile0.CompanyNum0))
                 ' The link works both ways: Form2's combo moves BuzCombo and NetPath back, and
                 ' salesCombo then holds 50 entries.
                 App.Form2.Companycombo.SelectedIndex = 0
                 Assert.Equal(0, f.BuzCombo.SelectedIndex)
                 Assert.Equal(w.Company1, NetPath)
                 Assert.Equal(50, f.salesCombo.Items.Count)
                 Assert.Empty(Seen)
             End Sub)
    End Sub

    <Fact>
    Public Sub AddingACompanyAsksThePinAndTheWarningThenRunsTheWizard()
        OnUI(Sub()
                 Dim w As New World(2)
                 ' Loadfiles.exe is placed in w.Bin from the test output before the program
                 ' starts.
                 File.Copy(AppDomain.CurrentDomain.BaseDirectory & "/Loadfiles.exe", w.Bin & "/Loadfiles.exe")
                 Dim f = w.Start()
                 pinSetup0.pinUNins0 = "4321"
                 ' Cancel at the pin prompt stops at once; the right pin followed by Cancel stops
                 ' at the warning, so Seen reads Pin, Pin, Warning.
                 Answers.Enqueue("Cancel")
                 Fire(f.addCompanyBut, "Click")
                 Answers.Enqueue("4321") : Answers.Enqueue("Cancel")
                 Fire(f.addCompanyBut, "Click")
                 Assert.Equal({"Pin", "Pin", "Warning"}, Seen.Select(Function(s) s.Split(":"c)(0)).ToArray())
                 ' Pin and OK go on: WaitFor polls Util.fil in the current directory until it
                 ' names Company 3, whose folder under w.Root becomes Bpath30 while Bname20 keeps
                 ' the second company.
                 Answers.Enqueue("4321") : Answers.Enqueue("OK")
                 Fire(f.addCompanyBut, "Click")
                 Assert.True(WaitFor(Function() File.ReadAllText("Util.fil").Contains("Company 3")))
                 loadNoPath("Util.fil", 0, 1, 2, utln)
                 Assert.Equal(w.Root & "\Company3\", Trim(Utilfile0.Bpath30))
                 Assert.Equal("Second Company", Trim(Utilfile0.Bname20))
             End Sub)
    End Sub

    <Fact>
    Public Sub ChangingTheComputerNumberAsksThePinAndSavesIt()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 pinSetup0.pinUNins0 = "4321"
                 ' Pin then Cancel leaves computer at "1"; pin then "7", which no button bears,
                 ' types 7 into the number box and presses OK.
                 Answers.Enqueue("4321") : Answers.Enqueue("Cancel")
                 Fire(f.compChgBut, "Click")
                 Assert.Equal("1", computer)
                 Answers.Enqueue("4321") : Answers.Enqueue("7")
                 Fire(f.compChgBut, "Click")
                 Assert.Equal({"Pin", "COMPUTER NUMBER", "Pin", "COMPUTER NUMBER"}, Seen.Select(Function(s) s.Split(":"c)(0)).ToArray())
                 ' The new number reaches the variable and computerBox, and Util.fil's field,
                 ' compared untrimmed, holds "7" and one space.
                 Assert.Equal({"7", "7"}, {computer, f.computerBox.Text})
                 loadNoPath("Util.fil", 0, 1, 2, utln)
                 Assert.Equal("7 ", Utilfile0.ComputerNum0)
             End Sub)
    End Sub

    <Fact>
    Public Sub SettingsBoxesAreReadBackAfterARestart()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 Dim boxes As Func(Of CheckBox()) = Function() {f.ToolbarCheck, f.ToolbarChange, f.maxallCk, f.maxheightCk, f.scrollbutCk, f.autohideoffCk}
                 ' All boxes but maxallCk are checked, and after the restart those five read back
                 ' True.
                 For Each b In boxes().Except({f.maxallCk}) : b.Checked = True : Next
                 f = w.Restart()
                 Assert.Equal({True, True, False, True, True, True}, boxes().Select(Function(b) b.Checked).ToArray())
                 Assert.True(App.Form2.Visible) ' always toolbar: the program starts as the toolbar
                 Assert.False(f.Visible)
                 ' Checking maxallCk clears maxheightCk at once; after the next restart
                 ' maxheightCk is still unchecked and now disabled.
                 f.maxallCk.Checked = True
                 Assert.False(f.maxheightCk.Checked)
                 f = w.Restart()
                 Assert.Equal({True, True, True, False, True, True}, boxes().Select(Function(b) b.Checked).ToArray())
                 Assert.False(f.maxheightCk.Enabled)
                 Assert.Empty(Seen)
             End Sub)
    End Sub

    <Fact>
    Public Sub SalesPersonIsPickedByKeysKeptOnLeaveAndRenamed()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 Dim c = f.salesCombo
                 ' Keys 0 then NumPad3 pick the entry numbered 03, at index 2; Leave saves it, and
                 ' clearing user0 before loadone shows that "03" came back from pinSetup1.fil.
                 Assert.Equal(0, c.SelectedIndex)
                 Fire(c, "KeyDown", New KeyEventArgs(Keys.D0))
                 Fire(c, "KeyDown", New KeyEventArgs(Keys.NumPad3))
                 Assert.Equal(2, c.SelectedIndex)
                 Fire(c, "Leave")
                 pinSetup0.user0 = "" : loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                 Assert.Equal("03", pinSetup0.user0)
                 ' UserChangeBut asks for the name, then the email, and stores both with the
                 ' casing shown; the combo entry becomes the number, " - " and the name.
                 Answers.Enqueue("ann lee") : Answers.Enqueue("ann@shop.example")
                 Fire(f.UserChangeBut, "Click")
                 Assert.Equal("03 - Ann Lee", Trim(c.Items(2)))
                 ' Record 3 of the file: Mid is one-based, so the record starts at 2*Userln+1 and
                 ' is Userln long, holding the number, the padded name and the email.
                 Dim rec = Mid(File.ReadAllText(memoPath & "UserName6.fil"), 2 * Userln + 1, Userln)
                 Assert.StartsWith("03Ann Lee       Ann@shop.Example", rec)
                 ' Cancel keeps the name and email
                 Answers.Enqueue("Cancel")
                 Fire(f.UserChangeBut, "Click")
                 Assert.Equal(rec, Mid(File.ReadAllText(memoPath & "UserName6.fil"), 2 * Userln + 1, Userln))
                 Assert.Equal("03 - Ann Lee", Trim(c.Items(2)))
                 ' a new name, then Cancel on the email box, keeps the email
                 Answers.Enqueue("ann b") : Answers.Enqueue("Cancel")
                 Fire(f.UserChangeBut, "Click")
                 Assert.StartsWith("03Ann B         Ann@shop.Example", Mid(File.ReadAllText(memoPath & "UserName6.fil"), 2 * Userln + 1, Userln))
                 ' After Space, the letter A moves the selection from index 0 to index 2, the
                 ' entry renamed above.
                 Fire(c, "KeyDown", New KeyEventArgs(Keys.Space))
                 c.SelectedIndex = 0
                 Fire(c, "KeyDown", New KeyEventArgs(Keys.A))
                 Assert.Equal(2, c.SelectedIndex)
                 ' With nothing selected, UserChangeBut shows a message asking for a selection
                 ' first.
                 c.SelectedIndex = -1
                 Fire(f.UserChangeBut, "Click")
                 Assert.Contains("Select a place in the list to change First.", Seen.Last())
             End Sub)
    End Sub

    <Fact>
    Public Sub MenuMinimisesDragsAndTurnsTransparent()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 f.Location = New Point(100, 100)
                 ' Dragging Panel2: the pointer 10 pixels up-left of the down point (50,20) moves
                 ' the form from (100,100) to (96,96), 10 pixels down-right brings it back, and
                 ' after MouseUp a move does nothing.
                 Fire(f.Panel2, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 20, 0))
                 Fire(f.Panel2, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 40, 10, 0))
                 Assert.Equal(New Point(96, 96), f.Location)
                 Fire(f.Panel2, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 60, 30, 0))
                 Assert.Equal(New Point(100, 100), f.Location)
                 Fire(f.Panel2, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 60, 30, 0))
                 Fire(f.Panel2, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 40, 10, 0))
                 Assert.Equal(New Point(100, 100), f.Location)
                 Assert.True(f.KeyPreview)
                 ' F3 sets transparency keys on the menu and Form2, F2 clears both to Empty, and
                 ' clicking Panel6 sets the menu's key again.
                 Fire(f, "KeyDown", New KeyEventArgs(Keys.F3))
                 Assert.Equal({Color.FromArgb(131, 131, 211), Color.LightSlateGray}, {f.TransparencyKey, App.Form2.TransparencyKey})
                 Fire(f, "KeyDown", New KeyEventArgs(Keys.F2))
                 Assert.Equal({Color.Empty, Color.Empty}, {f.TransparencyKey, App.Form2.TransparencyKey})
                 Fire(f.Panel6, "Click")
                 Assert.Equal(Color.FromArgb(131, 131, 211), f.TransparencyKey)
                 ' Tminbut swaps the menu for Form2.
                 Fire(f.Tminbut, "Click")
                 Assert.True(App.Form2.Visible)
                 Assert.False(f.Visible)
             End Sub)
    End Sub
End Class
