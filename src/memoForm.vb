''' <summary>
''' A memo window that restores its stored screen position, blinks a picture on a timer, can be
''' dragged by the mouse, and on double-click flags the memo record, starts MemoMail.exe and hides.
''' The position lives as strings in CompSetup0.memoleft0 and memotop0. Mouse-down stops the blink
''' and records the grab point, mouse-move shifts the form, and mouse-up saves the position and
''' restarts the blink unless PictBox2 is showing.
''' </summary>
Public Class memoForm
    Public Xposs As Integer
    Public yposs As Integer
    Public x As Integer
    Private Sub memoForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The width limit is this screen's working width times the screen count, so with two
        ' 1920-pixel screens a saved left of 3700 plus a width of 200 gives 3900, which exceeds
        ' 3840 and resets left to 0.
        If Val(CompSetup0.memoleft0) + Me.Width > Screen.FromControl(Me).WorkingArea.Size.Width * Screen.AllScreens.Length Then
            CompSetup0.memoleft0 = "0"
            saveone("MuSetup" + computer + ".fil", 0, 1, 7, compsetupln)
        End If
        If Val(CompSetup0.memotop0) + Me.Height > Screen.FromControl(Me).WorkingArea.Size.Height Then
            CompSetup0.memotop0 = "0"
            saveone("MuSetup" + computer + ".fil", 0, 1, 7, compsetupln)
        End If

        Me.Left = Val(CompSetup0.memoleft0)
        Me.Top = Val(CompSetup0.memotop0)
        Timermemo.Enabled = True
    End Sub

    Private Sub Timermemo_Tick(sender As Object, e As EventArgs) Handles Timermemo.Tick
        ' Each tick flips PictBox1's visibility, so the picture blinks while PictBox2 stays
        ' hidden.
        Timermemo.Enabled = False
        PictBox2.Visible = False
        If PictBox1.Visible Then
            PictBox1.Visible = False
        Else
            PictBox1.Visible = True
        End If
        Timermemo.Enabled = True
    End Sub

    Private Sub memoForm_MouseDown(sender As Object, E As MouseEventArgs) Handles MyBase.MouseDown, PictBox1.MouseDown
        ' A nonzero Xposs marks a drag in progress, so a grab at X = 0 never moves the form.
        Xposs = E.X
        yposs = E.Y
        Timermemo.Enabled = False

    End Sub

    Private Sub memoForm_MouseUp(sender As Object, E As MouseEventArgs) Handles MyBase.MouseUp, PictBox1.MouseUp
        Xposs = 0
        yposs = 0
        ' After a double-click has shown PictBox2, the position is not saved and the timer stays
        ' off.
        If PictBox2.Visible Then
        Else
            CompSetup0.memoleft0 = Me.Left.ToString
            CompSetup0.memotop0 = Me.Top.ToString
            saveone("MuSetup" + computer + ".fil", 0, 1, 7, compsetupln)
            Timermemo.Enabled = True
        End If
    End Sub

    Private Sub memoForm_MouseMove(sender As Object, E As MouseEventArgs) Handles MyBase.MouseMove, PictBox1.MouseMove
        If Xposs > 0 Then
            ' There is a 3-pixel dead zone and a fixed 4-pixel step: with Xposs 50 and E.X 45, 45
            ' + 3 < 50, so the form moves left by 4.
            If E.X + 3 < Xposs And Me.Left > 0 Then
                Me.Left = Me.Left - 4
            End If
            If E.Y + 3 < yposs And Me.Top > 0 Then
                Me.Top = Me.Top - 4
            End If
            If E.X - 3 > Xposs And Me.Left + Me.Width < Screen.PrimaryScreen.WorkingArea.Size.Width * Screen.AllScreens.Length Then
                Me.Left = Me.Left + 4
            End If
            If E.Y - 3 > yposs And Me.Top + Me.Height < Screen.FromControl(Me).WorkingArea.Size.Height Then
                Me.Top = Me.Top + 4
            End If
        End If
        ' The position is updated on every move, but it is written to the file only on mouse-up.
        CompSetup0.memoleft0 = Me.Left.ToString
        CompSetup0.memotop0 = Me.Top.ToString
    End Sub

    Private Sub memoForm_DoubleClick(sender As Object, e As EventArgs) Handles MyBase.DoubleClick, PictBox1.DoubleClick
        Timermemo.Enabled = False
        PictBox2.Visible = True
        PictBox1.Visible = False
        ' The flag is saved to the per-user memo file before the external program starts.
        memorec0.memotag0 = "2"
        saveNoPath(memoPath + "memo-" & usernum.ToString + ".fil", 0, 1, 9, memoLn)
        loadprogram("MemoMail.exe", 0, 0, 0)
        Application.DoEvents()
        ' This blocks the UI thread for two seconds before the form hides.
        System.Threading.Thread.Sleep(2000)
        Me.Hide()
    End Sub
End Class
