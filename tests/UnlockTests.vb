''' <summary>
''' Tests the unlock screen, the emergency unlock, the registration printout, purchase from the
''' unlock screen and the PIN prompts. Each test queues its answers before the click or ShowDialog
''' that opens the forms. Often this is an Operate action that works the unlock form and queues
''' further answers from inside it. Done follows the dialog, and then the collected messages, files
''' and labels are checked. CancelCodeEmail is the shared answer for the email form raised by a code
''' request.
''' </summary>
Public Class UnlockTests
    ''' <summary>Answers the email form of a code request: notes its subject, then Cancel.</summary>
    Private Shared Function CancelCodeEmail(subjects As List(Of String)) As Action(Of Form)
        ' The returned action adds the subject to the caller's list, so the test can check which
        ' code requests were raised and how many.
        Return Sub(f)
                   subjects.Add(CType(f, EmailForm).SubjectTxt.Text)
                   Press(f, "Cancel")
               End Sub
    End Function

    <Fact>
    Public Sub BadSerialFallsBackToTrialOrToTheLastGoodOne()
        OnUI(Sub()
                 ' The World is built with a serial that is expected to be refused.
                 Dim w As New World(serial:="XYZW-1")
                 ' The OK answers the first refusal message, before the Operate action works the
                 ' form.
                 Answers.Enqueue("OK")
                 Answers.Enqueue(Operate(Sub(f)
                                             Dim u = CType(f, unlockForm)
                                             ' Reading Util.fil proves that the refused serial was
                                             ' replaced by TRIAL on disk, not only on screen.
                                             loadNoPath("Util.fil", 0, 1, 2, utln)
                                             Assert.Equal("TRIAL", Trim(Utilfile0.serialNum0))
                                             u.snBox.Text = "ABCD-12"
                                             Fire(u.oksnBut, "Click")
                                             ' A second bad serial is refused as well: the box
                                             ' goes back to TRIAL and the serial panel stays open.
                                             Assert.Equal("TRIAL", Trim(u.snBox.Text))
                                             Assert.True(u.snPanel.Visible)
                                             Press(u, "Exit")
                                         End Sub))
                 App.unlockForm.ShowDialog()
                 Done()
                 ' Exactly three messages are expected: the refusal with the trial notice, an
                 ' entry built from w.Bin, and the shorter refusal for the typed serial.
                 Assert.Equal({": Serial Number was not Valid !.  DO NOT PUT YOUR UNLOCK CODE IN THIS BOX.  The Program will be set as a Trial Version!",
                               w.Bin & "\MILELOR Un-Lock",
                               ": Serial Number was not Valid !.  DO NOT PUT YOUR UNLOCK CODE IN THIS BOX.  "}, Seen)
             End Sub)
    End Sub

    <Fact>
    Public Sub WrongUnlockCodesAreRefusedAndCounted()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 Dim subjects As New List(Of String)
                 Answers.Enqueue(Operate(Sub(x)
                                             Dim u = CType(x, unlockForm)
                                             ' The emergency button must stay disabled until wrong
                                             ' codes have been entered.
                                             Fire(u.oksnBut, "Click")
                                             Assert.False(u.EmgBut.Enabled)
                                             ' Four wrong codes of different lengths are entered.
                                             ' Their messages are checked in order below, and the
                                             ' emergency button becomes enabled only after them.
                                             For Each code In {"12", "12349", "12345", "54321"}
                                                 u.unlockBox.Text = code
                                                 Fire(u.okBut, "Click")
                                             Next
                                             Assert.Equal(2, J)
                                             Assert.True(u.EmgBut.Enabled)
                                             ' Two OKs and then the code-email answer are queued,
                                             ' in that order, for the dialogs raised by the
                                             ' emergency click.
                                             Answers.Enqueue("OK") : Answers.Enqueue("OK")
                                             Answers.Enqueue(CancelCodeEmail(subjects))
                                             Fire(u.EmgBut, "Click")
                                             Press(u, "Exit")
                                         End Sub))
                 Fire(f.UnlockBut, "Click")
                 Done()
                 ' Skip(1) passes over the first message. The fourth entry taken comes from the
                 ' emergency click, because the default World has no emergency unlocks left.
                 Assert.Equal({"Unlock: Please check with GarroNex Software as your SN and Unlock do not match",
                               "Password Wrong 4 tries: Password Number is incorrect! / 1",
                               "Password Wrong 4 tries: Password Number is incorrect! / 2",
                               "mainmenu: You have used all your emergency unlocks"}, Seen.Skip(1).Take(4))
                 ' Even when it is refused, the emergency click still raises one code-request
                 ' email, with nothing after "for ".
                 Assert.Equal({"UNLOCK CODE for "}, subjects)
                 Assert.Equal("31", d)
             End Sub)
    End Sub

    <Fact>
    Public Sub EmergencyUnlockGivesSevenDaysOnceAndAsksForACode()
        OnUI(Sub()
                 Dim w As New World()
                 loadNoPath("Util.fil", 0, 1, 2, utln)
                 ' Allows one emergency unlock by setting EmgNum0 to 1 before the first start.
                 Utilfile0.EmgNum0 = "1"
                 saveNoPath("Util.fil", 0, 1, 2, utln)
                 w.Start()
                 MoveTrial(40)
                 Dim subjects As New List(Of String)
                 ' After MoveTrial(40), the restart opens the unlock form. The OK answers a
                 ' message first, then the Operate action presses the emergency button.
                 Answers.Enqueue("OK")
                 Answers.Enqueue(Operate(Sub(x)
                                             Answers.Enqueue("OK")
                                             Answers.Enqueue(CancelCodeEmail(subjects))
                                             Fire(CType(x, unlockForm).EmgBut, "Click")
                                         End Sub))
                 Dim f = w.Restart()
                 Done()
                 Assert.Equal({"UNLOCK CODE for "}, subjects)
                 ' The emergency unlock gives seven days and uses up the one allowed, leaving
                 ' EmgNum0 at 0.
                 Assert.Contains("7 days left", f.VersionLabel.Text)
                 loadNoPath("Util.fil", 0, 1, 2, utln)
                 Assert.Equal(0, Val(Utilfile0.EmgNum0))
             End Sub)
    End Sub

    <Fact>
    Public Sub RegistrationFormPrintsTheSerialAndQuoteNumber()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 Dim page As New Bitmap(850, 1100)
                 Answers.Enqueue(Operate(Sub(x)
                                             Dim u = CType(x, unlockForm)
                                             Fire(u.oksnBut, "Click")
                                             ' Print's first step: the page is drawn on a bitmap and the job stopped before it needs a printer.
                                             AddHandler u.PrintDocument1.BeginPrint,
                                                 Sub(s, e)
                                                     e.Cancel = True
                                                     Using g = Graphics.FromImage(page)
                                                         g.Clear(Color.White)
                                                         Fire(u.PrintDocument1, "PrintPage", New Printing.PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing))
                                                     End Using
                                                 End Sub
                                             Fire(u.regoBut, "Click")
                                             Press(u, "Exit")
                                         End Sub))
                 Fire(f.UnlockBut, "Click")
                 Done()
                 ' Counts dark pixels in a 300 × 16 band starting at (x, y). With y = 250 it scans
                 ' columns 225–524 and rows 250–265.
                 Dim ink = Function(x As Integer, y As Integer) Enumerable.Range(x, 300).Sum(Function(i) Enumerable.Range(y, 16).Count(Function(j) page.GetPixel(i, j).GetBrightness() < 0.5))
                 ' Rows above 800 are read from x 225 and the lower lines from x 150. Each band
                 ' must hold more than 20 dark pixels.
                 For Each y In {250, 290, 310, 330, 880, 980, 1020}
                     Assert.True(ink(If(y < 800, 225, 150), y) > 20, "line at " & y)
                 Next
                 ' No letterhead is set up in this World, so exactly one letterhead warning is
                 ' expected.
                 Assert.Equal(1, SeenCount("Email: Please check you have setup your Letter Head"))
                 Assert.Empty(Seen.Where(Function(s) s.Contains("error")))
             End Sub)
    End Sub

    <Fact>
    Public Sub PurchaseFromTheUnlockScreenOpensTheOrder()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 Dim order As orderForm = Nothing
                 Answers.Enqueue(Operate(Sub(x)
                                             ' The order form's answer is queued inside the unlock
                                             ' form's action, because the order form only opens
                                             ' from there.
                                             Answers.Enqueue(New Action(Of Form)(Sub(o)
                                                                                     order = CType(o, orderForm)
                                                                                     Fire(order.texitbut, "Click")
                                                                                 End Sub))
                                             Fire(CType(x, unlockForm).PurchaseBut, "Click")
                                         End Sub))
                 Fire(f.UnlockBut, "Click")
                 Done()
                 Assert.NotNull(order)
                 ' message1 holds order text with a total even though the order was left with
                 ' Exit.
                 Assert.Contains("Order Total", message1)
                 Assert.True(f.Visible)
                 ' Visible and Enabled together show that the menu was handed back after both
                 ' forms closed.
                 Assert.True(f.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub ExitFromTheUnlockFormGivesTheMenuBack()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 Answers.Enqueue(Operate(Sub(x) Press(x, "Exit")))
                 Fire(f.UnlockBut, "Click")
                 Done()
                 ' a menu left disabled takes no click
                 Assert.True(f.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub MasterPinGuardsTheUninstallAdvice()
        OnUI(Sub()
                 Dim w As New World()
                 loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                 pinSetup0.pinMaster0 = "1234"
                 saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                 Dim f = w.Start()
                 Dim labels As New List(Of String)
                 ' Each wrong answer enters 9999, presses Ok and then records the label, so labels
                 ' holds the prompt's state after each try.
                 Dim wrong = New Action(Of Form)(Sub(p)
                                                     CType(p, PasswordForm).pinBox.Text = "9999"
                                                     Press(p, "Ok")
                                                     labels.Add(CType(p, PasswordForm).Label2.Text)
                                                 End Sub)
                 ' right PIN, then Cancel, then three wrong ones
                 Answers.Enqueue("1234") : Answers.Enqueue("OK")
                 Fire(f.UninstallBut, "Click")
                 Answers.Enqueue("Cancel")
                 Fire(f.UninstallBut, "Click")
                 Answers.Enqueue(wrong) : Answers.Enqueue(wrong) : Answers.Enqueue(wrong)
                 Fire(f.UninstallBut, "Click")
                 Assert.Equal(1, SeenCount("Uninstall: How to Uninstall"))
                 ' The count stops at 3 of 3: the third wrong try leaves the same label, and
                 ' password is expected to stay 0.
                 Assert.Equal({"Wrong Pin! try 2 of 3", "Wrong Pin! try 3 of 3", "Wrong Pin! try 3 of 3"}, labels)
                 Assert.Equal(0, password)
                 ' a right PIN with "don't ask again" ticked is not asked for again
                 Answers.Enqueue(New Action(Of Form)(Sub(p)
                                                         CType(p, PasswordForm).unlockck.Checked = True
                                                         CType(p, PasswordForm).pinBox.Text = "1234"
                                                         Press(p, "Ok")
                                                     End Sub))
                 ' After a right PIN with unlockck ticked, the next click shows the advice without
                 ' asking. Only the first line of each message, up to CR, is compared.
                 Fire(f.UninstallBut, "Click")
                 Seen.Clear()
                 Fire(f.UninstallBut, "Click")
                 Assert.Equal({"Uninstall: How to Uninstall GarroNex! "}, Seen.Select(Function(s) s.Split(ChrW(13))(0)))
             End Sub)
    End Sub

    <Fact>
    Public Sub EachPinIsCheckedAgainstItsOwnSetting()
        OnUI(Sub()
                 Dim w As New World()
                 loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                 ' Three different PINs are set so that each prompt can be shown to refuse the
                 ' others.
                 pinSetup0.pinMaster0 = "1234" : pinSetup0.pinUNins0 = "4321" : pinSetup0.pinBackup0 = "5678"
                 pinSetup0.cloudDrive0 = "/cloud"
                 saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                 Dim f = w.Start()
                 ' the company PIN's prompt refuses the master PIN
                 Answers.Enqueue("1234") : Answers.Enqueue("Cancel")
                 Fire(f.compChgBut, "Click")
                 ' The master PIN 1234 is refused at the company prompt: one wrong try, then
                 ' Cancel, leaving two "Pin" entries.
                 Assert.Equal("Wrong Pin! try 2 of 3", App.PasswordForm.Label2.Text)
                 Assert.Equal({"Pin", "Pin"}, Seen)
                 ' the backup PIN's prompt offers "don't ask again" again, refuses the company PIN, then takes its own
                 Fire(f.Backup, "Click")
                 Dim offered As Boolean
                 ' This answer notes whether unlockck is offered and enters the uninstall PIN
                 ' 4321, which must be refused. The queued 5678 then passes.
                 Answers.Enqueue(New Action(Of Form)(Sub(p)
                                                         offered = CType(p, PasswordForm).unlockck.Visible
                                                         CType(p, PasswordForm).pinBox.Text = "4321"
                                                         Press(p, "Ok")
                                                     End Sub))
                 Answers.Enqueue("5678")
                 ' Clicking noneBut raises the backup PIN prompt. Once the PIN is accepted, it
                 ' clears cloudDrive0 in pinSetup1.fil, which the reload checks.
                 Fire(App.BackForm.noneBut, "Click")
                 loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                 Assert.Equal("", Trim(pinSetup0.cloudDrive0))
                 ' Four "Pin" entries in all: two from the company prompt and two from the backup
                 ' prompt.
                 Assert.Equal(4, SeenCount("Pin"))
                 Assert.True(offered)
             End Sub)
    End Sub
End Class
