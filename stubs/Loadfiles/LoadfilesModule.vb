' Stand-in for the suite's company wizard (Loadfiles.exe). The main menu starts it from
' Form1_Load (Util.fil missing, short or with an unknown serial) and from addCompanyBut_Click,
' with the current directory = the program's folder. It sets up Util.fil and the next company.
Module LoadfilesModule

    Public utln As Integer = 1275
    ' record lengths of MuSetup.fil and AllSetup.fil, as in UtilModule
    Public compsetupln As Integer = 2048
    Public SUln As Integer = 1536
    Public Utilfile0 As Utilfil
    ' same layout as Utilfil in UtilModule
    Public Structure Utilfil
        <VBFixedString(1)> Public EmgNum0 As String
        <VBFixedString(15)> Public serialNum0 As String
        <VBFixedString(2)> Public ComputerNum0 As String
        <VBFixedString(1)> Public OLDCompanyNum0 As String
        <VBFixedString(1)> Public windowsXP0 As String

        'backup up formats
        <VBFixedString(25)> Public Bname10 As String
        <VBFixedString(100)> Public Bpath10 As String
        <VBFixedString(25)> Public Bname20 As String
        <VBFixedString(100)> Public Bpath20 As String
        <VBFixedString(25)> Public Bname30 As String
        <VBFixedString(100)> Public Bpath30 As String
        <VBFixedString(25)> Public Bname40 As String
        <VBFixedString(100)> Public Bpath40 As String
        <VBFixedString(25)> Public Bname50 As String
        <VBFixedString(100)> Public Bpath50 As String
        <VBFixedString(2)> Public memoCompanyNum0 As String
        <VBFixedString(2)> Public CompanyNum0 As String
        <VBFixedString(25)> Public Bname60 As String
        <VBFixedString(100)> Public Bpath60 As String
        <VBFixedString(25)> Public Bname70 As String
        <VBFixedString(100)> Public Bpath70 As String
        <VBFixedString(25)> Public Bname80 As String
        <VBFixedString(100)> Public Bpath80 As String
        <VBFixedString(25)> Public Bname90 As String
        <VBFixedString(100)> Public Bpath90 As String
        <VBFixedString(25)> Public Bname100 As String
        <VBFixedString(100)> Public Bpath100 As String
    End Structure

    Sub Main()
        ' parent of the current folder, as Form1_Load does
        Dim strBpath As String = Path.GetDirectoryName(CurDir())
        Dim info As New FileInfo("Util.fil")
        If Not info.Exists OrElse info.Length < 1000 Then
            ' a record of spaces read back, so every field starts blank
            FileOpen(1, "Util.fil", OpenMode.Random, , OpenShare.LockReadWrite, utln)
            FilePut(1, Space(utln), 1, True)
            FileGet(1, Utilfile0, 1)
            FileClose(1)
            Utilfile0.serialNum0 = "TRIAL"
            Utilfile0.CompanyNum0 = "1"
            Utilfile0.Bname10 = "Main Company"
            Utilfile0.Bpath10 = strBpath & "\Company1\"
            makeCompany(Utilfile0.Bpath10)
        Else
            FileOpen(1, "Util.fil", OpenMode.Random, OpenAccess.Default, OpenShare.LockRead, utln)
            FileGet(1, Utilfile0, 1)
            FileClose(1)
            If Len(Trim(Utilfile0.Bname20)) < 1 Then
                Utilfile0.Bname20 = "Company 2"
                Utilfile0.Bpath20 = strBpath & "\Company2\"
                makeCompany(Utilfile0.Bpath20)
            ElseIf Len(Trim(Utilfile0.Bname30)) < 1 Then
                Utilfile0.Bname30 = "Company 3"
                Utilfile0.Bpath30 = strBpath & "\Company3\"
                makeCompany(Utilfile0.Bpath30)
            ElseIf Len(Trim(Utilfile0.Bname40)) < 1 Then
                Utilfile0.Bname40 = "Company 4"
                Utilfile0.Bpath40 = strBpath & "\Company4\"
                makeCompany(Utilfile0.Bpath40)
            ElseIf Len(Trim(Utilfile0.Bname50)) < 1 Then
                Utilfile0.Bname50 = "Company 5"
                Utilfile0.Bpath50 = strBpath & "\Company5\"
                makeCompany(Utilfile0.Bpath50)
            ElseIf Len(Trim(Utilfile0.Bname60)) < 1 Then
                Utilfile0.Bname60 = "Company 6"
                Utilfile0.Bpath60 = strBpath & "\Company6\"
                makeCompany(Utilfile0.Bpath60)
            ElseIf Len(Trim(Utilfile0.Bname70)) < 1 Then
                Utilfile0.Bname70 = "Company 7"
                Utilfile0.Bpath70 = strBpath & "\Company7\"
                makeCompany(Utilfile0.Bpath70)
            ElseIf Len(Trim(Utilfile0.Bname80)) < 1 Then
                Utilfile0.Bname80 = "Company 8"
                Utilfile0.Bpath80 = strBpath & "\Company8\"
                makeCompany(Utilfile0.Bpath80)
            ElseIf Len(Trim(Utilfile0.Bname90)) < 1 Then
                Utilfile0.Bname90 = "Company 9"
                Utilfile0.Bpath90 = strBpath & "\Company9\"
                makeCompany(Utilfile0.Bpath90)
            ElseIf Len(Trim(Utilfile0.Bname100)) < 1 Then
                Utilfile0.Bname100 = "Company 10"
                Utilfile0.Bpath100 = strBpath & "\Company10\"
                makeCompany(Utilfile0.Bpath100)
            Else
                'all ten companies taken
                Exit Sub
            End If
        End If
        FileOpen(1, "Util.fil", OpenMode.Random, , OpenShare.LockReadWrite, utln)
        FilePut(1, Utilfile0, 1)
        FileClose(1)
    End Sub

    ' company folder with an empty catnames.fil (what LoadNetPath looks for) and the shared setup
    ' files that the menu copies and reads, MuSetup.fil and AllSetup.fil, one record of spaces each
    Sub makeCompany(ByVal pathnew As String)
        Directory.CreateDirectory(pathnew)
        If Not File.Exists(pathnew & "catnames.fil") Then File.Create(pathnew & "catnames.fil").Close()
        If Not File.Exists(pathnew & "MuSetup.fil") Then File.WriteAllText(pathnew & "MuSetup.fil", Space(compsetupln))
        If Not File.Exists(pathnew & "AllSetup.fil") Then File.WriteAllText(pathnew & "AllSetup.fil", Space(SUln))
    End Sub
End Module
