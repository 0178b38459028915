Imports System.IO
''' <summary>
''' The document manager: the documents of the company's docman folder, with the date each was
''' added from its record in docman.fil.
''' </summary>
Public Class docmanform
    ''' <summary>
    ''' 1 returns to the email form on closing, 0 to the menu.
    ''' </summary>
    Public returnform As Integer
    Public Docrec0 As Docrec
    Public Structure Docrec
        <VBFixedString(100)> Public docname0 As String
        <VBFixedString(10)> Public docdate0 As String
    End Structure
    Public docln As Integer = 110

    Private Sub docmanform_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then loaddocs()
    End Sub

    Public Sub loaddocs()
        Dim endi As Integer
        Dim dates As New Dictionary(Of String, String)
        Directory.CreateDirectory(NetPath & "docman\")
        loadone("docman.fil", endi, 1, 16, docln)
        For rc As Integer = 1 To endi
            loadone("docman.fil", 0, rc, 16, docln)
            dates(Trim(Docrec0.docname0)) = Trim(Docrec0.docdate0)
        Next
        docList.Items.Clear()
        For Each f As String In Directory.GetFiles(NetPath & "docman\")
            Dim item As ListViewItem = docList.Items.Add(Path.GetFileName(f))
            item.Tag = NetPath & "docman\" & item.Text
            If dates.ContainsKey(item.Text) Then item.SubItems.Add(dates(item.Text))
        Next
    End Sub

    ''' <summary>
    ''' Copies a file into the docman folder and adds its record to docman.fil.
    ''' </summary>
    Public Sub adddoc(ByVal filename As String)
        Dim endi As Integer
        FileCopy(filename, NetPath & "docman\" & Path.GetFileName(filename))
        loadone("docman.fil", endi, 1, 16, docln)
        Docrec0.docname0 = Path.GetFileName(filename)
        Docrec0.docdate0 = Format(Now, "dd-MM-yyyy")
        saveone("docman.fil", 0, endi + 1, 16, docln)
        loaddocs()
    End Sub

    Private Sub addBut_Click(sender As Object, e As EventArgs) Handles addBut.Click
        Dim orgdir As String = CurDir()
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then adddoc(OpenFileDialog1.FileName)
        ChDir(orgdir)
    End Sub

    Private Sub docList_DoubleClick(sender As Object, e As EventArgs) Handles docList.DoubleClick
        If docList.SelectedItems.Count > 0 Then loadprogram(docList.SelectedItems(0).Tag.ToString, 1, 1)
    End Sub

    ''' <summary>
    ''' A document dragged out of the list is a file drop of its full path.
    ''' </summary>
    Private Sub docList_ItemDrag(sender As Object, e As ItemDragEventArgs) Handles docList.ItemDrag
        docList.DoDragDrop(New DataObject(DataFormats.FileDrop, New String() {e.Item.Tag.ToString}), DragDropEffects.Copy)
    End Sub

    Private Sub docmanform_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If returnform = 1 Then
            EmailForm.Activate()
        ElseIf Form1.Visible Then
            Form1.Activate()
        Else
            Form2.Activate()
        End If
    End Sub
End Class
