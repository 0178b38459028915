''' <summary>
''' Checks the menu's first start and its printer check. A fresh start must list the main company,
''' point NetPath at its folder, report an unlocked trial and write the trial file, all without
''' raising a message. When checkA4Page0 is "0", the start must ask about the printer on the menu's
''' own thread and then let the menu carry on.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub FirstStartShowsCompanyTrialAndWritesTheTrial()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 Assert.Equal("1 - Main Company", Trim(f.BuzCombo.Items(0)))
                 Assert.Equal(w.Company1, NetPath)
                 Assert.Contains("TRIAL", f.VersionLabel.Text)
                 Assert.Contains("Unlocked", f.VersionLabel.Text)
                 Assert.True(File.Exists("TRIsysb3x.dll"))
                 Assert.Empty(Seen)
             End Sub)
    End Sub
End Class

Public Class PrinterCheckTests
    <Fact>
    Public Sub PrinterCheckAtStartAsksOnTheMenuAndTheMenuGoesOn()
        OnUI(Sub()
                 Dim w As New World()
                 loadone("AllSetup.fil", 0, 1, 6, SUln)
                 ' A value of "0" makes the next start ask about the printer.
                 AllSetup0.checkA4Page0 = "0"
                 saveone("AllSetup.fil", 0, 1, 6, SUln)
                 Dim asked As Integer = 0
                 Answers.Enqueue(New Action(Of Form)(Sub(m)
                                                         asked = Threading.Thread.CurrentThread.ManagedThreadId
                                                         Press(m, "OK")
                                                     End Sub))
                 Dim f = w.Start()
                 ' asked holds a thread id, so it becomes nonzero only once the answer has run.
                 Assert.True(WaitFor(Function() asked <> 0))
                 Assert.Contains(Seen, Function(s) s.Contains("Printer"))
                 ' Asked on the menu's own thread: a dialog on the worker thread stops the menu under Mono.
                 Assert.Equal(Threading.Thread.CurrentThread.ManagedThreadId, asked)
             End Sub)
    End Sub
End Class
