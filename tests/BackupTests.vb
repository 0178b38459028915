''' <summary>
''' Checks the backup wizard from start to finish on the UI thread. Each test builds a World of
''' companies, starts the menu, fires the same events a user would, then checks the files on disk
''' and the messages collected in Seen. Start writes company data with Data and sets the backup
''' fields in MuSetup1.fil before the menu starts, so the menu reads them at startup. Backups go
''' into fixed folders under /BIZZBACK, outside the World. Copies lists them for each company, and
''' Clean removes them in each Finally so that earlier runs do not change the counts. Answers holds
''' the replies to the wizard's questions, in the order they are asked.
''' </summary>
Public Class BackupTests
    ''' <summary>Company files, with a picture and a document.</summary>
    Private Shared Sub Data(company As String)
        ' Company paths end in a backslash, so names are appended directly. The pictures and
        ' docman folders let the backup test tell a ticked folder from one that was not ticked.
        Directory.CreateDirectory(company & "pictures")
        Directory.CreateDirectory(company & "docman")
        ' The ledger text holds the company path, so a restored file can be told apart from
        ' another company's file.
        File.WriteAllText(company & "ledger.fil", "ledger of " & company)
        File.WriteAllText(company & "pictures\p.jpg", "p")
        File.WriteAllText(company & "docman\d.txt", "d")
    End Sub

    ''' <summary>The dated backups of a company under place (getbwfolder of a World company), oldest first.</summary>
    Private Shared Function Copies(company As String, Optional place As String = "/BIZZBACK") As String()
        ' Trimming the trailing backslash makes GetFileName return the company folder's own name.
        ' For example, a path ending in Company1\ gives place/VelravanCynefenAOE/Company1.
        Dim d As String = place & "/VelravanCynefenAOE/" & Path.GetFileName(company.TrimEnd("\"c))
        ' A missing folder gives an empty array rather than an error, so tests can assert that
        ' nothing was backed up. The copy names are sorted as text.
        Return If(Directory.Exists(d), Directory.GetDirectories(d).Select(Function(x) Path.GetFileName(x)).OrderBy(Function(x) x).ToArray(), New String() {})
    End Function

    ''' <summary>
    ''' The backups lie in fixed folders outside the World, so each test deletes its companies'
    ''' folders in Finally. A copy left by an earlier run would change what Copies counts.
    ''' </summary>
    Private Shared Sub Clean(w As World)
        For Each c In {w.Company1, w.Company2}
            Dim d As String = "/BIZZBACK/VelravanCynefenAOE/" & Path.GetFileName(c.TrimEnd("\"c))
            If Directory.Exists(d) Then Directory.Delete(d, True)
        Next
    End Sub

    ''' <summary>Saves the backup setup to drive "/" (companies ticked as given), then starts the menu.</summary>
    Private Shared Function Start(w As World, auto As String, Optional co2 As String = "0") As Form1
        Data(w.Company1)
        Data(w.Company2)
        ' The setup is read, changed and written back with the same arguments, so every field
        ' other than the backup ones keeps its saved value.
        loadone("MuSetup1.fil", 0, 1, 7, compsetupln)
        ' With drive "/", the backups go under /BIZZBACK, which is where Copies, Clean and the
        ' expected messages look.
        CompSetup0.BackDrive0 = "/"
        CompSetup0.BackAuto0 = auto
        ' The auto-backup test expects its first tick to make a copy, so the time is set to the
        ' start of the day.
        CompSetup0.BackTime0 = "00:00"
        ' Company 1 is always ticked; company 2 is ticked only when co2 is "1".
        CompSetup0.backcompany10 = "1"
        CompSetup0.backcompany20 = co2
        saveone("MuSetup1.fil", 0, 1, 7, compsetupln)
        ' The settings are on disk before the menu starts, so the menu reads them at startup.
        Return w.Start()
    End Function

    <Fact>
    Public Sub AutoBackupAtItsTimeBacksUpTheTickedCompanyOnceADay()
        OnUI(Sub()
                 Dim w As New World(2)
                 Try
                     Dim f = Start(w, "1")
                     ' a company renamed on disk since the start keeps its new name
                     Dim known = Utilfile0
                     Utilfile0.Bname20 = "Renamed Company" : saveNoPath("Util.fil", 0, 1, 2, utln)
                     Utilfile0 = known
                     Fire(f.mainTimer, "Tick")
                     ' Util.fil still holds the new name after the tick, so the backup did not
                     ' write the menu's older record over it.
                     loadNoPath("Util.fil", 0, 1, 2, utln)
                     Assert.Equal("Renamed Company", Trim(Utilfile0.Bname20))
                     Assert.Single(Copies(w.Company1))
                     ' Company 2 is not ticked, since co2 defaults to "0", so it has no copy.
                     Assert.Empty(Copies(w.Company2))
                     Assert.True(File.Exists("/BIZZBACK/VelravanCynefenAOE/" & Path.GetFileName(w.Company1.TrimEnd("\"c)) & "/" & Copies(w.Company1)(0) & "/ledger.fil"))
                     ' A second tick on the same day must not make another copy.
                     Fire(f.mainTimer, "Tick")
                     Assert.Single(Copies(w.Company1))
                     ' Seen stays empty, so the automatic run showed no message.
                     Assert.Empty(Seen)
                 Finally
                     Clean(w)
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub BackupKeepsTheLastCopiesWithTheTickedFoldersAndACloudCopy()
        OnUI(Sub()
                 Dim w As New World()
                 Try
                     ' The cloud drive is set to a folder inside the World root, which is the
                     ' place the cloud copies are counted in below.
                     loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                     pinSetup0.cloudDrive0 = w.Root & "\cloud"
                     saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                     Dim f = Start(w, "0")
                     Dim first As String = ""
                     ' Three backups are made with a limit of two. The third backup deletes the
                     ' first copy, which leaves kept(0) from the second pass and kept(1) from the
                     ' third.
                     For n As Integer = 1 To 3
                         Fire(f.Backup, "Click")
                         Dim b = App.BackForm
                         ' The options are set on the first pass only. Passes 2 and 3 rely on the
                         ' wizard still having them.
                         If n = 1 Then
                             b.copysBox.Text = "2"
                             ' Leave is fired after the text is set, as it is when the user moves
                             ' on from the box.
                             Fire(b.copysBox, "Leave")
                             Fire(b.PictureCk, "Click")
                             Fire(b.cloudCK, "Click")
                         End If
                         Fire(b.backupBut, "Click")
                         ' After the first backup there is exactly one copy. Single takes its name
                         ' so the test can later check that this copy was deleted.
                         If n = 1 Then first = Copies(w.Company1).Single()
                     Next
                     Dim kept = Copies(w.Company1)
                     Assert.Equal(2, kept.Length)
                     Assert.DoesNotContain(first, kept)
                     ' The cloud copies keep the same limit of two.
                     Assert.Equal(2, Copies(w.Company1, w.Root & "/cloud").Length)
                     Dim newest As String = "/BIZZBACK/VelravanCynefenAOE/" & Path.GetFileName(w.Company1.TrimEnd("\"c)) & "/" & kept(1)
                     Assert.True(File.Exists(newest & "/ledger.fil"))
                     Assert.True(File.Exists(newest & "/pictures/p.jpg"))
                     ' Only pictures were ticked, not docman, so the newest copy has the ledger
                     ' and the picture but no documents.
                     Assert.False(Directory.Exists(newest & "/docman"))
                     ' Each of the three backups shows one message, and the last one names the
                     ' company and /BIZZBACK.
                     Assert.Equal(3, Seen.Count)
                     Assert.Equal("Backup: Backup of " & w.Company1 & " done to /BIZZBACK", Seen(2))
                 Finally
                     Clean(w)
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub RestoreAfterItsQuestionPutsADeletedFileBack()
        OnUI(Sub()
                 Dim w As New World()
                 Try
                     Dim f = Start(w, "0")
                     Fire(f.Backup, "Click")
                     ' Yes is queued for the restore question, but no backup exists yet, so the
                     ' restore ends with the not-found message.
                     Answers.Enqueue("Yes")
                     Fire(App.BackForm.restoreBut, "Click")
                     Assert.Equal("Restore: No backup of this company was found in /BIZZBACK", Seen.Last())
                     ' A backup is made and then ledger.fil is deleted, which gives the restore
                     ' something to put back.
                     Fire(App.BackForm.backupBut, "Click")
                     File.Delete(w.Company1 & "ledger.fil")
                     Fire(f.Backup, "Click")
                     ' Answering No leaves the deleted file missing.
                     Answers.Enqueue("No")
                     Fire(App.BackForm.restoreBut, "Click")
                     Assert.False(File.Exists(w.Company1 & "ledger.fil"))
                     Answers.Enqueue("Yes")
                     Fire(App.BackForm.restoreBut, "Click")
                     ' The restored ledger holds the text Data wrote, so it came back from the
                     ' backup.
                     Assert.Equal("ledger of " & w.Company1, File.ReadAllText(w.Company1 & "ledger.fil"))
                     Assert.StartsWith("Restore: Restored from ", Seen.Last())
                 Finally
                     Clean(w)
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub SettingsComeBackWhenTheWizardOpensAgain()
        OnUI(Sub()
                 Dim w As New World(2)
                 Dim f = w.Start()
                 Fire(f.Backup, "Click")
                 Dim b = App.BackForm
                 ' This step and the ones after it tick company 2, turn auto backup on, set 07:30,
                 ' enter a count of 0, choose the third folder and tick sign4Ck. All of these are
                 ' checked again after Restart.
                 Fire(b.CoCk2, "Click")
                 Fire(b.autobkCk, "Click")
                 ' Today.AddHours(7.5) is 07:30 today, which shows as "07:30" in both the label
                 ' and the picker.
                 b.DateTimePicker1.Value = Today.AddHours(7.5)
                 Fire(b.DateTimePicker1, "Leave")
                 ' The count of 0 entered here comes back as "1" after the restart.
                 b.copysBox.Text = "0"
                 Fire(b.copysBox, "Leave")
                 ' Index 2 is the BIZZWIZZ_BACKUP entry, and topath then becomes /BIZZWIZZ_BACKUP.
                 b.Backfolderlist.SelectedIndex = 2
                 Fire(b.Backfolderlist, "SelectionChangeCommitted")
                 Fire(b.sign4Ck, "Click")
                 Fire(b.texitbut, "Click")
                 ' opened again in the same run: the boxes still name the companies
                 Fire(f.Backup, "Click")
                 ' With only two companies, the third box reads "Company 3" and is disabled.
                 Assert.Equal({"Main Company", "Second Company", "Company 3"}, {App.BackForm.CoCk1.Text, App.BackForm.CoCk2.Text, App.BackForm.CoCk3.Text})
                 Assert.False(App.BackForm.CoCk3.Enabled)
                 ' Restart starts the menu again, so the checks that follow show the saved
                 ' settings rather than the state of the open wizard.
                 f = w.Restart()
                 Fire(f.Backup, "Click")
                 b = App.BackForm
                 Assert.True(b.CoCk2.Checked)
                 Assert.False(b.CoCk1.Checked)
                 Assert.True(b.sign4Ck.Checked)
                 Assert.False(b.PictureCk.Checked)
                 Assert.True(b.autobkCk.Checked)
                 Assert.Equal("07:30", b.timeLabel.Text)
                 Assert.Equal("07:30", b.DateTimePicker1.Text)
                 Assert.Equal("1", b.copysBox.Text)
                 Assert.Equal("BIZZWIZZ_BACKUP", b.Backfolderlist.SelectedItem)
                 Assert.Equal("/BIZZWIZZ_BACKUP", b.topath)
                 ' No message box appeared at any step.
                 Assert.Empty(Seen)
             End Sub)
    End Sub

    <Fact>
    Public Sub TheWizardOpensOnANewCompanysNeverSavedSetup()
        OnUI(Sub()
                 Dim w As New World()
                 File.Delete(w.Company1 & "MuSetup1.fil")
                 w.Start()
                 ' copied from a MuSetup.fil that nothing wrote: every field NULs, read back at the next start
                 Assert.Contains(ChrW(0).ToString, File.ReadAllText(w.Company1 & "MuSetup1.fil"))
                 ' The NUL-filled record is read at this start. The wizard still opens and shows
                 ' auto backup as off.
                 Dim f = w.Restart()
                 Fire(f.Backup, "Click")
                 Assert.True(App.BackForm.Visible)
                 Assert.Equal("Auto Off", App.BackForm.timeLabel.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub BackAllCompaniesAndTheAccountantsCopyHoldBothCompanies()
        OnUI(Sub()
                 Dim w As New World(2)
                 Try
                     ' A program file is added to the program folder, and the accountant's copy is
                     ' expected to include it.
                     w.Program("ledger.exe")
                     Dim f = Start(w, "0", "1")
                     Fire(f.Backup, "Click")
                     ' An accountant copy from an earlier run is removed, so the file checks below
                     ' prove that this run made them.
                     If Directory.Exists("/BIZZBACK/ACCOUNTANT") Then Directory.Delete("/BIZZBACK/ACCOUNTANT", True)
                     Fire(App.BackForm.AcctBut, "Click")
                     Assert.Equal("Backup: Accountants Copy done to /BIZZBACK\ACCOUNTANT", Seen.Last())
                     Assert.True(File.Exists("/BIZZBACK/ACCOUNTANT/ledger.exe"))
                     Assert.True(File.Exists("/BIZZBACK/ACCOUNTANT/Util.fil"))
                     ' Both companies are ticked, so the accountant copy holds each one under
                     ' VelravanCynefenAOE by its folder name.
                     For Each c In {w.Company1, w.Company2}
                         Assert.True(File.Exists("/BIZZBACK/ACCOUNTANT/VelravanCynefenAOE/" & Path.GetFileName(c.TrimEnd("\"c)) & "/ledger.fil"))
                     Next
                     ' Backing up all companies makes one dated copy for each ticked company.
                     Fire(App.BackForm.allbackBut, "Click")
                     Assert.Single(Copies(w.Company1))
                     Assert.Single(Copies(w.Company2))
                     ' The two actions showed four messages in all.
                     Assert.Equal(4, Seen.Count)
                 Finally
                     Clean(w)
                     If Directory.Exists("/BIZZBACK/ACCOUNTANT") Then Directory.Delete("/BIZZBACK/ACCOUNTANT", True)
                 End Try
             End Sub)
    End Sub
End Class
