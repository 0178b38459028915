''' <summary>
''' Tests how the main timer and the menu's showing handle memos and diary alarms. Records are
''' written straight into the company folder's files before the menu starts or shows. A timer tick
''' or a Hide/Show then makes the menu read them, and the results are read back from the memo form,
''' the files, the programs started and the collected messages. Alarm writes one alarm record per
''' call at its own record number.
''' </summary>
Public Class TimerTests
    <Fact>
    Public Sub NewMemoPopsUpBlinkingAndDoubleClickMarksItSeenAndOpensMemoMail()
        OnUI(Sub()
                 Dim w As New World()
                 For n As Integer = 1 To 3
                     User0(n).userNum0 = Format(n, "00")
                     User0(n).username0 = If(n = 3, "Jo Sender", "")
                     ' Only user 3 has a name, so the memo form's name label can come only from
                     ' that record.
                     saveNoPath(w.Company1 & "UserName6.fil", 0, n, 4, Userln)
                 Next
                 ' Clearing the name held in memory means the label has to come from the file.
                 User0(3).username0 = ""
                 memorec0.memotag0 = "1"
                 memorec0.From0 = "3"
                 memorec0.description0 = "Ring the bank"
                 saveNoPath(w.Company1 & "memo-1.fil", 0, 1, 9, memoLn)
                 ' Tag "1" marks the memo as new. The in-memory tag is cleared after saving, so
                 ' the later load shows what was written to the file.
                 memorec0.memotag0 = ""
                 w.Program("MemoMail.exe")
                 Dim f = w.Start()
                 Fire(f.mainTimer, "Tick")
                 Dim m = App.memoForm
                 Assert.True(m.Visible)
                 Assert.Equal("Jo Sender", m.NameLabel.Text)
                 Dim shown As Boolean = m.PictBox1.Visible
                 ' Blinking is detected as PictBox1's visibility changing from its first value
                 ' within the wait.
                 Assert.True(WaitFor(Function() m.PictBox1.Visible <> shown, 3))
                 Fire(m, "DoubleClick")
                 Assert.False(m.Visible)
                 memorec0.memotag0 = ""
                 loadNoPath(w.Company1 & "memo-1.fil", 0, 1, 9, memoLn)
                 ' The double-click rewrites the tag as "2" and starts MemoMail, so the next tick
                 ' must not show the memo again.
                 Assert.Equal("2", memorec0.memotag0)
                 Assert.Contains("MemoMail.exe", w.Started())
                 Fire(f.mainTimer, "Tick")
                 Assert.False(m.Visible)
                 Assert.Empty(Seen)
             End Sub)
    End Sub

    Private Sub Alarm(file As String, rc As Integer, due As Date, user As String, name As String)
        Dim a As New alarmRec With {.Recnum0 = CStr(rc), .diarynum0 = CStr(rc), .month0 = Format(due, "MM"), .day0 = Format(due, "dd"),
            .year0 = Format(due, "yyyy"), .time0 = Format(due, "HH:mm"), .company0 = "1", .name0 = name, .contact0 = "", .address0 = "",
            .city0 = "", .phone0 = "555 01" & rc, .mob0 = "", .alarmtime0 = Format(due, "HH:mm"), .user0 = user, .description0 = "About " & name}
        ' The file is opened for random access on channel 3 with records of alarmLn length, and
        ' FilePut writes slot rc, so record numbers start at 1. The phone is "555 01" & rc, so
        ' record 1's "555 011" identifies it in the message.
        FileOpen(3, file, OpenMode.Random, , , alarmLn)
        FilePut(3, a, rc)
        FileClose(3)
    End Sub

    <Fact>
    Public Sub DueAlarmsShowAtTheNextShowingForThisUserOrAllUsers()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 Assert.Empty(Seen)
                 Dim due As Date = Now.AddMinutes(-5)
                 ' A user of two spaces stands for all users. Users 01 and 02 are single users,
                 ' and the test expects 01's alarms but not 02's.
                 Alarm(w.Company1 & "alarm.fil", 1, due, "  ", "Everyone Call")
                 Alarm(w.Company1 & "alarm.fil", 2, due, "01", "My Call")
                 Alarm(w.Company1 & "alarm.fil", 3, due, "02", "Other Call")
                 Alarm(w.Company1 & "alarm.fil", 4, Now.AddDays(1), "  ", "Tomorrow Call")
                 ' more than fifty due alarms: the last one still shows
                 For rc As Integer = 5 To 56
                     ' Records 5–55 belong to user 02 and record 56 to user 01. That adds 52 more
                     ' due alarms, 51 of them for the other user.
                     Alarm(w.Company1 & "alarm.fil", rc, due, If(rc = 56, "01", "02"), If(rc = 56, "Late Call", "Other Call"))
                 Next
                 ' Hiding and then showing the menu triggers the alarm check, and all due alarms
                 ' arrive in a single message.
                 f.Hide()
                 f.Show()
                 Assert.Single(Seen)
                 Assert.StartsWith("DIARY ALARMS: " & Format(due, "HH:mm") & "  Everyone Call  555 011", Seen(0))
                 Assert.Contains("My Call  555 012" & vbCr & "About My Call", Seen(0))
                 Assert.DoesNotContain("Other Call", Seen(0))
                 Assert.DoesNotContain("Tomorrow", Seen(0))
                 Assert.Contains("Late Call", Seen(0))
             End Sub)
    End Sub

    <Fact>
    Public Sub AlarmsDueAtTheStartShowOnce()
        OnUI(Sub()
                 Dim w As New World()
                 Alarm(w.Company1 & "alarm.fil", 1, Now.AddMinutes(-5), "  ", "Early Call")
                 w.Start()
                 ' An alarm already due at the start must produce exactly one alarm message.
                 Assert.Equal(1, SeenCount("DIARY ALARMS"))
             End Sub)
    End Sub
End Class
