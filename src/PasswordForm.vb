''' <summary>
''' The PIN dialog. The global password says which PIN to check (1 master, 2 backup, 3 company) and
''' is 0 after the dialog when the check failed or was cancelled.
''' </summary>
Public Class PasswordForm
    ''' <summary>
    ''' A PIN ticked "don't ask again" at a right entry is not asked again for the rest of the run.
    ''' </summary>
    Private pinOk(3) As Boolean

    Private Sub PasswordForm_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' A caller that hides "don't ask again" hides it for its own prompt only.
        If Not Visible Then unlockck.Visible = True : Exit Sub
        chekCnt = 0
        pinBox.Text = ""
        pinBox.Select()
        If pinOk(password) Then Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub okBut_Click(sender As Object, e As EventArgs) Handles okBut.Click
        Dim pin As String = ""
        If password = 1 Then pin = pinSetup0.pinMaster0
        If password = 2 Then pin = pinSetup0.pinBackup0
        If password = 3 Then pin = pinSetup0.pinUNins0
        If Trim(pinBox.Text) = Trim(pin) Then
            If unlockck.Checked Then pinOk(password) = True
            Me.DialogResult = DialogResult.OK
            Exit Sub
        End If
        chekCnt = chekCnt + 1
        pinBox.Text = ""
        If chekCnt >= 3 Then
            password = 0
            Me.DialogResult = DialogResult.Cancel
        Else
            Label2.Text = "Wrong Pin! try " & (chekCnt + 1).ToString & " of 3"
        End If
    End Sub

    Private Sub PasswordForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult <> DialogResult.OK Then password = 0
    End Sub
End Class
