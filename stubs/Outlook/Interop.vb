' A stand-in for Outlook's interop assembly and application, written for this project.
' The interop's interface and enum types the caller uses.
Namespace Microsoft.Office.Interop.Outlook

    Public Enum OlDefaultFolders
        olFolderOutbox = 4
        olFolderSentMail = 5
    End Enum

    Public Enum OlItemType
        olMailItem = 0
    End Enum

    Public Enum OlInspectorClose
        olSave = 0
    End Enum

    Public Interface MAPIFolder
    End Interface

    Public Interface Attachments
        ''' <summary>
        ''' This is a Sub here, while Outlook's Attachments.Add returns the new Attachment.
        ''' </summary>
        Sub Add(ByVal Source As Object, ByVal Type As Object, ByVal Position As Object, ByVal DisplayName As Object)
    End Interface

    Public Interface _NameSpace
        Sub Logon(ByVal Profile As Object, ByVal Password As Object, ByVal ShowDialog As Object, ByVal NewSession As Object)
        Function GetDefaultFolder(ByVal FolderType As OlDefaultFolders) As MAPIFolder
        Sub Logoff()
    End Interface

    Public Interface _MailItem
        Property [To]() As String
        Property BCC() As String
        Property Subject() As String
        Property HTMLBody() As String
        ReadOnly Property Attachments() As Attachments
        Property SaveSentMessageFolder() As MAPIFolder
        Sub Close(ByVal SaveMode As OlInspectorClose)
        Sub Save()
        Sub Display()
    End Interface

End Namespace
