Public Class EmailTests
    <Fact>
    Public Sub VendorEmailCarriesSerialAndUnlockCode()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 Dim subject As String = "", body As String = "", sendTo As String = ""
                 ' This runs while the email form is shown. It records the filled-in fields,
                 ' changes the subject and presses the button named "Default".
                 Answers.Enqueue(New Action(Of Form)(Sub(m)
                                                         subject = App.EmailForm.SubjectTxt.Text
                                                         body = App.EmailForm.MessageTxt.Text
                                                         sendTo = App.EmailForm.ToTxt.Text
                                                         ' A subject with spaces and an ampersand shows the
                                                         ' encoding: "Tea & cake" becomes Tea%20%26%20cake in
                                                         ' the mailto address.
                                                         App.EmailForm.SubjectTxt.Text = "Tea & cake"
                                                         Press(m, "Default")
                                                     End Sub))
                 Fire(f.EmailBWBut, "Click")
                 ' the default mail program is asked for an encoded mailto: address (it cannot start here)
                 Assert.Contains(Seen, Function(x) x.StartsWith("mainmenu: PROGRAM FILE COULD NOT LOAD mailto:info@vendor.example?subject=Tea%20%26%20cake&body=") AndAlso x.Contains("%0D%0A%20Serial%20No.%20%3D%20TRIAL"))
                 Dim code As String = ""
                 ' code is filled by PUP from "TRI" and is then used to build the expected unlock
                 ' line.
                 PUP("TRI", code, 2)
                 Assert.Equal("Mail From ", subject)
                 Assert.Equal("info@vendor.example", sendTo)
                 Assert.Contains("Serial No. = TRIAL", body)
                 Assert.Contains("Unlock Code = V" & ver & "I--" & code & "-00-D" & d & " : ", body)
                 Assert.False(f.SendPanel.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub ContactsListUsersContactFilesAndFixedEntries()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 LOADuser(memoPath & "UserName6.fil", 0, 4, Userln)
                 User0(2).username0 = "Bob Seller" : User0(2).userEmail0 = "bob@shop.example"
                 saveNoPath(memoPath & "UserName6.fil", 0, 2, 4, Userln)
                 loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                 pinSetup0.EmailSMTP0 = "mail.shop.example" : pinSetup0.EmailAdd0 = "me@shop.example"
                 saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                 ' made records whether this test created /contacts, so the cleanup removes the
                 ' folder only in that case.
                 Dim made As Boolean = Not Directory.Exists("/contacts")
                 Directory.CreateDirectory("/contacts")
                 ' Random names beginning with "Zed" keep these files apart from any contacts
                 ' already in the folder.
                 Dim names = Enumerable.Range(0, 3).Select(Function(x) "Zed" & Guid.NewGuid().ToString("N").Substring(0, 6)).ToArray()
                 For Each n In names
                     File.WriteAllText("/contacts/" & n & ".contact", "")
                 Next
                 ' in the folder's own order, the contact with no address comes after the one with a preferred one
                 Dim listed = New DirectoryInfo("/contacts").GetFiles().Select(Function(x) x.Name).ToList()
                 ' Only the first two names are sorted, by their position in the folder listing.
                 ' names(0) comes first and gets the preferred address, names(1) follows with no
                 ' address, and names(2) is left as it was.
                 Array.Sort(names, 0, 2, Comparer(Of String).Create(Function(a, b) listed.IndexOf(a & ".contact").CompareTo(listed.IndexOf(b & ".contact"))))
                 Dim name As String = names(0), bare As String = names(1), lone As String = names(2)
                 Dim card As String = "/contacts/" & name & ".contact"
                 ' This contact has a name but no address, which is checked below as 50 spaces
                 ' after the dash.
                 File.WriteAllText("/contacts/" & bare & ".contact", "<c:contact><c:NameCollection><c:Name c:ElementID=""1""><c:FormattedName>" & bare & "</c:FormattedName></c:Name></c:NameCollection></c:contact>")
                 ' This contact has a single "Other" address, so that is the address listed.
                 File.WriteAllText("/contacts/" & lone & ".contact", "<c:contact><c:EmailAddressCollection><c:EmailAddress c:ElementID=""1""><c:Type>Other</c:Type><c:Address>" & lone & "@x.example</c:Address></c:EmailAddress>" &
                     "</c:EmailAddressCollection><c:NameCollection><c:Name c:ElementID=""2""><c:FormattedName>" & lone & "</c:FormattedName></c:Name></c:NameCollection></c:contact>")
                 ' This card has an Other address first and a Preferred one second, and the list
                 ' must show the Preferred one. The escaped &amp; in the name is listed as "&".
                 File.WriteAllText(card, "<c:contact xmlns:c=""http://schemas.microsoft.com/Contact""><c:EmailAddressCollection>" &
                     "<c:EmailAddress c:ElementID=""1""><c:Type>Other</c:Type><c:Address>old@x.example</c:Address></c:EmailAddress>" &
                     "<c:EmailAddress c:ElementID=""2""><c:Type>Preferred</c:Type><c:Address>" & name & "@x.example</c:Address></c:EmailAddress>" &
                     "</c:EmailAddressCollection><c:NameCollection><c:Name c:ElementID=""3""><c:FormattedName>" & name & " &amp; Co</c:FormattedName></c:Name></c:NameCollection></c:contact>")
                 Dim items, edited, off As New List(Of String), picked As String = "", user As String = ""
                 ' The first form records the list, picks the contact to read its To address, then
                 ' picks Bob Seller. Pressing the edit button then uses the next two answers as
                 ' the new name and the new address.
                 Answers.Enqueue(New Action(Of Form)(Sub(m)
                                                         Dim c = App.EmailForm.toBoxcombo
                                                         items = c.Items.Cast(Of Object).Select(Function(x) x.ToString()).ToList()
                                                         c.SelectedIndex = items.FindIndex(Function(x) x.Contains(UCase(name)))
                                                         picked = App.EmailForm.ToTxt.Text
                                                         c.SelectedIndex = items.FindIndex(Function(x) x.StartsWith("BOB SELLER"))
                                                         user = App.EmailForm.ToTxt.Text
                                                         Fire(App.EmailForm.editUserBut, "Click")
                                                     End Sub))
                 Answers.Enqueue("Bob Buyer")
                 Answers.Enqueue("bob@buy.example")
                 ' This runs on the next form shown after the edit. It records the edited list and
                 ' edits Bob Buyer twice, using the three answers queued after it, and then turns
                 ' the contact files off.
                 Answers.Enqueue(New Action(Of Form)(Sub(m)
                                                         Dim c = App.EmailForm.toBoxcombo
                                                         edited = c.Items.Cast(Of Object).Select(Function(x) x.ToString()).ToList()
                                                         ' Cancel on the name box, then a new name and Cancel on the email box
                                                         For Each pass In {1, 2}
                                                             ' The index is found again from the current items on
                                                             ' each pass, so a list changed by the first edit is
                                                             ' searched as it now is.
                                                             c.SelectedIndex = c.Items.Cast(Of Object).ToList().FindIndex(Function(x) x.ToString().StartsWith("BOB BUYER"))
                                                             Fire(App.EmailForm.editUserBut, "Click")
                                                         Next
                                                         ' Picking the "Don't List" entry rebuilds the list
                                                         ' without the contact files, and off records the
                                                         ' result.
                                                         c.SelectedIndex = edited.FindIndex(Function(x) x.StartsWith("* Don't List"))
                                                         off = c.Items.Cast(Of Object).Select(Function(x) x.ToString()).ToList()
                                                         c.DroppedDown = False
                                                         Press(m, "Cancel")
                                                     End Sub))
                 ' Pass 1 answers Cancel to the name prompt. Pass 2 gives "Bob Byer" and then
                 ' Cancel at the email prompt. The checks below show the new name kept with the
                 ' address from the first edit.
                 Answers.Enqueue("Cancel") : Answers.Enqueue("Bob Byer") : Answers.Enqueue("Cancel")
                 Try
                     Fire(f.emailbut, "Click")
                 Finally
                     For Each n In names
                         File.Delete("/contacts/" & n & ".contact")
                     Next
                     ' The folder is deleted only if this test made it and it is now empty.
                     If made AndAlso Directory.GetFiles("/contacts").Length = 0 Then Directory.Delete("/contacts")
                 End Try
                 Assert.Equal(UCase(name) & "@X.EXAMPLE", picked)
                 Assert.Equal("bob@shop.example", user)
                 Assert.Contains(items, Function(x) x.StartsWith(UCase(name) & " & CO - " & UCase(name) & "@X.EXAMPLE"))
                 Assert.Contains(items, Function(x) x.StartsWith(UCase(bare) & " - " & Space(50)))
                 Assert.Contains(items, Function(x) x.StartsWith(UCase(lone) & " - " & UCase(lone) & "@X.EXAMPLE"))
                 Assert.Contains(items, Function(x) x.StartsWith("* HELP DESK * - Info@vendor.example"))
                 Assert.Contains(items, Function(x) x.StartsWith("* Don't List Windows Email Contacts *"))
                 Assert.Contains(items, Function(x) x.StartsWith("* ReFresh Contacts List"))
                 Assert.Contains(edited, Function(x) x.StartsWith("BOB BUYER - Bob@buy.Example"))
                 LOADuser(memoPath & "UserName6.fil", 0, 4, Userln)
                 Assert.Equal("Bob Byer", Trim(User0(2).username0))
                 Assert.Equal("Bob@buy.Example", Trim(User0(2).userEmail0))
                 ' The "Don't List" entry turns the contact files off (a blank setting counts as on) and keeps it.
                 Assert.Contains(off, Function(x) x.StartsWith("* List Contacts Windows Email Contacts *"))
                 Assert.DoesNotContain(off, Function(x) x.Contains(UCase(name)))
                 loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                 ' Turning the list off saves GetContacts0 as "0".
                 Assert.Equal("0", pinSetup0.GetContacts0)
             End Sub)
    End Sub

    <Fact>
    Public Sub SendFromTheEmailFormReachesTheSmtpServer()
        OnUI(Sub()
                 ' The mailbox of the local SMTP server; MAINMENU_MBOX overrides the default file.
                 Dim mbox As String = If(Environment.GetEnvironmentVariable("MAINMENU_MBOX"), "/tmp/mainmenu-mail.mbox")
                 Dim w As New World()
                 Dim f = w.Start()
                 loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                 ' Plain SMTP on port 25 of this machine, with SSL off.
                 pinSetup0.EmailSMTP0 = "127.0.0.1" : pinSetup0.port0 = "25" : pinSetup0.SSL0 = "0"
                 pinSetup0.smtpUser0 = "me" : pinSetup0.EmailAdd0 = "me@shop.example"
                 saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                 ' The tick count makes the subject unique, so Mail finds this run's message
                 ' rather than one left earlier in the mailbox.
                 Dim tag As String = "T" & Now.Ticks
                 Dim attach As String = w.Bin & "/pricelist" & tag & ".txt"
                 File.WriteAllText(attach, "prices")
                 Answers.Enqueue(New Action(Of Form)(Sub(m)
                                                         Dim e = App.EmailForm
                                                         e.ToTxt.Text = "you@shop.example"
                                                         ' "Pricce" is misspelled so that the spell check
                                                         ' stops on it. The next answer changes it, which is
                                                         ' why the sent subject reads "Price list".
                                                         e.SubjectTxt.Text = "Pricce list " & tag
                                                         e.MessageTxt.Text = "Please find the list attached"
                                                         ' The copy box makes a second message to the sender,
                                                         ' which is checked below as the "(COPY)" mail.
                                                         Fire(e.copyCk, "Click")
                                                         Fire(e.ReadreceiptCk, "Click")
                                                         ' The file is added as a drop whose DataObject holds
                                                         ' its path in FileDrop format.
                                                         Fire(e.Attachlst, "DragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {attach}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
                                                         ' Pressed after this answer returns, so that the harness answers the spell check.
                                                         Press(m, "Send Message")
                                                     End Sub))
                 ' This answers the spell-check dialog: its text box holds the word, which is
                 ' replaced with "Price" before Change is pressed.
                 Answers.Enqueue(New Action(Of Form)(Sub(s)
                                                         Controls(s).OfType(Of TextBox).First().Text = "Price"
                                                         Press(s, "Change")
                                                     End Sub))
                 Fire(f.emailbut, "Click")
                 ' WaitFor polls because the mail may arrive after Click returns. The copy's
                 ' subject has the form "(COPY) To:address / subject".
                 Assert.True(WaitFor(Function() mailSent AndAlso Mail(mbox, "(COPY) To:you@shop.example / Price list " & tag) <> ""))
                 Dim sent As String = Mail(mbox, "Subject: Price list " & tag)
                 ' "Spelling Check" is the spell-check dialog's title, which shows that the dialog
                 ' appeared.
                 Assert.Contains("Spelling Check", Seen)
                 Assert.Contains("To: you@shop.example", sent)
                 Assert.Contains("Disposition-Notification-To: me@shop.example", sent)
                 ' The HTML body must come after the first MIME boundary line, so the message is
                 ' multipart with the body in its own part.
                 Assert.True(sent.IndexOf("<html>Please find the list attached </html>") > sent.IndexOf(vbLf & "--"))
                 Assert.Contains("filename=pricelist" & tag & ".txt", sent)
                 Dim copy As String = Mail(mbox, "(COPY) To:you@shop.example / Price list " & tag)
                 ' The copy is addressed to the sender's own address from the settings.
                 Assert.Contains("To: me@shop.example", copy)
                 Assert.Contains("filename=pricelist" & tag & ".txt", copy)
             End Sub)
    End Sub

    ''' <summary>The message holding text, from the server's mailbox (a Maildir folder or one file).</summary>
    Private Shared Function Mail(mbox As String, text As String) As String
        ' mbox may be a Maildir folder, searched with all its subfolders, or a single file. The
        ' first file containing the text is returned whole. When none does, the result is Nothing,
        ' and in VB Nothing <> "" is False, which the wait above relies on.
        Dim files = If(Directory.Exists(mbox), Directory.GetFiles(mbox, "*", SearchOption.AllDirectories), {mbox})
        Return files.Where(AddressOf File.Exists).Select(AddressOf File.ReadAllText).FirstOrDefault(Function(m) m.Contains(text))
    End Function
End Class
