' Stand-in for the third-party C1Spell spell-check component, written for this project.
' Only the members this project uses: CheckString shows a plain modal dialog for each unknown word.
Namespace C1.Win.C1Spell

    Public Enum BadWordDialogEnum
        Modal
    End Enum

    Public Class DialogProperties
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.25!)
        Public Property Location As Point = New Point(0, 0)
        Public Property Title As String = "Spelling Check"
    End Class

    Public Class C1Spell
        Inherits System.ComponentModel.Component

        Public Property CustomDictFiles As String() = New String() {}
        Public Property DialogChangedWord As String = ""
        Public ReadOnly Property DialogProp As New DialogProperties
        Public Property HelpBtnVisible As Boolean = True
        Public Property IgnoreWithNumbers As Boolean = True
        Public Property IntegerTag As Integer
        Public Property MainDictFile As String = ""
        Public Property OptionBtnVisible As Boolean = True
        Public Property Tag As Object
        Public Property UnderlineColor As Color = Color.Red
        Public Property CancelSpelling As Boolean

        ' Checks each word of text against the word lists; returns the text with the changes made in the dialog.
        Public Function CheckString(ByVal text As String, ByVal mode As BadWordDialogEnum) As String
            CancelSpelling = False
            If String.IsNullOrEmpty(text) Then Return text
            Dim words As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            Dim files As New List(Of String)
            files.Add(If(String.IsNullOrEmpty(MainDictFile), "/usr/share/dict/british-english", MainDictFile))
            If CustomDictFiles IsNot Nothing Then files.AddRange(CustomDictFiles)
            For Each f In files
                If Not String.IsNullOrEmpty(f) AndAlso File.Exists(Path.GetFullPath(f)) Then
                    For Each line In File.ReadAllLines(Path.GetFullPath(f))
                        If line.Trim() <> "" Then words.Add(line.Trim())
                    Next
                End If
            Next

            Dim result As New StringBuilder
            Dim pos As Integer = 0
            For Each m As Match In Regex.Matches(text, "[\p{L}\p{N}']+")
                Dim word As String = m.Value.Trim("'"c)
                If word = "" OrElse words.Contains(word) OrElse words.Contains(m.Value) Then Continue For
                If Regex.IsMatch(word, "\p{N}") AndAlso (IgnoreWithNumbers OrElse Not Regex.IsMatch(word, "\p{L}")) Then Continue For
                Dim newWord As String = Nothing
                Select Case AskWord(word, newWord)
                    Case DialogResult.OK
                        Dim start As Integer = m.Index + m.Value.IndexOf(word)
                        result.Append(text, pos, start - pos).Append(newWord)
                        pos = start + word.Length
                        DialogChangedWord = newWord
                    Case DialogResult.Ignore
                    Case Else
                        CancelSpelling = True
                        Exit For
                End Select
            Next
            result.Append(text, pos, text.Length - pos)
            Return result.ToString()
        End Function

        ' Live checking while typing is not provided by this stand-in; the control is accepted and left alone.
        Public Sub CheckTyping(ByVal control As Control)
        End Sub

        ' Shows the bad word with Change / Ignore / Cancel; returns OK (Change), Ignore or Cancel.
        Private Function AskWord(ByVal word As String, ByRef newWord As String) As DialogResult
            Using dlg As New Form
                dlg.Text = DialogProp.Title
                dlg.Font = DialogProp.Font
                dlg.StartPosition = FormStartPosition.Manual
                dlg.Location = DialogProp.Location
                dlg.FormBorderStyle = FormBorderStyle.FixedDialog
                dlg.MaximizeBox = False
                dlg.MinimizeBox = False
                dlg.ShowInTaskbar = False
                dlg.ClientSize = New Size(330, 100)
                Dim lbl As New Label With {.Text = "Not in dictionary: " & word, .Location = New Point(10, 10), .AutoSize = True}
                Dim txt As New TextBox With {.Text = word, .Location = New Point(10, 35), .Width = 310}
                ' HelpBtnVisible and OptionBtnVisible are never read here, so this dialog has only
                ' Change, Ignore and Cancel, unlike C1Spell's own dialog, which shows Help and
                ' Options buttons as those properties say.
                Dim changeBtn As New Button With {.Text = "Change", .DialogResult = DialogResult.OK, .Location = New Point(10, 65)}
                Dim ignoreBtn As New Button With {.Text = "Ignore", .DialogResult = DialogResult.Ignore, .Location = New Point(95, 65)}
                Dim cancelBtn As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(180, 65)}
                dlg.Controls.AddRange(New Control() {lbl, txt, changeBtn, ignoreBtn, cancelBtn})
                dlg.AcceptButton = changeBtn
                dlg.CancelButton = cancelBtn
                Dim r As DialogResult = dlg.ShowDialog()
                newWord = txt.Text
                Return r
            End Using
        End Function

    End Class

End Namespace
