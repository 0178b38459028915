''' <summary>Steps shared by the licence and unlock tests.</summary>
Friend Module LicenceSteps
    ''' <summary>Moves the trial's day back by days in the three licence files, as time passing does.</summary>
    Sub MoveTrial(days As Integer)
        ' Each of the three licence files is loaded, has its stat0 lowered by days and is saved,
        ' so all three agree.
        For Each s In {"b", "p", "w"}
            loadNoPath("TRIsys" & s & "3x.dll", 0, 1, 30, 30)
            ' Val reads the leading number; e.g. "40" with days 10 becomes "30" padded with spaces
            ' to ten characters.
            pupfile0.stat0 = (Val(pupfile0.stat0) - days).ToString.PadRight(10)
            saveNoPath("TRIsys" & s & "3x.dll", 0, 1, 30, 30)
        Next
    End Sub

    ''' <summary>
    ''' Counts by prefix, so a caption or message start matches whatever follows it.
    ''' </summary>
    Function SeenCount(text As String) As Integer
        Return Seen.Where(Function(s) s.StartsWith(text)).Count()
    End Function

    Private failure As Exception
    ''' <summary>Operates a dialog; a failing step closes it, and Done rethrows the failure.</summary>
    Function Operate(steps As Action(Of Form)) As Action(Of Form)
        ' A failed assert inside a dialog is kept and the dialog is closed, so its ShowDialog
        ' returns and the test body goes on to Done.
        Return Sub(f)
                   Try
                       steps(f)
                   Catch ex As Exception
                       failure = ex
                       f.Close()
                   End Try
               End Sub
    End Function

    ''' <summary>
    ''' Call after the step that shows the dialog; the failure is cleared first, so it is rethrown
    ''' only once.
    ''' </summary>
    Sub Done()
        Dim ex = failure
        failure = Nothing
        If ex IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex).Throw()
    End Sub
End Module

Public Class LicenceTests
    <Fact>
    Public Sub TrialCountsDownFromItsFirstStartAndThenLocks()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 Assert.Equal("31", d)
                 Assert.Contains("Unlocked", f.VersionLabel.Text)

                 ' Ten days back leaves 21 days, and the warning must appear exactly once during
                 ' the restart.
                 MoveTrial(10)
                 f = w.Restart()
                 Assert.Contains("21 days left", f.VersionLabel.Text)
                 Assert.Equal(1, SeenCount("UNLOCK SOON: YOU HAVE ONLY 21 DAYS LEFT"))

                 ' 21 more days reach the lock: OK answers the lock message, then the unlock form
                 ' is operated and left with Exit.
                 MoveTrial(21)
                 Seen.Clear()
                 Answers.Enqueue("OK")
                 Answers.Enqueue(Operate(Sub(u)
                                             Press(u, "Ok")
                                             Assert.True(CType(u, unlockForm).EmgBut.Enabled)
                                             Press(u, "Exit")
                                         End Sub))
                 f = w.Restart()
                 Done()
                 Assert.Contains("LOCKED", f.VersionLabel.Text)
                 ' Only the message's first 35 characters are compared; the second dialog is the
                 ' unlock form, whose caption starts with the bin path.
                 Assert.Equal("UNLOCK NOW: BIZZ WIZZ IS NOW LOCKED", Left(Seen(0), 35))
                 Assert.Equal(w.Bin & "\MILELOR Un-Lock", Seen(1))
                 Assert.Equal(1, SeenCount(w.Bin & "\MILELOR Un-Lock"))
             End Sub)
    End Sub

    <Fact>
    Public Sub SerialEnteredInTheUnlockFormIsKeptAtTheNextStart()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 Answers.Enqueue(Operate(Sub(u)
                                             Dim uf = CType(u, unlockForm)
                                             ' Typed in lower case, the serial shows upper-cased
                                             ' once oksnBut is clicked.
                                             uf.snBox.Text = "3xfl-ab-12"
                                             Fire(uf.oksnBut, "Click")
                                             Assert.Equal("3XFL-AB-12", uf.snLabel.Text)
                                             Press(u, "Exit")
                                         End Sub))
                 ' The unlock form is shown during this click, so the queued steps run on it
                 ' before Fire returns.
                 Fire(f.UnlockBut, "Click")
                 Done()
                 f = w.Restart()
                 ' After the restart the label shows the serial, the purchase panel is hidden, and
                 ' Util.fil holds the serial inside field padding.
                 Assert.Contains("Serial No. = 3XFL-AB-12", f.VersionLabel.Text)
                 Assert.False(f.PurchaseButPanel.Visible)
                 loadNoPath("Util.fil", 0, 1, 2, utln)
                 Assert.Equal("3XFL-AB-12", Trim(Utilfile0.serialNum0))
             End Sub)
    End Sub
End Class
