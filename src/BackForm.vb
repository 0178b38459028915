' Sets up and runs folder backups of company data. On load the boxes are filled from the shared
' setup records, and each change is written back through savesetup, usually after a PIN check when
' a backup PIN is set. A backup sets backFrom to a company folder and rebuilds topath from the
' chosen drive and folder. copyback then copies that folder into a new time-stamped subfolder,
' prunes old copies, and makes a second copy to the browsed folder when cloudCK is ticked. When
' the form becomes visible with backstart 1 and auto backup on, it backs up each ticked, named
' company without messages and closes. Restore copies the newest stamped folder back into NetPath,
' and the accountant button copies every named company folder under one ACCOUNTANT folder.
Imports System.IO

Partial Public Class BackForm
    ''' <summary>
    ''' Root of every backup, such as drive plus folder; drivelistBox_SelectedIndexChanged rebuilds
    ''' it, and each copy path calls that first.
    ''' </summary>
    Public topath As String
    ''' <summary>
    ''' Trimmed text of the chosen backup folder, refreshed on every savesetup.
    ''' </summary>
    Public backPath As String
    ''' <summary>
    ''' Serves as the loop variable of BackForm_Load's For Each, so after loading it holds the last
    ''' drive listed.
    ''' </summary>
    Private info As DriveInfo
    ''' <summary>
    ''' Position of the saved drive in drivelistBox; reset to 0 on each load so an unmatched drive
    ''' falls back to the first entry.
    ''' </summary>
    Private driveindex As Integer = 0

    Public Sub New()
        InitializeComponent()
        ' These handlers are wired here instead of with Handles; BackForm_Load is also called
        ' directly by Button1.
        AddHandler Load, AddressOf BackForm_Load
        AddHandler restoreBut.Click, AddressOf restoreBut_Click
        AddHandler AcctBut.Click, AddressOf AcctBut_Click
        AddHandler BrowseBut.Click, AddressOf BrowseBut_Click
        AddHandler drivelistBox.SelectedIndexChanged, AddressOf drivelistBox_SelectedIndexChanged
        ' Hovering over the drive list also rebuilds topath, so the restore hint shown on hover
        ' names the current place.
        AddHandler drivelistBox.MouseEnter, AddressOf drivelistBox_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Lists every drive the system reports, including ones not ready, such as an empty card
    ''' reader.
    ''' </summary>
    Private Shared Function GetDrives() As DriveInfo()
        Return DriveInfo.GetDrives()
    End Function
    Private Sub BackForm_auto()
        ' backstart is cleared first, so a later show of the form does not repeat the automatic
        ' run.
        If backstart = 1 And CompSetup0.BackAuto0 = "1" Then
            backstart = 0
            ' Lets the form paint before the copies block the UI thread.
            Application.DoEvents()
            ' Loads the Util.fil record whose Bname and Bpath pairs name companies 1 to 10 and
            ' their data folders.
            loadNoPath("Util.fil", 0, 1, 2, utln)
            PasswordForm.unlockck.Visible = True
            ' A company is backed up only if its box is ticked and its name is not blank;
            ' autoBackup reads the folder from backFrom.
            If CoCk1.Checked And Trim(Utilfile0.Bname10) <> "" Then
                backFrom = Trim(Utilfile0.Bpath10)
                autoBackup()
            End If
            If CoCk2.Checked And Trim(Utilfile0.Bname20) <> "" Then
                backFrom = Trim(Utilfile0.Bpath20)
                autoBackup()
            End If
            If CoCk3.Checked And Trim(Utilfile0.Bname30) <> "" Then
                backFrom = Trim(Utilfile0.Bpath30)
                autoBackup()
            End If
            If CoCk4.Checked And Trim(Utilfile0.Bname40) <> "" Then
                backFrom = Trim(Utilfile0.Bpath40)
                autoBackup()
            End If
            If CoCk5.Checked And Trim(Utilfile0.Bname50) <> "" Then
                backFrom = Trim(Utilfile0.Bpath50)
                autoBackup()
            End If
            If CoCk6.Checked And Trim(Utilfile0.Bname60) <> "" Then
                backFrom = Trim(Utilfile0.Bpath60)
                autoBackup()
            End If
            If CoCk7.Checked And Trim(Utilfile0.Bname70) <> "" Then
                backFrom = Trim(Utilfile0.Bpath70)
                autoBackup()
            End If
            If CoCk8.Checked And Trim(Utilfile0.Bname80) <> "" Then
                backFrom = Trim(Utilfile0.Bpath80)
                autoBackup()
            End If
            If CoCk9.Checked And Trim(Utilfile0.Bname90) <> "" Then
                backFrom = Trim(Utilfile0.Bpath90)
                autoBackup()
            End If
            If CoCk10.Checked And Trim(Utilfile0.Bname100) <> "" Then
                backFrom = Trim(Utilfile0.Bpath100)
                autoBackup()
            End If
            ' backFrom is cleared so no later copy picks up the last company's folder.
            backFrom = ""
            Me.Close()
        End If
    End Sub
    Private Sub BackForm_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            ' Reloads this computer's pin setup record on each show, so PIN checks and the cloud
            ' folder use current values before any auto run.
            loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
            BackForm_auto()
        Else
            ' When hidden, control goes back to the main form's timer.
            Form1.mainTimer.Start()
        End If
    End Sub
    ''' <summary>
    ''' Writes every tick box as "1" or "0" into CompSetup0, saves this computer's MuSetup file,
    ''' then saves the folder choice into AllSetup.fil. It needs an item selected in both
    ''' drivelistBox and Backfolderlist.
    ''' </summary>
    Private Sub savesetup()
        If autobkCk.Checked = True Then
            CompSetup0.BackAuto0 = "1"
        Else
            CompSetup0.BackAuto0 = "0"
        End If
        If docmanCk.Checked = True Then
            CompSetup0.BackDocman0 = "1"
        Else
            CompSetup0.BackDocman0 = "0"
        End If
        If PictureCk.Checked = True Then
            CompSetup0.BackPictures0 = "1"
        Else
            CompSetup0.BackPictures0 = "0"
        End If
        If sign4Ck.Checked = True Then
            CompSetup0.backsign40 = "1"
        Else
            CompSetup0.backsign40 = "0"
        End If
        If CoCk1.Checked = True Then
            CompSetup0.backcompany10 = "1"
        Else
            CompSetup0.backcompany10 = "0"
        End If
        If CoCk2.Checked = True Then
            CompSetup0.backcompany20 = "1"
        Else
            CompSetup0.backcompany20 = "0"
        End If
        If CoCk3.Checked = True Then
            CompSetup0.backcompany30 = "1"
        Else
            CompSetup0.backcompany30 = "0"
        End If
        If CoCk4.Checked = True Then
            CompSetup0.backcompany40 = "1"
        Else
            CompSetup0.backcompany40 = "0"
        End If
        If CoCk5.Checked = True Then
            CompSetup0.backcompany50 = "1"
        Else
            CompSetup0.backcompany50 = "0"
        End If
        If CoCk6.Checked = True Then
            CompSetup0.backcompany60 = "1"
        Else
            CompSetup0.backcompany60 = "0"
        End If
        If CoCk7.Checked = True Then
            CompSetup0.backcompany70 = "1"
        Else
            CompSetup0.backcompany70 = "0"
        End If
        If CoCk8.Checked = True Then
            CompSetup0.backcompany80 = "1"
        Else
            CompSetup0.backcompany80 = "0"
        End If
        If CoCk9.Checked = True Then
            CompSetup0.backcompany90 = "1"
        Else
            CompSetup0.backcompany90 = "0"
        End If
        If CoCk10.Checked = True Then
            CompSetup0.backcompany100 = "1"
        Else
            CompSetup0.backcompany100 = "0"
        End If
        If cloudCK.Checked = True Then
            CompSetup0.doCloudBackup0 = "1"
        Else
            CompSetup0.doCloudBackup0 = "0"
        End If
        ' Stored as typed; copysBox_Leave clamps it to 1..4 before calling here.
        CompSetup0.backcopys0 = copysBox.Text
        CompSetup0.BackTime0 = Trim(DateTimePicker1.Text)

        ' Keeps only the first two characters of the drive name, e.g. "E:\" is stored as "E:",
        ' which BackForm_Load matches against.
        CompSetup0.BackDrive0 = Mid(drivelistBox.SelectedItem.ToString, 1, 2)

        saveone("MuSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        ' The folder is stored by index, not by text; BackForm_Load restores it with Val.
        AllSetup0.backupFold0 = Backfolderlist.SelectedIndex.ToString
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        backPath = Trim(Backfolderlist.SelectedItem.ToString)
    End Sub
    ''' <summary>
    ''' Hides the form, restarts the main timer and runs Form1's visible handler directly so the
    ''' main form refreshes, then closes. Escape is routed here as well.
    ''' </summary>
    Private Sub texitbut_Click(sender As Object, e As EventArgs) Handles texitbut.Click
        Me.Hide()
        Form1.mainTimer.Start()
        Form1.Form1_VisibleChanged(Nothing, Nothing)
        Me.Close()
    End Sub
    Private Sub DriveListBox_Click(sender As Object, e As EventArgs) Handles drivelistBox.Click
        drivelistBox.Refresh()
        ' A click on the drive list saves the whole setup at once.
        savesetup()
    End Sub
    Private Sub copysBox_Leave(sender As Object, e As EventArgs) Handles copysBox.Leave
        ' Clamps the number of copies kept to 1..4; a non-number gives Val 0 and becomes "1", and
        ' "7" becomes "4".
        If Val(copysBox.Text) > 4 Then
            copysBox.Text = "4"
        End If
        If Val(copysBox.Text) < 1 Then
            copysBox.Text = "1"
        End If
        savesetup()
    End Sub
    Private Sub autobkCk_Click(sender As Object, e As EventArgs) Handles autobkCk.Click
        ' PIN check used by several handlers: password is set to 2, and if the dialog leaves it at
        ' 0 the PIN was refused. The click has already toggled the box, so it is restored from the
        ' saved value before leaving.
        If Val(pinSetup0.pinBackup0) <> 0 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Backup Pin"
            password = 2
            PasswordForm.ShowDialog()
            Me.BringToFront()
            If password = 0 Then
                If CompSetup0.BackAuto0 = "1" Then
                    autobkCk.Checked = True
                Else
                    autobkCk.Checked = False
                End If
                Exit Sub
            End If
        End If
        ' After an allowed change, the label shows the current time in H:mm form, e.g. "9:05", or
        ' "Auto Off".
        If autobkCk.Checked Then
            timeLabel.Text = Format(DateTime.Now, "H:mm")
        Else
            timeLabel.Text = "Auto Off"
        End If
        savesetup()
    End Sub
    Private Sub DateTimePicker1_Leave(sender As Object, e As EventArgs) Handles DateTimePicker1.Leave
        If Val(pinSetup0.pinBackup0) <> 0 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Backup Pin"
            password = 2
            PasswordForm.ShowDialog()
            Me.BringToFront()
            If password = 0 Then
                ' A refused PIN puts the saved backup time back in the picker.
                DateTimePicker1.Text = CompSetup0.BackTime0
                Exit Sub
            End If
        End If
        savesetup()
    End Sub
    Private Sub tmaxbut_Click(sender As Object, e As EventArgs) Handles tmaxbut.Click
        ' Toggles between the wide and narrow layouts while keeping the height at 550.
        If Me.Width < 930 Then
            Me.Width = 930
        Else
            Me.Width = 733
        End If
        Me.Height = 550
    End Sub
    Private Sub AllCk_Click(sender As Object, e As EventArgs) Handles AllCk.Click
        If Val(pinSetup0.pinBackup0) <> 0 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Backup Pin"
            password = 2
            PasswordForm.ShowDialog()
            Me.BringToFront()
            If password = 0 Then
                ' A refused PIN flips the box back, undoing the click's toggle.
                If AllCk.Checked = False Then
                    AllCk.Checked = True
                Else
                    AllCk.Checked = False
                End If
                Exit Sub
            End If
        End If
        ' Ticking All ticks every option and disables optPanel so no option can be unticked on its
        ' own; unticking only re-enables the panel and leaves the ticks as they are.
        If AllCk.Checked = True Then
            docmanCk.Checked = True
            PictureCk.Checked = True
            sign4Ck.Checked = True
            optPanel.Enabled = False
            credCk.Checked = True
            InvCk.Checked = True
            OrdCk.Checked = True
            LedCk.Checked = True
            diaryCk.Checked = True
            PosCk.Checked = True
            suppCk.Checked = True
            custCk.Checked = True
            StkCk.Checked = True
            setupCk.Checked = True
            PictCk.Checked = True
            wageCk.Checked = True
        Else
            optPanel.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Builds a backup subfolder name from the last two segments of frompath, which must end in
    ''' "\"; otherwise fold is used as passed in. E.g. "C:\Data\Co1\" gives fold "C:\Data\Co1", ln
    ''' 7, txt "C:\Data", lw 3, so fold becomes "Data\Co1".
    ''' </summary>
    Private Sub getbwfolder(ByRef fold As String, frompath As String)
        If Microsoft.VisualBasic.Right(frompath, 1) = "\" Then
            fold = Mid(frompath, 1, Len(frompath) - 1)
        End If
        Dim ln As Integer = fold.LastIndexOf("\")
        Dim txt As String = Microsoft.VisualBasic.Left(fold, ln)
        Dim lw As Integer = txt.LastIndexOf("\") + 1
        ' With only one "\" in the path, e.g. "C:\Co1\", txt is "C:" and lw is 0, so the result is
        ' a fixed prefix joined to "\Co1".
        If lw = 0 Then
            ln = fold.LastIndexOf("\")
            fold = "VelravanCynefenAOE" & fold.Substring(ln, Len(fold) - ln)
        Else
            fold = fold.Substring(lw, Len(fold) - lw)
        End If
    End Sub
    Private Sub backupBut_Click(sender As Object, e As EventArgs) Handles backupBut.Click
        ' Backs up only the company currently open, whose folder is NetPath.
        backFrom = NetPath
        backupsub()
        Form1.mainTimer.Start()
        Me.Hide()
        Me.Close()
    End Sub
    Private Sub Tminbut_Click(sender As Object, e As EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub AcctBut_MouseEnter(sender As Object, e As EventArgs) Handles AcctBut.MouseEnter, backupBut.MouseEnter, allbackBut.MouseEnter, sign4Ck.MouseEnter, PictureCk.MouseEnter, docmanCk.MouseEnter, DateTimePicker1.MouseEnter, autobkCk.MouseEnter, AllCk.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, tmaxbut.MouseEnter, helpBut.MouseEnter, copysBox.MouseEnter, optPanel.MouseEnter
        ' Each hovered control's Tag holds its help text; sender is read late-bound.
        helpbox.Text = sender.tag
    End Sub
    Private Sub allbackBut_Click(sender As Object, e As EventArgs) Handles allbackBut.Click
        ' Clearing backstart stops a later show of the form from starting the automatic run on top
        ' of this one.
        backstart = 0
        Me.Refresh()
        Application.DoEvents()
        loadNoPath("Util.fil", 0, 1, 2, utln)
        MsgBox("Only Companies Ticked in the Auto Backup panel will Backup.", MsgBoxStyle.Information, "NOTE")
        ' Same company rules as the automatic run, but backupsub shows a message for each company.
        If CoCk1.Checked And Trim(Utilfile0.Bname10) <> "" Then
            backFrom = Trim(Utilfile0.Bpath10)
            backupsub()
        End If
        If CoCk2.Checked And Trim(Utilfile0.Bname20) <> "" Then
            backFrom = Trim(Utilfile0.Bpath20)
            backupsub()
        End If
        If CoCk3.Checked And Trim(Utilfile0.Bname30) <> "" Then
            backFrom = Trim(Utilfile0.Bpath30)
            backupsub()
        End If
        If CoCk4.Checked And Trim(Utilfile0.Bname40) <> "" Then
            backFrom = Trim(Utilfile0.Bpath40)
            backupsub()
        End If
        If CoCk5.Checked And Trim(Utilfile0.Bname50) <> "" Then
            backFrom = Trim(Utilfile0.Bpath50)
            backupsub()
        End If
        If CoCk6.Checked And Trim(Utilfile0.Bname60) <> "" Then
            backFrom = Trim(Utilfile0.Bpath60)
            backupsub()
        End If
        If CoCk7.Checked And Trim(Utilfile0.Bname70) <> "" Then
            backFrom = Trim(Utilfile0.Bpath70)
            backupsub()
        End If
        If CoCk8.Checked And Trim(Utilfile0.Bname80) <> "" Then
            backFrom = Trim(Utilfile0.Bpath80)
            backupsub()
        End If
        If CoCk9.Checked And Trim(Utilfile0.Bname90) <> "" Then
            backFrom = Trim(Utilfile0.Bpath90)
            backupsub()
        End If
        If CoCk10.Checked And Trim(Utilfile0.Bname100) <> "" Then
            backFrom = Trim(Utilfile0.Bpath100)
            backupsub()
        End If
        backFrom = ""
        Form1.mainTimer.Start()
        Me.Hide()
        Me.Close()
    End Sub
    Private Sub CoCk1_Click(sender As Object, e As EventArgs) Handles CoCk1.Click, CoCk2.Click, CoCk3.Click, CoCk4.Click, CoCk5.Click, CoCk6.Click, CoCk7.Click, CoCk8.Click, CoCk9.Click, CoCk10.Click, PictureCk.Click, docmanCk.Click, sign4Ck.Click, cloudCK.Click
        ' Shared by the company boxes and the option boxes. On a refused PIN the sender, read
        ' late-bound, is flipped back to undo the click.
        If Val(pinSetup0.pinBackup0) <> 0 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Backup Pin"
            password = 2
            PasswordForm.ShowDialog()
            Me.BringToFront()
            If password = 0 Then
                If sender.Checked = False Then
                    sender.Checked = True
                Else
                    sender.Checked = False
                End If
                Exit Sub
            End If
        End If
        savesetup()
    End Sub
    Private Sub helpBut_Click(sender As Object, e As EventArgs) Handles helpBut.Click
        loadhelp("mainback.htm")
    End Sub
    Private Sub BackForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Escape behaves like the exit button and F1 opens the help page; both keys are kept out
        ' of the focused control.
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
            Exit Sub
        End If
    End Sub
    Private Sub AllCk_CheckedChanged(sender As Object, e As EventArgs) Handles AllCk.CheckedChanged
    End Sub
    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user's choice, not when BackForm_Load sets
    ''' SelectedIndex, so loading does not trigger a save.
    ''' </summary>
    Private Sub Backfolderlist_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles Backfolderlist.SelectionChangeCommitted
        savesetup()
    End Sub
    Private Sub BrowseBut_MouseEnter(sender As Object, e As EventArgs) Handles BrowseBut.MouseEnter, PathLabel.MouseEnter, noneBut.MouseEnter, cloudCK.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    ''' <summary>
    ''' Turns off the cloud copy after a PIN check. The drive is stored as a single space, not an
    ''' empty string.
    ''' </summary>
    Private Sub noneBut_Click(sender As Object, e As EventArgs) Handles noneBut.Click
        If Val(pinSetup0.pinBackup0) <> 0 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Backup Pin"
            password = 2
            PasswordForm.ShowDialog()
            Me.BringToFront()
            If password = 0 Then
                Exit Sub
            End If
        End If
        cloudCK.Checked = False
        PathLabel.Text = ""
        pinSetup0.cloudDrive0 = " "
        ' Saves the cleared cloud folder to this computer's pin setup file before the other
        ' settings are saved.
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        savesetup()
    End Sub
    Private Sub drivelistBox_Leave(sender As Object, e As EventArgs) Handles drivelistBox.Leave
        ' The same drive is also written by savesetup, so leaving the list always stores the shown
        ' drive.
        CompSetup0.BackDrive0 = Mid(drivelistBox.SelectedItem.ToString, 1, 2)
        savesetup()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Reloading rescans the drives, for example after a drive is plugged in, and resets all
        ' boxes from the saved setup before opening the list.
        BackForm_Load(sender, e)
        drivelistBox.DroppedDown = True
    End Sub
    Private Sub restoreBut_MouseEnter(sender As Object, e As EventArgs) Handles restoreBut.MouseEnter
        helpbox.Text = " Click to Restore an old backup from " & topath & "   NOTE- Ring MILELOR to check First."
    End Sub
    ''' <summary>
    ''' Fills the drive list and sets every box from the saved setup. Button1 runs it again to
    ''' refresh the drive list.
    ''' </summary>
    Private Sub BackForm_Load(sender As Object, e As EventArgs)
        ' Val of a blank stored index is 0, which selects the first folder.
        Backfolderlist.SelectedIndex = Val(AllSetup0.backupFold0)
        drivelistBox.Items.Clear()
        driveindex = 0
        For Each info In GetDrives()
            drivelistBox.Items.Add(info.Name)
            ' E.g. with "E:" saved and drives C:\, D:\ and E:\ listed, driveindex becomes 2.
            If Mid(info.Name, 1, 2) = Trim(CompSetup0.BackDrive0) Then driveindex = drivelistBox.Items.Count - 1
        Next
        drivelistBox.SelectedIndex = driveindex
        PictureCk.Checked = CompSetup0.BackPictures0 = "1"
        docmanCk.Checked = CompSetup0.BackDocman0 = "1"
        sign4Ck.Checked = CompSetup0.backsign40 = "1"
        autobkCk.Checked = CompSetup0.BackAuto0 = "1"
        cloudCK.Checked = CompSetup0.doCloudBackup0 = "1"
        CoCk1.Checked = CompSetup0.backcompany10 = "1"
        CoCk2.Checked = CompSetup0.backcompany20 = "1"
        CoCk3.Checked = CompSetup0.backcompany30 = "1"
        CoCk4.Checked = CompSetup0.backcompany40 = "1"
        CoCk5.Checked = CompSetup0.backcompany50 = "1"
        CoCk6.Checked = CompSetup0.backcompany60 = "1"
        CoCk7.Checked = CompSetup0.backcompany70 = "1"
        CoCk8.Checked = CompSetup0.backcompany80 = "1"
        CoCk9.Checked = CompSetup0.backcompany90 = "1"
        CoCk10.Checked = CompSetup0.backcompany100 = "1"
        ' A stored count of 0 or blank leaves the box at its current text.
        If Val(CompSetup0.backcopys0) > 0 Then copysBox.Text = Trim(CompSetup0.backcopys0)
        ' Only a stored value that parses as a date or time is put into the picker.
        If IsDate(Trim(CompSetup0.BackTime0)) Then DateTimePicker1.Text = Trim(CompSetup0.BackTime0)
        PathLabel.Text = Trim(pinSetup0.cloudDrive0)
        ' the company boxes from Util.fil's names, as a company switch sets them
        Dim names() As String = companyNames()
        Dim boxes() As CheckBox = {CoCk1, CoCk2, CoCk3, CoCk4, CoCk5, CoCk6, CoCk7, CoCk8, CoCk9, CoCk10}
        For I = 0 To 9
            ' A company with a blank name gets a disabled box, so it can't be ticked for backup.
            boxes(I).Enabled = Trim(names(I)) <> ""
            If boxes(I).Enabled Then boxes(I).Text = Trim(names(I))
        Next
        If autobkCk.Checked Then
            timeLabel.Text = Trim(CompSetup0.BackTime0)
        Else
            timeLabel.Text = "Auto Off"
        End If
    End Sub
    ''' <summary>
    ''' The backup place is the drive and the chosen folder, e.g. "E:\BIZZBACK", or "/BIZZBACK" for the
    ''' drive "/" (a "/\" start reads as a network path).
    ''' </summary>
    Private Sub drivelistBox_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' Leaves topath unchanged while either list has no selection. Every copy path calls this
        ' first so topath matches the lists even if no event has fired.
        If drivelistBox.SelectedIndex < 0 Or Backfolderlist.SelectedIndex < 0 Then Exit Sub
        topath = Replace(Mid(drivelistBox.SelectedItem.ToString, 1, 2) & "\", "/\", "/") & Trim(Backfolderlist.SelectedItem.ToString)
    End Sub
    ''' <summary>
    ''' Copies the files of a folder and counts each one on the progress bar.
    ''' </summary>
    Private Sub copyfiles(fromdir As String, todir As String)
        ' A missing source is skipped, so a ticked extra folder that does not exist costs nothing.
        If Not Directory.Exists(fromdir) Then Exit Sub
        Directory.CreateDirectory(todir)
        For Each f As String In Directory.GetFiles(fromdir)
            ' Copies only the top-level files, overwriting any with the same name; subfolders are
            ' not followed.
            File.Copy(f, todir & "\" & Path.GetFileName(f), True)
            ' The bar stops at Maximum, because the extra folders add files beyond the count set
            ' by the caller.
            If ProgressBar1.Value < ProgressBar1.Maximum Then ProgressBar1.Value += 1
        Next
    End Sub
    ''' <summary>
    ''' Copies backFrom into a new dated folder under place\getbwfolder(backFrom), with the ticked
    ''' extra folders, then removes the oldest copies beyond the number to keep.
    ''' </summary>
    Private Function copyback(place As String) As Boolean
        Dim fold As String = ""
        getbwfolder(fold, backFrom)
        Dim dest As String = place & "\" & fold
        ' The stamp runs from year down to milliseconds, so sorting the names as text puts the
        ' copies in time order.
        Dim copy As String = dest & "\" & Format(Now, "yyyyMMdd-HHmmssfff")
        Try
            ProgressBar1.Value = 0
            ' Maximum counts only the main folder's files, plus one.
            ProgressBar1.Maximum = Directory.GetFiles(backFrom).Length + 1
            copyfiles(backFrom, copy)
            If PictureCk.Checked Then copyfiles(backFrom & "pictures", copy & "\pictures")
            If docmanCk.Checked Then copyfiles(backFrom & "docman", copy & "\docman")
            If sign4Ck.Checked Then copyfiles(backFrom & "signatures", copy & "\signatures")
            Dim copies() As String = Directory.GetDirectories(dest)
            Array.Sort(copies)
            For I = 0 To copies.Length - 1 - CInt(Val(copysBox.Text))
                Directory.Delete(copies(I), True)
            Next
        Catch
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Manual backup of backFrom. The second copy is tried only after the first succeeds, and its
    ''' failure is reported without stopping the closing message.
    ''' </summary>
    Public Sub backupsub()
        drivelistBox_SelectedIndexChanged(Nothing, Nothing)
        If Not copyback(topath) Then
            MsgBox("The Backup could not be written to " & topath & vbCr & "Check the Drive is plugged in and not read only.", MsgBoxStyle.Critical, "Backup")
            Exit Sub
        End If
        If cloudCK.Checked And Trim(pinSetup0.cloudDrive0) <> "" Then
            If Not copyback(Trim(pinSetup0.cloudDrive0)) Then MsgBox("The 2nd copy could not be written to " & Trim(pinSetup0.cloudDrive0), MsgBoxStyle.Critical, "Backup")
        End If
        MsgBox("Backup of " & backFrom & " done to " & topath, MsgBoxStyle.Information, "Backup")
    End Sub
    ''' <summary>
    ''' The timed backup: the same copies as backupsub, with no messages.
    ''' </summary>
    Public Sub autoBackup()
        drivelistBox_SelectedIndexChanged(Nothing, Nothing)
        ' Results are ignored, so a failed copy passes silently.
        copyback(topath)
        If cloudCK.Checked And Trim(pinSetup0.cloudDrive0) <> "" Then copyback(Trim(pinSetup0.cloudDrive0))
        ' Records today's day of the year in the shared doneback after the run.
        doneback = Now.DayOfYear
    End Sub
    ''' <summary>
    ''' Copies the newest backup of the current company back into its folder. Returns that backup,
    ''' or "" when there is none.
    ''' </summary>
    Public Function restoresub() As String
        drivelistBox_SelectedIndexChanged(Nothing, Nothing)
        Dim fold As String = ""
        ' Restore always targets the open company's NetPath, not backFrom, so the folder name
        ' matches what backupBut wrote.
        getbwfolder(fold, NetPath)
        If Not Directory.Exists(topath & "\" & fold) Then Return ""
        Dim copies() As String = Directory.GetDirectories(topath & "\" & fold)
        If copies.Length = 0 Then Return ""
        ' The name order equals time order because of copyback's stamp, so the last entry is the
        ' newest.
        Array.Sort(copies)
        Dim newest As String = copies(copies.Length - 1)
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = Directory.GetFiles(newest).Length + 1
        copyfiles(newest, NetPath)
        ' Each first-level subfolder, such as pictures, is copied to NetPath plus its name, so
        ' NetPath is expected to end in "\".
        For Each folder As String In Directory.GetDirectories(newest)
            copyfiles(folder, NetPath & Path.GetFileName(folder))
        Next
        Return newest
    End Function
    Private Sub restoreBut_Click(sender As Object, e As EventArgs)
        drivelistBox_SelectedIndexChanged(Nothing, Nothing)
        ' Asks for confirmation first, because files in NetPath with the same names are
        ' overwritten.
        If MsgBox("Restore " & bizName & " from its newest backup in " & topath & " ?" & vbCr & "The files in " & NetPath & " will be replaced.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Restore") = MsgBoxResult.No Then Exit Sub
        ' The result goes into the shared Rub; "" means nothing was found.
        Rub = restoresub()
        If Rub = "" Then
            MsgBox("No backup of this company was found in " & topath, MsgBoxStyle.Exclamation, "Restore")
        Else
            MsgBox("Restored from " & Rub, MsgBoxStyle.Information, "Restore")
        End If
    End Sub
    ''' <summary>
    ''' The names of companies 1 to 10 in Util.fil's record.
    ''' </summary>
    Private Function companyNames() As String()
        Return {Utilfile0.Bname10, Utilfile0.Bname20, Utilfile0.Bname30, Utilfile0.Bname40, Utilfile0.Bname50, Utilfile0.Bname60, Utilfile0.Bname70, Utilfile0.Bname80, Utilfile0.Bname90, Utilfile0.Bname100}
    End Function
    ''' <summary>
    ''' The accountant's copy: ledger.exe and Util.fil with every named company's data folder.
    ''' </summary>
    Private Sub AcctBut_Click(sender As Object, e As EventArgs)
        drivelistBox_SelectedIndexChanged(Nothing, Nothing)
        ' Reloads Util.fil so the names and folders are current before copying.
        loadNoPath("Util.fil", 0, 1, 2, utln)
        Dim names() As String = companyNames()
        Dim paths() As String = {Utilfile0.Bpath10, Utilfile0.Bpath20, Utilfile0.Bpath30, Utilfile0.Bpath40, Utilfile0.Bpath50, Utilfile0.Bpath60, Utilfile0.Bpath70, Utilfile0.Bpath80, Utilfile0.Bpath90, Utilfile0.Bpath100}
        Dim acct As String = topath & "\ACCOUNTANT"
        Try
            Directory.CreateDirectory(acct)
            ' ledger.exe and Util.fil are looked up in the current working directory; a missing
            ' ledger.exe is skipped.
            If File.Exists("ledger.exe") Then File.Copy("ledger.exe", acct & "\ledger.exe", True)
            File.Copy("Util.fil", acct & "\Util.fil", True)
            For I = 0 To 9
                If Trim(names(I)) <> "" Then
                    Dim fold As String = ""
                    getbwfolder(fold, Trim(paths(I)))
                    ProgressBar1.Value = 0
                    ' Each named company's top-level files go to ACCOUNTANT\ plus the folder name
                    ' from getbwfolder; its subfolders are not copied.
                    copyfiles(Trim(paths(I)), acct & "\" & fold)
                End If
            Next
        Catch ex As Exception
            MsgBox("The Accountants Copy could not be written to " & acct & vbCr & ex.Message, MsgBoxStyle.Critical, "Backup")
            Exit Sub
        End Try
        MsgBox("Accountants Copy done to " & acct, MsgBoxStyle.Information, "Backup")
    End Sub
    ''' <summary>
    ''' After the PIN check, lets the user pick the folder for the second copy, saves it in this
    ''' computer's pin setup file and ticks cloudCK so backups start using it.
    ''' </summary>
    Private Sub BrowseBut_Click(sender As Object, e As EventArgs)
        If Val(pinSetup0.pinBackup0) <> 0 Then
            PasswordForm.Label2.Text = "Backup Pin"
            password = 2
            PasswordForm.ShowDialog()
            Me.BringToFront()
            If password = 0 Then
                Exit Sub
            End If
        End If
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        pinSetup0.cloudDrive0 = FolderBrowserDialog1.SelectedPath
        PathLabel.Text = FolderBrowserDialog1.SelectedPath
        cloudCK.Checked = True
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        savesetup()
    End Sub
End Class
