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
