' A stand-in for Outlook's interop assembly and application, written for this project.
' Outlook itself: nothing is sent; Display shows the mail in a window and writes it to Console.Out.
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Outlook

    <ProgId("Outlook.Application")> _
    Public Class Application
        Public Sub New()
        End Sub

        Public Function GetNamespace(ByVal Type As String) As _NameSpace
            Return New OutlookNameSpace
        End Function

        Public Function CreateItem(ByVal ItemType As OlItemType) As Object
            Return New MailItem
        End Function
    End Class

    Public Class OutlookNameSpace
        Implements _NameSpace

        ''' <summary>
        ''' Logon is empty in this stub, whereas Outlook logs on to the given profile.
        ''' </summary>
        Public Sub Logon(ByVal Profile As Object, ByVal Password As Object, ByVal ShowDialog As Object, ByVal NewSession As Object) Implements _NameSpace.Logon
        End Sub

        ''' <summary>
        ''' Any folder type gives a new, empty Folder here, while Outlook returns the profile's own
        ''' default folder of that type.
        ''' </summary>
        Public Function GetDefaultFolder(ByVal FolderType As OlDefaultFolders) As MAPIFolder Implements _NameSpace.GetDefaultFolder
            Return New Folder
        End Function

        Public Sub Logoff() Implements _NameSpace.Logoff
        End Sub
    End Class

    Public Class Folder
        Implements MAPIFolder
    End Class

    Public Class AttachmentList
        Implements Attachments

        Public Paths As New System.Collections.Generic.List(Of String)

        ''' <summary>
        ''' Only the source path is kept and the other arguments are ignored, whereas Outlook
        ''' attaches the file to the mail.
        ''' </summary>
        Public Sub Add(ByVal Source As Object, ByVal Type As Object, ByVal Position As Object, ByVal DisplayName As Object) Implements Attachments.Add
            Paths.Add(CStr(Source))
        End Sub
    End Class

    Public Class MailItem
        Implements _MailItem

        Private mTo, mBCC, mSubject, mHTMLBody As String
        Private mFolder As MAPIFolder
        Private mAttachments As New AttachmentList

        Public Property [To]() As String Implements _MailItem.To
            Get
                Return mTo
            End Get
            Set(ByVal value As String)
                mTo = value
            End Set
        End Property

        Public Property BCC() As String Implements _MailItem.BCC
            Get
                Return mBCC
            End Get
            Set(ByVal value As String)
                mBCC = value
            End Set
        End Property

        Public Property Subject() As String Implements _MailItem.Subject
            Get
                Return mSubject
            End Get
            Set(ByVal value As String)
                mSubject = value
            End Set
        End Property

        Public Property HTMLBody() As String Implements _MailItem.HTMLBody
            Get
                Return mHTMLBody
            End Get
            Set(ByVal value As String)
                mHTMLBody = value
            End Set
        End Property

        Public ReadOnly Property Attachments() As Attachments Implements _MailItem.Attachments
            Get
                Return mAttachments
            End Get
        End Property

        Public Property SaveSentMessageFolder() As MAPIFolder Implements _MailItem.SaveSentMessageFolder
            Get
                Return mFolder
            End Get
            Set(ByVal value As MAPIFolder)
                mFolder = value
            End Set
        End Property

        Public Sub Close(ByVal SaveMode As OlInspectorClose) Implements _MailItem.Close
        End Sub

        ''' <summary>
        ''' Save does nothing in this stub, unlike Outlook, which saves the item.
        ''' </summary>
        Public Sub Save() Implements _MailItem.Save
        End Sub

        Public Sub Display() Implements _MailItem.Display
            Dim text As String = "To: " & mTo & vbCrLf & "BCC: " & mBCC & vbCrLf & "Subject: " & mSubject & vbCrLf
            For Each p As String In mAttachments.Paths
                text = text & "Attachment: " & p & vbCrLf
            Next
            text = text & vbCrLf & mHTMLBody
            Console.Out.WriteLine(text)
            Console.Out.Flush()

            Dim box As New TextBox
            box.Multiline = True
            box.ReadOnly = True
            box.ScrollBars = ScrollBars.Both
            box.Dock = DockStyle.Fill
            box.Text = text
            Dim win As New Form
            win.Text = "Outlook (stand-in): " & mSubject
            win.Size = New System.Drawing.Size(600, 400)
            win.Controls.Add(box)
            win.Show()
        End Sub
    End Class

End Namespace
