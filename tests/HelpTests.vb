''' <summary>
''' Starts the program and asks for help with F1 on the main form and with the help button of five
''' other forms. Each request ends in a dialog, and the page is cut from its text after "HELP FILES
''' COULD NOT LOAD " (26 characters). The six paths must match the expected pages under w.Bin's help
''' folder, in order. Each page must also exist in the test output's help folder and contain an
''' &lt;h1&gt; heading.
''' </summary>
Public Class HelpTests
    <Fact>
    Public Sub EveryHelpPageAskedForLiesInTheOutputHelpFolder()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 Fire(f, "KeyDown", New KeyEventArgs(Keys.F1))
                 Fire(App.Form2.HelpBut, "Click")
                 Fire(App.unlockForm.HelpBut, "Click")
                 Fire(App.orderForm.HelpBut, "Click")
                 Fire(App.EmailForm.helpBut, "Click")
                 Fire(App.BackForm.helpBut, "Click")
                 Dim asked = Seen.Select(Function(s) s.Substring(s.IndexOf("HELP FILES COULD NOT LOAD ") + 26)).ToList()
                 Dim pages = {"menu.htm", "menu.htm", "menunloc.htm", "purchase.htm", "email.htm", "mainback.htm"}
                 Assert.Equal(pages.Select(Function(p) w.Bin & "\help\" & p), asked)
                 Dim output As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "help") & "/"
                 For Each p In pages
                     Assert.Contains("<h1>", File.ReadAllText(output & p))
                 Next
             End Sub)
    End Sub
End Class
