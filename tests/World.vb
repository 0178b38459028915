''' <summary>
''' A program folder (bin) with Util.fil and one or two companies beside it, made for a test, with
''' the program's globals and default forms set back to a first start.
''' </summary>
Public Class World
    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "mmt-" & Guid.NewGuid().ToString("N").Substring(0, 8))
    Public ReadOnly Bin As String = Root & "/bin"
    Public ReadOnly Company1 As String = Root & "\A" & Guid.NewGuid().ToString("N").Substring(0, 8) & "\"
    Public ReadOnly Company2 As String = Root & "\B" & Guid.NewGuid().ToString("N").Substring(0, 8) & "\"

    Public Sub New(Optional companies As Integer = 1, Optional serial As String = "TRIAL")
        Reset()
        Answers.Clear() : Seen.Clear()
        Directory.CreateDirectory(Bin)
        ChDir(Bin)
        NetPath = "" : memoPath = ""
        Blank("Util.fil", utln)
        loadNoPath("Util.fil", 0, 1, 2, utln)
        Utilfile0.serialNum0 = serial
        Utilfile0.ComputerNum0 = "1"
        Utilfile0.CompanyNum0 = "1"
        Utilfile0.memoCompanyNum0 = "1"
        Utilfile0.Bname10 = "Main Company"
        Utilfile0.Bpath10 = Company1
        MakeCompany(Company1)
        If companies > 1 Then
            Utilfile0.Bname20 = "Second Company"
            Utilfile0.Bpath20 = Company2
            MakeCompany(Company2)
        End If
        saveNoPath("Util.fil", 0, 1, 2, utln)
        computer = "1"
        NetPath = Company1
    End Sub

    ''' <summary>Company data: catnames.fil, and blank setup records with the A4 page set.</summary>
    Private Sub MakeCompany(folder As String)
        Directory.CreateDirectory(folder)
        File.WriteAllText(folder & "catnames.fil", "")
        NetPath = folder
        Blank(folder & "AllSetup.fil", SUln)
        Blank(folder & "pinSetup1.fil", pinsetupln)
        Blank(folder & "MuSetup1.fil", compsetupln)
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        AllSetup0.checkA4Page0 = "1"
        saveone("AllSetup.fil", 0, 1, 6, SUln)
    End Sub

    ''' <summary>The program's default forms and globals as a new run of the program has them.</summary>
    Private Sub Reset()
        App.Form1 = Nothing : App.Form2 = Nothing : App.BackForm = Nothing : App.EmailForm = Nothing
        App.memoForm = Nothing : App.orderForm = Nothing : App.unlockForm = Nothing
        App.PasswordForm = Nothing : App.docmanform = Nothing
        loadpro = 0 : loadheadfile = 0 : showdaysleft = 0 : skiptag = 0 : CheckExit = 0
        backstart = 0 : doneback = 0 : password = 0 : chekCnt = 0 : J = 0 : d = ""
        emailordertag = 0 : Emailanytag = 0 : message1 = "" : contact = 0 : usernum = 0 : alarmshown = ""
        pinSetup0 = Nothing : CompSetup0 = Nothing
    End Sub

    ''' <summary>A record of spaces, as the suite's programs leave a new setup file.</summary>
    Public Shared Sub Blank(file As String, length As Integer)
        IO.File.WriteAllText(file, New String(" "c, length))
    End Sub

    ''' <summary>A program file of the suite in bin: a script that writes its name to started.txt.</summary>
    Public Sub Program(name As String)
        File.WriteAllText(Bin & "/" & name, "#!/bin/sh" & vbLf & "echo " & name & " >> " & Bin & "/started.txt" & vbLf)
        Shell("chmod +x " & Bin & "/" & name, AppWinStyle.Hide, True)
    End Sub

    Public Function Started() As String
        WaitFor(Function() File.Exists(Bin & "/started.txt"), 5)
        Return If(File.Exists(Bin & "/started.txt"), File.ReadAllText(Bin & "/started.txt"), "")
    End Function

    ''' <summary>Starts the menu as the program does: Form1's Load and first showing.</summary>
    Public Function Start() As Form1
        App.Form1.Show()
        Application.DoEvents()
        Return App.Form1
    End Function

    ''' <summary>Starts the program again in the same folder, as a new run does.</summary>
    Public Function Restart() As Form1
        Reset()
        ChDir(Bin)
        Return Start()
    End Function
End Class
