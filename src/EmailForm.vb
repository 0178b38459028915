' Drives a WinForms email composer whose public Host, From, To, Subject, Message, HTMLMessage and
' Attachments fields are loaded into the controls each time the form becomes visible. There are
' three ways out. SendMessageBut copies the edited text back into those fields and closes with
' DialogResult OK. The Outlook button builds HTML and passes it to SendOutlookEmail, which drives
' Outlook over COM automation. The default button opens a mailto: link. SendSMTPEmail is a shared
' function that queues the message on SmtpClient.SendAsync and reports the result in
' SendCompletedCallback, and getcontacts fills the To combo from user records and .contact files.
Imports System.Net.Mail
Imports System.IO
Imports C1.Win.C1Spell
Public Class EmailForm

    ''' <summary>
    ''' Highest used index in contactaray0. It stays zero until getcontacts first runs, which sets
    ''' it to at least 3, so VisibleChanged loads the contacts only once.
    ''' </summary>
    Private contactendi As Integer
    ''' <summary>
    ''' Counts every file in the contacts directory, not just .contact files, and is used to size
    ''' contactaray0.
    ''' </summary>
    Private contactcount As Integer
    ''' <summary>
    ''' Set by getcontacts. editUserBut uses it to open the folder or to build a .contact file path.
    ''' </summary>
    Private contactsPath As String
    Private contactfilenam As String
    ''' <summary>
    ''' Elements 1 and 2 are one-shot flags, so each hint message box from FromTxt and PassWordBox
    ''' appears once per form instance.
    ''' </summary>
    Private tagm(2) As Integer
    ''' <summary>
    ''' Indexed by the number at the end of each toBoxcombo item. Indexes 1 to 3 belong to the
    ''' command entries, and user and file contacts follow from 4.
    ''' </summary>
    Public contactaray0() As contactrec
    ''' <summary>
    ''' The caller fills these before showing the form. SendMessageBut writes Host, Message, From,
    ''' To and Subject back from the text boxes.
    ''' </summary>
    Public Host, From, [To], Subject, Message, HTMLMessage As String
    ''' <summary>
    ''' Mirrors the Attachlst items. It stays Nothing until the caller sets it or the user first
    ''' adds or removes an attachment.
    ''' </summary>
    Public Attachments() As String
    ''' <summary>
    ''' A WebBrowser is created on every show and disposed on every hide, so at most one preview
    ''' exists at a time.
    ''' </summary>
    Private HTMLRendererObj As WebBrowser = Nothing


    Private Sub EmailForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A blank GetContacts0 becomes "1", so Windows contacts are listed by default.
        If Trim(pinSetup0.GetContacts0) = "" Then pinSetup0.GetContacts0 = "1"

        ' The drop hint stays up until a file is attached or docbut is clicked.
        DropLabel.Visible = True
    End Sub


    Private Sub EmailForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Me.Text = CurDir() & "\" & "BW Main Menu"
        ' Hiding removes and disposes the preview, and the next show builds a new one from the
        ' current HTMLMessage.
        If Me.Visible = False Then
            If HTMLRendererObj IsNot Nothing Then
                Me.Controls.Remove(HTMLRendererObj)
                HTMLRendererObj.Dispose()
                HTMLRendererObj = Nothing
            End If
            Exit Sub
        End If
        Me.Height = 615
        Me.Width = 731


        ' The setup file is reread on each show, so the checkboxes match what ReadreceiptCk_Click
        ' and copyCk_Click last saved.
        loadone("MuSetup" & computer & ".fil", 0, 1, 7, compsetupln)

        ' Val returns 0 for a blank or non-numeric field, so those values leave the box unchecked.
        If Val(CompSetup0.mailReadReceipt0) = 0 Then
            ReadreceiptCk.Checked = False
        Else
            ReadreceiptCk.Checked = True


        End If

        If Val(CompSetup0.copyemail0) = 0 Then copyCk.Checked = False Else copyCk.Checked = True
        Me.SetTopLevel(True)
        FromTxt.Text = From
        ToTxt.Text = [To]
        HostnameTxt.Text = Host
        SubjectTxt.Text = Subject
        MessageTxt.Text = Message
        ' The browser is display-only: navigation, drops, the context menu, shortcuts and script
        ' error dialogs are all turned off.
        HTMLRendererObj = New WebBrowser
        HTMLRendererObj.AllowNavigation = False
        HTMLRendererObj.AllowWebBrowserDrop = False
        HTMLRendererObj.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right
        HTMLRendererObj.IsWebBrowserContextMenuEnabled = False
        HTMLRendererObj.Location = New System.Drawing.Point(10, 230)
        HTMLRendererObj.Name = "HTMLRendererObj"
        HTMLRendererObj.ScriptErrorsSuppressed = True
        HTMLRendererObj.Size = New System.Drawing.Size(700, 300)
        HTMLRendererObj.TabIndex = 19
        HTMLRendererObj.WebBrowserShortcutsEnabled = False

        ' Assigning DocumentText renders the HTML string directly, without writing a file.
        HTMLRendererObj.DocumentText = HTMLMessage


        Me.Controls.Add(HTMLRendererObj)

        Attachlst.Items.Clear()
        If Attachments IsNot Nothing Then Attachlst.Items.AddRange(Attachments)
        ' Without HTML, MessageTxt is stretched to the bottom of the preview area. For example,
        ' with the browser at Top 230 and Height 300 and MessageTxt at Top 100, the height becomes
        ' 230 - 100 + 300 = 430. With HTML it shrinks to 81 so the preview shows.
        If Trim(HTMLMessage) = "" Then
            MessageTxt.Height = HTMLRendererObj.Top - MessageTxt.Top + HTMLRendererObj.Height
        Else
            MessageTxt.Height = 81
        End If
        Me.BringToFront()
        Me.Refresh()
        Me.Show()
        ' Prompts for setup when the host or sender is blank, unless emailordertag is nonzero.
        ' DoEvents lets the form paint before the modal box appears.
        If Trim(HostnameTxt.Text) = "" Or Trim(FromTxt.Text) = "" Then
            If emailordertag = 0 Then

                Application.DoEvents()
                MsgBox("Please Enter your [SMTP address] and your [Email address]." & Chr(13) & "Then click [Save] button " & Chr(13) & "For More Help Press the [?] at the top right of screen", MsgBoxStyle.Exclamation, "Email Setup")
                HostnameTxt.Select()

            End If
        End If
        ' Contacts are loaded only while contactendi is still 0, that is, on the first show.
        If contactendi = 0 Then getcontacts()


    End Sub

    ''' <summary>
    ''' Contact slot with fixed-length string fields. ToString returns name0.
    ''' </summary>
    Public Structure contactrec
        <VBFixedString(5)> Public number0 As String
        <VBFixedString(30)> Public name0 As String
        <VBFixedString(50)> Public email0 As String
        <VBFixedString(2)> Public UserNum0 As String
        Public Overrides Function ToString() As String
            Return name0
        End Function
    End Structure

    ''' <summary>
    ''' InitializationFailed is returned only when the Outlook COM object cannot be created. Every
    ''' later failure returns OtherError.
    ''' </summary>
    Public Enum EmailModError
        None
        InitializationFailed
        OtherError
    End Enum

    ''' <summary>
    ''' Sends an email message with one or more attachments via Outlook 2003
    ''' </summary>
    ''' <param name="SendTo">Email address of recipient</param>
    ''' <param name="Subject">Email Subject line</param>
    ''' <param name="FileAttachments">One or more local files to be included as attachments</param>
    ''' <returns>EmailModError enumeration value</returns>
    ''' <remarks>If Outlook has not been used before there will be SECURITY WARNINGS that
    ''' force a user click in order to access. Therefore this has somewhat limited usefulness</remarks>
    Public Shared Function SendOutlookEmail( _
          ByVal HTMLMessage As String, _
          ByVal SendTo As String, _
          ByVal Subject As String, _
          ByVal ParamArray FileAttachments() As String) _
          As EmailModError

        ' hadError carries a failure out of the Try block so the function can return its code
        ' after End Try.
        Dim hadError As Boolean = False
        Dim oApp As Object = Nothing ' Outlook.Application
        Dim addrtext, bcc As String

        ' try to create and register Outlook instance
        Try
            ' A missing Outlook registration throws, and the function returns InitializationFailed.
            oApp = CreateObject("Outlook.Application")
        Catch ex As Exception
            hadError = True
        End Try
        If hadError Then
            Return EmailModError.InitializationFailed
        End If

        addrtext = ""
        bcc = ""
        I = SendTo.IndexOf(",")
        If I > 0 Then
            addrtext = SendTo.Substring(0, I)
            bcc = Trim(SendTo.Substring(I + 1))
            bcc = Replace(bcc, ",", "; ")
        Else
            addrtext = SendTo
        End If
        ' we have an Outlook instance. Now send email via that
        Return DoSendOutlookEmail(oApp, HTMLMessage, addrtext, bcc, Subject, _
            FileAttachments)

    End Function

    ''' <summary>
    ''' Uses the late-bound Outlook application to get the MAPI namespace and log on. It then builds
    ''' a mail item with recipients and attachments, saves it, sets the HTML body and displays it,
    ''' leaving the user to press Send. A failure at logon or anywhere in the item setup returns
    ''' OtherError.
    ''' </summary>
    Private Shared Function DoSendOutlookEmail( _
          ByVal oApp As Object, _
          ByVal HTMLMessage As String, _
          ByVal SendTo As String, _
          ByVal bcc As String, _
          ByVal Subject As String, _
          ByVal ParamArray FileAttachments() As String) _
          As EmailModError

        Dim hadError As Boolean = False

        ' get Namespace & Folder references
        Dim oNS As Microsoft.Office.Interop.Outlook._NameSpace = _
            oApp.GetNamespace("MAPI")

        ' Outlook should already have been opened so this is incase it was closed and we need to replace all the outlook stuff
        Try
            ' The arguments are Profile, Password, ShowDialog and NewSession, so no profile is
            ' named and Outlook may show its profile dialog.
            oNS.Logon(Nothing, Nothing, True, True)
        Catch ex As Exception
            hadError = True
        End Try
        If hadError Then
            Return EmailModError.OtherError
        End If


        ' Send folder references

        Dim ofldrOutboxFolder As Microsoft.Office.Interop.Outlook.MAPIFolder = _
            oNS.GetDefaultFolder(Microsoft.Office.Interop.Outlook. _
            OlDefaultFolders.olFolderOutbox)

        ' This folder is assigned to SaveSentMessageFolder, so the sent copy is filed in Sent
        ' Mail.
        Dim ofldrSentMailFolder As Microsoft.Office.Interop.Outlook.MAPIFolder = _
            oNS.GetDefaultFolder(Microsoft.Office.Interop.Outlook. _
            OlDefaultFolders.olFolderSentMail)

        ' create a new mailitem and access its Attachments
        Dim oMsg As Microsoft.Office.Interop.Outlook._MailItem = _
            oApp.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem)

        Dim oAttach As Microsoft.Office.Interop.Outlook.Attachments = _
            oMsg.Attachments

        ' set properties using helper function
        Try


            ' Rub is overwritten before each step with a label naming the field being set.
            Rub = " Send [To] Email Address "
            oMsg.To = SendTo
            If Trim(bcc) <> "" Then
                Rub = " Send [bcc] Email Address "
                oMsg.BCC = bcc

            End If
            oMsg.Subject = Subject

            ' add attachments if specified
            If FileAttachments IsNot Nothing Then
                Dim i As Integer
                For i = 0 To FileAttachments.Length - 1
                    ' Each path is attached with the default Source type, position and display
                    ' name, passed as Type.Missing.
                    oAttach.Add( _
                        FileAttachments(i), Type.Missing, Type.Missing, Type.Missing)
                Next
            End If
            ' do this stuff to force the Email to appear in Sent
            oMsg.Close(Microsoft.Office.Interop.Outlook.OlInspectorClose.olSave)

            ' The HTML body is set after the close-with-save and is then saved again, so the
            ' stored item carries the body.
            oMsg.HTMLBody = HTMLMessage
            oMsg.Save()

            oMsg.SaveSentMessageFolder = ofldrSentMailFolder

            ' The message is opened in an Outlook window rather than sent by code. Logoff then
            ' ends the session opened above.
            oMsg.Display()
            oNS.Logoff()
        Catch ex As Exception

            hadError = True
        End Try

        If hadError Then
            Return EmailModError.OtherError
        End If

        ' clean up allocations
        oAttach = Nothing
        ' The local references are cleared only on the success path. The error returns above skip
        ' this step.
        oMsg = Nothing
        ofldrOutboxFolder = Nothing
        oNS = Nothing
        oApp = Nothing

        Return EmailModError.None

    End Function

    ''' <summary>
    ''' Runs when SendAsync finishes. On error it shows the exception and sets redone to 1, or to 0
    ''' if the user presses Cancel. SendSMTPEmail passes Nothing as the state, so token is empty and
    ''' the text starts with "1-".
    ''' </summary>
    Private Shared Sub SendCompletedCallback(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' Get the unique identifier for this asynchronous operation.
        Dim token As String = CType(e.UserState, String)

        If Not (e.Error Is Nothing) Then

            redone = 1
            If MsgBox("1-" & token & e.Error.ToString _
                & vbCr & vbCr & "PLEASE RETRY IN WHILE OR CHECK WEB CONNECTION" & vbCr & "PRESS OK TO RESEND", MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then

                redone = 0
            End If
        Else

        End If
        ' Set on both success and failure, so it marks that the send has finished. redone tells
        ' the two cases apart.
        mailSent = True

    End Sub

    ''' <summary>
    ''' Sends an email and optional attachments
    ''' </summary>
    ''' <param name="HostSMTP">Name or IP address of your SMTP email server</param>
    ''' <param name="SendTo">Email address of TO recipient</param>
    ''' <param name="Subject">Email Subject line</param>
    ''' <param name="SMTPAttachments">Optional, zero or more local file names to attach</param>
    ''' <returns>EmailModError enumeration value</returns>
    Public Shared Function SendSMTPEmail( _
          ByVal HostSMTP As String, _
          ByVal HTMLMessage As String, _
          ByVal SendFrom As String, _
          ByVal SendTo As String, _
          ByVal BccAddress As String, _
          ByVal Subject As String, _
          ByVal ParamArray SMTPAttachments() As String) _
          As EmailModError

        Dim hadError As Boolean = False

        ' The host comes from the argument. The port is overridden further down when one is
        ' configured.
        Dim client As New SmtpClient(HostSMTP)

        Try
            ' Rub is updated before each step, so after an exception it names the last step
            ' reached.
            Rub = " SMTP Address (EG.. mail.bigpond.com.au )"
            ' A non-blank user name means explicit credentials, plus SSL when SSL0 is "1".
            ' Otherwise default credentials are used, and SSL is never turned on in that case.
            If Trim(pinSetup0.smtpUser0) <> "" Then

                client.Credentials = New System.Net.NetworkCredential _
                    (Trim(pinSetup0.smtpUser0), Trim(pinSetup0.smtpPassword0))
                If pinSetup0.SSL0 = "1" Then client.EnableSsl = True
            Else
                client.UseDefaultCredentials = True
            End If


            Dim msg As New MailMessage()
            ' set properties of the Subject, TO And From addresses
            msg.Priority = MailPriority.Normal
            Rub = " [From] Email Address (Your email address)"
            ' MailAddress accepts either a bare address or the "Name<address>" form that the
            ' FromTxt hint describes. A malformed value throws, and the function returns
            ' OtherError.
            msg.From = New MailAddress(SendFrom)
            Rub = " Send [To] Email Address "
            ' SendTo must be a single address. Any further recipients have to come in through
            ' BccAddress.
            msg.To.Add(New MailAddress(SendTo))

            Rub = " Send [bcc] Email Address "
            If Trim(BccAddress) <> "" Then
                ' MailAddressCollection.Add with a string accepts a comma-separated list, so
                ' several BCC addresses can be passed at once.
                msg.Bcc.Add(BccAddress)

            End If
            ' should do error checking if not specified
            Rub = "Disposition-Notification Error "
            ' Being Shared, this method reads the read-receipt checkbox through the default
            ' instance My.Forms.EmailForm.
            If My.Forms.EmailForm.ReadreceiptCk.Checked Then msg.Headers.Add("Disposition-Notification-To", SendFrom)
            Rub = "Subject Error "
            msg.Subject = Subject
            ' html bodies often use multi-part alt views
            ' these are optional
            Rub = "Body Error "

            Dim body As String = HTMLMessage
            msg.IsBodyHtml = True
            ' The HTML is sent as a text/html alternate view, which is where the inline image is
            ' attached further down.
            Dim plainView As AlternateView = _
                AlternateView.CreateAlternateViewFromString(body, Nothing, _
                System.Net.Mime.MediaTypeNames.Text.Html)


            ' now attach a couple of binary elements
            Dim i As Integer
            Dim lr As LinkedResource
            Dim f As FileInfo
            Dim al As New List(Of String)

            Rub = "Attachments Error "
            If SMTPAttachments IsNot Nothing Then
                For i = 0 To SMTPAttachments.Length - 1

                    ' A file named lheadpic-<computer>.jpg is embedded inline with its ContentId
                    ' set to the file name, so HTML that refers to it as "cid:lheadpic-3.jpg"
                    ' shows it when computer is "3". Every other path becomes an ordinary
                    ' attachment.
                    lr = New LinkedResource(SMTPAttachments(i))
                    f = New FileInfo(SMTPAttachments(i))
                    If f.Name <> "lheadpic-" & computer & ".jpg" Then
                        al.Add(SMTPAttachments(i))
                    Else
                        lr.ContentId = f.Name

                        lr.ContentType.Name = f.Name

                        plainView.LinkedResources.Add(lr)
                    End If

                Next i
            Else
            End If

            ' Files are attached only after the loop has sorted inline images from the rest.
            For Each File As String In al

                msg.Attachments.Add(New Attachment(File))

            Next
            ' With files attached, a Body that is not Nothing makes Mono send the HTML view as a part
            ' (with Nothing it lands before the first part). .NET leaves an empty Body out.
            If al.Count > 0 Then msg.Body = ""


            Rub = "AlternateViews Error "
            msg.AlternateViews.Add(plainView)
            ' A new client is created on each call, so each client gets exactly one handler.
            AddHandler client.SendCompleted, AddressOf SendCompletedCallback
            hadError = False
            ' mailSent is cleared before the send. SendCompletedCallback sets it back to True.
            mailSent = False
            Rub = " EMail came back "
            ' The port is set only when the stored value is positive. Otherwise the SmtpClient
            ' default applies.
            If Val(pinSetup0.port0) > 0 Then client.Port = Val(pinSetup0.port0)
            client.DeliveryMethod = System.Net.Mail.SmtpDeliveryMethod.Network


            ' SendAsync returns at once, so None means the message was queued, not delivered.
            ' Errors raised before this call return OtherError, and delivery errors show up only
            ' in SendCompletedCallback.
            client.SendAsync(msg, Nothing)

        Catch

            hadError = True
        End Try

        If hadError Then
            Return EmailModError.OtherError
        End If
        ' clean up allocations
        client = Nothing

        Return EmailModError.None
    End Function
    ''' <summary>
    ''' Spell-checks the subject, then the message unless the user cancelled the first check. It
    ''' copies the fields back and closes with OK, leaving the send to the caller.
    ''' </summary>
    Private Sub SendMessageBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendMessageBut.Click
        SaveSettingsbut.Visible = True
        HostnameTxt.Enabled = True
        ' CheckString shows the modal bad-word dialog and returns the corrected text.
        SubjectTxt.Text = C1Spell1.CheckString(SubjectTxt.Text, C1.Win.C1Spell.BadWordDialogEnum.Modal)

        If Not C1Spell1.CancelSpelling Then
            MessageTxt.Text = C1Spell1.CheckString(MessageTxt.Text, C1.Win.C1Spell.BadWordDialogEnum.Modal)
        End If
        Host = HostnameTxt.Text
        Message = MessageTxt.Text
        From = FromTxt.Text
        [To] = ToTxt.Text
        Subject = SubjectTxt.Text
        ' sync back for OnSent
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' The current directory is saved and restored because the file dialog can change it, and
    ''' CurDir feeds the form title and the Outlook image path.
    ''' </summary>
    Private Sub AttachBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttachBut.Click
        Dim orgdir As String = CurDir()
        If OpenFileDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Attachlst.Items.AddRange(OpenFileDlg.FileNames)

            ' Attachments is resized to the list count and recopied, so it always matches
            ' Attachlst. The delete and drop handlers follow the same pattern.
            ReDim Preserve Attachments(Attachlst.Items.Count - 1)
            Attachlst.Items.CopyTo(Attachments, 0)
        End If
        ChDir(orgdir)
        DropLabel.Visible = False

    End Sub

    ''' <summary>
    ''' Every close path shows SaveSettingsbut and re-enables HostnameTxt.
    ''' </summary>
    Private Sub Cancelbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancelbut.Click
        SaveSettingsbut.Visible = True
        HostnameTxt.Enabled = True
        ' Note Cancel is set as the Cancel Button on form.. we'll still get button click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Writes the host and sender, each followed by one trailing space, to the pinSetup file. It
    ''' then opens savePanel with the stored user, password, port and SSL flag, which credOkBut
    ''' saves.
    ''' </summary>
    Private Sub SaveSettingsbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettingsbut.Click

        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)

        pinSetup0.EmailSMTP0 = Trim(HostnameTxt.Text) & " "
        pinSetup0.EmailAdd0 = Trim(FromTxt.Text) & " "
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        UserNameBox.Text = Trim(pinSetup0.smtpUser0)
        PassWordBox.Text = Trim(pinSetup0.smtpPassword0)
        portBox.Text = Trim(pinSetup0.port0)
        If pinSetup0.SSL0 = "1" Then sslCk.Checked = True Else sslCk.Checked = False
        savePanel.Visible = True
        UserNameBox.Select()


    End Sub

    ''' <summary>
    ''' Uses lheadpic-&lt;computer&gt;.jpg as the header image, 650 by 165, when it exists under
    ''' NetPath, and otherwise white.jpg at 360 by 10. It turns the typed text into HTML and sends
    ''' it through SendOutlookEmail.
    ''' </summary>
    Private Sub outlookbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles outlookbut.Click
        SaveSettingsbut.Visible = True
        HostnameTxt.Enabled = True
        Dim fnam As String
        Dim path As String, filename As String
        HEAD0(0).textdata0 = "lheadpic-" & computer & ".jpg"
        HEAD0(0).width0 = "650"
        HEAD0(0).height0 = "165"
        ' When NetPath is empty this check is relative to the current directory, which matches the
        ' CurDir path chosen below.
        If Not File.Exists(NetPath & Trim(HEAD0(0).textdata0)) Then
            HEAD0(0).textdata0 = "white.jpg"
            HEAD0(0).width0 = "360"
            HEAD0(0).height0 = "10"

        End If

        filename = Trim(HEAD0(0).textdata0)
        If NetPath = "" Then
            path = CurDir() & "\"
        Else
            path = NetPath
        End If

        fnam = ""

        ' remove return <cr> from string only want <br> returns for <html>
        Rub = Trim(MessageTxt.Text)

        ' Each carriage return becomes " <BR> " and line feeds are kept, so "Hi" CR LF "Bob"
        ' becomes "Hi <BR> " LF "Bob".
        For I = 1 To Len(Rub)
            If Mid(Rub, I, 1) = Chr(13) Then
                fnam = fnam & " <BR> "
            Else
                fnam = fnam & Mid(Rub, I, 1)
            End If
        Next

        If Trim(HTMLMessage) = "" Then
            ' An empty HTML part becomes " </html>", so the body reads "<html>text<BR> </html>".
            HTMLMessage = " </html>"
        End If

        Dim tempHTMLMessage As String = HTMLMessage
        ' Every occurrence of the folder path becomes "cid:", so an image src of path &
        ' "lheadpic-3.jpg" becomes "cid:lheadpic-3.jpg".
        tempHTMLMessage = tempHTMLMessage.Replace(path, "cid:")

        Dim temp() As String

        ' temp holds the user's attachments followed by the header image as the last element. With
        ' no attachments it holds only the image.
        If Attachments Is Nothing Then
            ReDim temp(0 To 0)
            temp(0) = path & filename
        Else
            I = Attachments.Length
            ReDim temp(0 To I)
            For J = 0 To I - 1
                temp(J) = Attachments(J)
            Next
            temp(I) = path & filename

        End If

        ' On failure the form stays open with its content. On success it closes through
        ' Cancelbut_Click.
        If SendOutlookEmail("<html>" & Trim(fnam) & "<BR>" & tempHTMLMessage, ToTxt.Text, SubjectTxt.Text, temp) <> EmailModError.None Then
            MsgBox("Outlook could not take the Email", MsgBoxStyle.Critical, "EMAIL ERROR")
            Exit Sub
        End If
        ' Once Outlook has the message, the form closes with DialogResult Cancel, like the Cancel button.
        Cancelbut_Click(sender, e)


    End Sub

    ''' <summary>
    ''' Does nothing when no item is selected. Removing the last item resizes Attachments to an
    ''' empty array.
    ''' </summary>
    Private Sub delbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delbut.Click

        Dim i As Integer = Attachlst.SelectedIndex
        If i > -1 Then
            Attachlst.Items.RemoveAt(i)

            ReDim Preserve Attachments(Attachlst.Items.Count - 1)
            Attachlst.Items.CopyTo(Attachments, 0)
        End If
    End Sub

    ''' <summary>
    ''' Applies the same height rule as VisibleChanged and Paint.
    ''' </summary>
    Private Sub HTMLRendererObj_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        If Trim(HTMLMessage) = "" Then
            MessageTxt.Height = HTMLRendererObj.Top - MessageTxt.Top + HTMLRendererObj.Height
        Else
            MessageTxt.Height = 81
        End If

    End Sub


    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        Cancelbut_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Switches between a tall size (working-area height minus 40) and a height of 605. For
    ''' example, a working area 1040 high gives a height of 1000 and a Top of (1040 - 1000) / 2 - 5
    ''' = 15. Heights of 630 and 631 match neither branch and are left alone.
    ''' </summary>
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        If Me.Height < 630 Then
            Me.Height = Screen.FromControl(Me).WorkingArea.Size.Height - 40
            Me.Width = 735
            Me.Top = CInt((Screen.FromControl(Me).WorkingArea.Size.Height - Me.Height) / 2) - 5
        Else
            If Me.Height > 631 Then
                Me.Height = 605
                Me.Width = 735
                Me.Top = CInt((Screen.FromControl(Me).WorkingArea.Size.Height - Me.Height) / 2)
            Else
            End If
        End If
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("email.htm")

    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized


    End Sub
    ''' <summary>
    ''' Shows the Tag of the entered control in helpbox, through late binding on sender.
    ''' </summary>
    Private Sub HostnameTxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendMessageBut.Enter, Cancelbut.Enter, ToTxt.Enter, FromTxt.Enter, SaveSettingsbut.Enter, HostnameTxt.Enter, Attachlst.Enter, AttachBut.Enter, delbut.Enter, outlookbut.Enter, helpBut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, docbut.MouseEnter, docbut.Enter, defaultbut.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub HostnameTxt_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendMessageBut.MouseEnter, Cancelbut.MouseEnter, SubjectTxt.MouseEnter, ToTxt.MouseEnter, FromTxt.MouseEnter, MessageTxt.MouseEnter, SaveSettingsbut.MouseEnter, HostnameTxt.MouseEnter, Attachlst.MouseEnter, AttachBut.MouseEnter, delbut.MouseEnter, outlookbut.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, credOkBut.MouseEnter, PassWordBox.MouseEnter, UserNameBox.MouseEnter, ReadreceiptCk.MouseEnter, toBoxcombo.MouseEnter, editUserBut.MouseEnter, appendCk.MouseEnter, appendCk.Enter, portBox.MouseEnter, sslCk.MouseEnter, copyCk.MouseEnter

        helpbox.Text = sender.tag
    End Sub


    ''' <summary>
    ''' Recomputes the message box height on every paint, using the rule from VisibleChanged.
    ''' </summary>
    Private Sub EmailForm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        If Trim(HTMLMessage) = "" Then
            MessageTxt.Height = HTMLRendererObj.Top - MessageTxt.Top + HTMLRendererObj.Height
        Else
            MessageTxt.Height = 81
        End If

    End Sub



    ''' <summary>
    ''' Dropped files are added as paths. Dropped text is trimmed and added as a single entry.
    ''' Either way, Attachments is rebuilt from the list.
    ''' </summary>
    Private Sub Attachlst_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Attachlst.DragDrop
        Dim s As String
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then


            Dim files() As String = CType(e.Data.GetData _
            (DataFormats.FileDrop), String())
            Attachlst.Items.AddRange(files)

            ReDim Preserve Attachments(Attachlst.Items.Count - 1)
            Attachlst.Items.CopyTo(Attachments, 0)

        Else
            s = e.Data.GetData(DataFormats.Text).ToString
            Attachlst.Items.Add(s.Trim)
            ReDim Preserve Attachments(Attachlst.Items.Count - 1)
            Attachlst.Items.CopyTo(Attachments, 0)
        End If
        DropLabel.Visible = False

    End Sub

    ''' <summary>
    ''' Accepts only file drops and plain text, as copies. Anything else is refused.
    ''' </summary>
    Private Sub Attachlst_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Attachlst.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then


            e.Effect = DragDropEffects.Copy
        Else
            If e.Data.GetDataPresent(DataFormats.Text) Then
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.None
            End If
        End If
    End Sub



    ''' <summary>
    ''' Enter and Down move focus to the next control and Up to the previous one, wrapping around.
    ''' Suppressing the key stops it from reaching the text box.
    ''' </summary>
    Private Sub HostnameTxt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HostnameTxt.KeyDown, FromTxt.KeyDown, ToTxt.KeyDown, SubjectTxt.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub SubjectTxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SubjectTxt.Enter
        ' Turns on as-you-type spell checking for the box that has focus.
        C1Spell1.CheckTyping(SubjectTxt)
    End Sub
    Private Sub MessageTxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MessageTxt.Enter
        C1Spell1.CheckTyping(MessageTxt)
    End Sub

    ''' <summary>
    ''' Escape acts as the exit button and F1 opens help.
    ''' </summary>
    Private Sub EmailForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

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


    ''' <summary>
    ''' Fields are padded to widths of 40, 20 and 4. The port goes through Val, so "587x" is stored
    ''' as "587 " and blank text as "0   ".
    ''' </summary>
    Private Sub credOkBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles credOkBut.Click

        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        pinSetup0.smtpUser0 = Trim(UserNameBox.Text).PadRight(40)
        pinSetup0.smtpPassword0 = Trim(PassWordBox.Text).PadRight(20)
        pinSetup0.port0 = Val(portBox.Text).ToString.PadRight(4)
        If sslCk.Checked = True Then
            pinSetup0.SSL0 = "1"
        Else
            pinSetup0.SSL0 = "0"
        End If
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        MessageTxt.Select()

        savePanel.Visible = False


    End Sub
    ''' <summary>
    ''' Rebuilds the combo and contactaray0. The order is three command entries, then users whose
    ''' email contains "@", then .contact files when GetContacts0 is "1". Each item ends in its
    ''' array index, which toBoxcombo_SelectedIndexChanged reads back from the last four characters.
    ''' </summary>
    Public Sub getcontacts()
        'get contacts
        toBoxcombo.Items.Clear()
        Cursor = Cursors.WaitCursor
        Dim email As String = ""
        Dim name As String = ""
        Dim contactDir As String
        Try
            ' If the Documents folder cannot be resolved, a fixed path is used instead.
            contactDir = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Catch
            contactDir = "c:\users\all users\"
        End Try
        contactDir = Path.Combine(Path.GetDirectoryName(contactDir), "contacts")
        contactsPath = contactDir
        Dim fileReader As String
        Dim dir As New DirectoryInfo(contactDir)
        contactcount = 0

        Dim endex, at1, fsta As Integer
        Dim filename As String = ""
        Dim fi() As IO.FileInfo
        If dir.Exists Then
            fi = dir.GetFiles
            contactcount = fi.Length

        End If

        If pinSetup0.GetContacts0 = "1" Then
            ' There are contactcount + 54 slots: slot 0, three command slots, up to 50 users and
            ' one per file. Without file contacts the top index is 53.
            ReDim contactaray0(0 To contactcount + 53)
        Else
            ReDim contactaray0(0 To 53)
        End If
        Dim num As Integer

        ' Loads the user records that the loop below reads at indexes 1 to 50.
        LOADuser(memoPath & "UserName6.fil", 0, 4, Userln)

        contactaray0(1).email0 = "Info@vendor.example"
        toBoxcombo.Items.Add("* HELP DESK * - Info@vendor.example" & Space(30) & "   1")
        contactaray0(2).email0 = "Sales@vendor.example"
        contactaray0(2).email0 = "Contacts"
        If pinSetup0.GetContacts0 = "1" Then
            toBoxcombo.Items.Add("* Don't List Windows Email Contacts * " & Space(30) & "   2")
        Else
            toBoxcombo.Items.Add("* List Contacts Windows Email Contacts * " & Space(30) & "   2")
        End If
        contactaray0(3).email0 = "Sales@vendor.example"
        toBoxcombo.Items.Add("* ReFresh Contacts List to show Changes * " & Space(30) & "   3")
        ' Resets the index so the first user lands in slot 4.
        contactendi = 3
        For num = 1 To 50

            ' number0 is zero-padded ("0004"), while the combo suffix uses "###0".
            If User0(num).userEmail0.Contains("@") Then
                contactendi += 1

                contactaray0(contactendi).number0 = Format(contactendi, "0000")
                contactaray0(contactendi).name0 = Trim(User0(num).username0)
                contactaray0(contactendi).email0 = Trim(User0(num).userEmail0)
                contactaray0(contactendi).UserNum0 = User0(num).userNum0
                toBoxcombo.Items.Add(UCase(User0(num).username0.Trim) & " - " & Trim(User0(num).userEmail0) & Space(50) & Format(contactendi, "###0"))
            End If
        Next
        If dir.Exists Then

            If pinSetup0.GetContacts0 = "1" Then
                If contactcount > 0 Then

                    ' Only files with a CONTACT extension, in any case, are read.
                    For num = 0 To contactcount - 1
                        filename = Path.Combine(contactDir, fi(num).Name)

                        If UCase(filename.Substring(filename.LastIndexOf(".") + 1)) = "CONTACT" Then

                            endex = 0
                            ' The text is uppercased before parsing, so names and addresses come
                            ' out in capitals.
                            fileReader = UCase(My.Computer.FileSystem.ReadAllText(filename))
                            email = ""
                            If fileReader.Contains("@") Then
                                ' Walks the email address elements until one contains PREFERRED,
                                ' and that element supplies the address; with none marked, the last one does.
                                filename = ""
                                Do
                                    at1 = fileReader.IndexOf("<C:EMAILADDRESS C:ELEMENTID", endex) 'find email address entry
                                    If at1 < 0 Then Exit Do
                                    endex = at1
                                    fsta = fileReader.IndexOf("</C:EMAILADDRESS>", endex + 4)
                                    filename = fileReader.Substring(endex, fsta - endex)
                                    If filename.Contains("PREFERRED") Then Exit Do
                                    endex = fsta
                                Loop

                                at1 = filename.IndexOf("@")
                                If at1 >= 0 Then
                                    endex = filename.Substring(0, at1).LastIndexOf(">")
                                    fsta = filename.IndexOf("<", at1)
                                    email = filename.Substring(endex + 1, fsta - (endex + 1))
                                End If
                            End If
                            ' The name is the text after the last ">" inside the FORMATTEDNAME
                            ' element.
                            endex = fileReader.IndexOf("<C:FORMATTEDNAME", endex)
                            fsta = fileReader.IndexOf("</C:FORMATTEDNAME>", endex + 5)
                            filename = fileReader.Substring(endex, fsta - endex)
                            endex = filename.LastIndexOf(">")
                            name = filename.Substring(endex + 1)
                            ' Only the last "&AMP;" becomes "&", so "SMITH &AMP; CO" becomes
                            ' "SMITH & CO".
                            If name.Contains("&AMP;") Then
                                endex = name.LastIndexOf("&AMP;")
                                name = name.Substring(0, endex + 1) & name.Substring(endex + 5)
                            End If
                            contactendi += 1

                            contactaray0(contactendi).number0 = Format(contactendi, "###0")
                            contactaray0(contactendi).name0 = name
                            contactaray0(contactendi).email0 = Trim(email)
                            ' UserNum0 "0" marks a file contact, so editUserBut opens its file
                            ' instead of editing a user record.
                            contactaray0(contactendi).UserNum0 = "0"
                            toBoxcombo.Items.Add(Trim(name) & " - " & Trim(email) & Space(50) & Format(contactendi, "###0"))

                        End If

                    Next
                End If

            Else

            End If

        End If

        Cursor = Cursors.Default


    End Sub


    Private Sub toBoxcombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toBoxcombo.SelectedIndexChanged
        If toBoxcombo.SelectedIndex > -1 Then
            contact = Val(Microsoft.VisualBasic.Strings.Right(toBoxcombo.SelectedItem.ToString(), 4))

            If contact = 2 Then
                loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
                If pinSetup0.GetContacts0 <> "0" Then
                    pinSetup0.GetContacts0 = "0"
                Else
                    pinSetup0.GetContacts0 = "1"
                End If
                saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
                getcontacts()

                toBoxcombo.Refresh()

                toBoxcombo.DroppedDown = True

            ElseIf contact = 3 Then
                getcontacts()

                toBoxcombo.Refresh()
                toBoxcombo.DroppedDown = True

            Else
                If toBoxcombo.SelectedIndex = -1 Then toBoxcombo.SelectedIndex = 0
                If appendCk.Checked Then
                    ToTxt.Text = ToTxt.Text.Trim & "," & contactaray0(contact).email0.Trim
                Else
                    ToTxt.Text = contactaray0(contact).email0.Trim

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Entries 1 and 2 open the contacts folder. A user contact is edited through input boxes and
    ''' written back to its record. A file contact opens its .contact file, or the folder if that
    ''' file is missing.
    ''' </summary>
    Private Sub editUserBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editUserBut.Click

        If contact < 3 Then
            Beep()
            loadprogram(contactsPath, 1, 1, 0)
            pinSetup0.GetContacts0 = "1"
        Else
            Dim num As Integer
            If Val(contactaray0(contact).UserNum0) > 0 Then
                num = Val(contactaray0(contact).UserNum0)
                loadNoPath(memoPath & "UserName6.fil", 0, num, 4, Userln)
                ' A blank name skips both edits, but the record is still written back and the list
                ' reloaded.
                Rub = BCaseF(InputBox(" Type in Sales Person's Name in 14 characters ", "Change Sales person", User0(num).username0))
                If Trim(Rub) <> "" Then
                    User0(num).username0 = Rub
                    contactaray0(contact).name0 = User0(num).username0
                    Rub = BCaseF(InputBox(" Type in Sales Person's Email Address in < 50 characters ", "Change Sales person Email", User0(num).userEmail0))
                    If Trim(Rub) <> "" Then User0(num).userEmail0 = Rub
                    contactaray0(contact).email0 = User0(num).userEmail0

                End If

                saveNoPath(memoPath & "UserName6.fil", 0, num, 4, Userln)
                getcontacts()

                toBoxcombo.Refresh()
            Else
                ' Beeps and stops when the combo text is blank or its "-" is missing or within the
                ' first three characters.
                If Trim(toBoxcombo.Text) = "" Or toBoxcombo.Text.IndexOf("-") - 1 < 3 Then

                    Beep()
                    Exit Sub
                End If

                contactfilenam = contactsPath & "\" & Trim(Mid(toBoxcombo.Text, 1, toBoxcombo.Text.IndexOf("-") - 1)) & ".contact"

                Dim contactFile As New FileInfo(contactfilenam)
                If (contactFile.Exists) Then
                    loadprogram(contactfilenam, 1, 1, 0)

                Else
                    loadprogram(contactsPath, 1, 1, 0)
                    pinSetup0.GetContacts0 = "1"
                End If




            End If

        End If


    End Sub




    Private Sub docbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles docbut.Click
        ' returnform is set before the form is shown.
        docmanform.returnform = 1
        docmanform.Show()
        DropLabel.Visible = False
    End Sub

    Private Sub Attachlst_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Attachlst.DoubleClick
        ' Opens the selected attachment path with loadprogram.
        loadprogram(Attachlst.Text.Trim, 1, 1, 0)
    End Sub

    ''' <summary>  This fires up whatever default Email program.
    '''    </summary>
    ''' <remarks>Attachments must be dragged and dropped into the email by hand.</remarks>
    Private Sub defaultbut_Click(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) Handles defaultbut.Click
        ' Hands the message to the mail program registered for mailto: links. Only the last
        ' attachment is named, and its folder is opened so the user can drag it in.
        SaveSettingsbut.Visible = True
        HostnameTxt.Enabled = True

        Dim too As String = Trim(ToTxt.Text)
        Dim Subject As String = Trim(SubjectTxt.Text)
        Dim bcc As String = ""
        ' body holds the To address and is passed as SendDefault's first parameter.
        Dim body As String = too

        Dim message As String = Trim(MessageTxt.Text)
        Dim attach As String = ""
        If Attachlst.Items.Count > 0 Then    '   just do one for now
            attach = Attachlst.Items.Item(Attachlst.Items.Count - 1).ToString
            MsgBox("The Attachments will need to be dragged and dropped into the email." & Chr(13) & "The Folder will be opened for You." & Chr(13) & attach, MsgBoxStyle.Exclamation, "WARNING ATTACHMENTS")

            ' The folder opened is the per-computer documents folder under NetPath, not
            ' necessarily where the attachment lives.
            Shell("explorer.exe " & NetPath & "documents\computer" & computer & "\", AppWinStyle.NormalFocus)

        End If


        SendDefault(body, Subject, Trim(message), bcc, attach)

        ' Ignore closes the form with a result distinct from OK and Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Ignore

        Me.Cursor = Cursors.Default

    End Sub
    Private Sub FromTxt_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FromTxt.MouseClick
        ' Shown only on the first click in FromTxt.
        If tagm(1) = 0 Then
            tagm(1) = 1
            MsgBox("If your email will not go try this format in From box." & Chr(13) & _
                   " Name<your@email.com>  eg. jo<info@vendor.example> " & Chr(13) & _
                   "use <> signs    OR  just email address")
        End If
    End Sub
    Private Sub PassWordBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PassWordBox.MouseClick
        ' Shown only on the first click in PassWordBox.
        If tagm(2) = 0 Then
            tagm(2) = 1
            MsgBox("There are 2 types of passwords Email and App." & Chr(13) & _
                   "if you have duel identification turned on at your email provider." & Chr(13) & _
                   "Then you may need to use and or setup an APP password" & Chr(13) & _
                   "Contact your email provider")
        End If
    End Sub
    ''' <summary>
    ''' Saves the setting as soon as the box is clicked. SendSMTPEmail reads the box to add the
    ''' Disposition-Notification-To header.
    ''' </summary>
    Private Sub ReadreceiptCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReadreceiptCk.Click
        loadone("MuSetup" & computer & ".fil", 0, 1, 7, compsetupln)

        If ReadreceiptCk.Checked Then
            CompSetup0.mailReadReceipt0 = "1"
        Else
            CompSetup0.mailReadReceipt0 = "0"

        End If

        saveone("MuSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    ''' <summary>
    ''' Saves the copy setting as soon as the box is clicked, which VisibleChanged restores on the
    ''' next show.
    ''' </summary>
    Private Sub copyCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles copyCk.Click
        loadone("MuSetup" & computer & ".fil", 0, 1, 7, compsetupln)

        If copyCk.Checked Then
            CompSetup0.copyemail0 = "1"
        Else
            CompSetup0.copyemail0 = "0"

        End If

        saveone("MuSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    Public Sub SendDefault( _
           ByVal too As String, _
           ByVal Subject As String, _
           ByVal body As String, _
           ByVal bcc As String, _
           ByVal attach As String)
        ' A named attachment is appended to the subject, so "Quote" becomes "Quote  Attachment -
        ' C:\doc.pdf".
        If Trim(attach) <> "" Then Subject = Subject & "  Attachment - " & attach
        ' Subject and body are percent-encoded, so "Quote & terms" becomes "Quote%20%26%20terms".
        ' The recipient is inserted as typed.
        Rub = "mailto:" & Trim(too) & "?subject=" & Uri.EscapeDataString(Subject) & "&body=" & Uri.EscapeDataString(body)
        ' Any failure to start the handler jumps to l0, which shows the URI that failed.
        On Error GoTo l0
        Dim p As New Process
        p.StartInfo.FileName = Trim(Rub)
        p.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        p.Start()
        p.Dispose()


        Exit Sub

l0:
        On Error Resume Next

        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)

    End Sub


End Class
