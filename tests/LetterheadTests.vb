''' <summary>
''' Writes letterhead 3 as 18 records of lhead3.fil, with only record 1 holding a name, plus a 4x4
''' JPEG picture. It then clears HEAD0(1), so the name shown later must come from the files.
''' Double-clicking Panel2 swaps MainPanel for swapPanel, and swapBut3 shows the third letterhead's
''' name, leaves lheadpic-1.jpg in the first company folder and returns to MainPanel. After a
''' restart with HEAD0(1) cleared again, the name and a letterheadnum0 of "3" show that the choice
''' was saved. No dialog appears at any point.
''' </summary>
Public Class LetterheadTests
    <Fact>
    Public Sub SwapPanelChoosesLetterhead3KeepsItAtTheNextStartAndCancels()
        OnUI(Sub()
                 Dim w As New World()
                 For n As Integer = 1 To 18
                     HEAD0(n) = New head With {.textdata0 = If(n = 1, "Third Letterhead Ltd", ""), .fontname0 = "Arial", .colorname0 = "Black", .sizenum0 = "12",
                         .boldtype0 = "0", .ittype0 = "0", .underline0 = "0", .toppos0 = "10", .leftpos0 = "10", .width0 = "50", .height0 = "50"}
                     saveone("lhead3.fil", 0, n, 5, 192)
                 Next
                 Using pic As New Bitmap(4, 4), jpg As FileStream = File.Create(w.Company1 & "lheadpic3.jpg")
                     pic.Save(jpg, Imaging.ImageFormat.Jpeg)
                 End Using
                 HEAD0(1).textdata0 = ""
                 Dim f = w.Start()
                 Assert.Equal("", f.NameLabel.Text)
                 Fire(f.Panel2, "DoubleClick")
                 Assert.True(f.swapPanel.Visible)
                 Assert.False(f.MainPanel.Visible)
                 Fire(f.swapBut3, "Click")
                 Assert.Equal("Third Letterhead Ltd", f.NameLabel.Text)
                 Assert.False(f.swapPanel.Visible)
                 Assert.True(f.MainPanel.Visible)
                 Assert.True(File.Exists(w.Company1 & "lheadpic-1.jpg"))
                 ' Letterhead 4 has no files: nothing changes, the panel stays open until cancelled.
                 Fire(f.Panel2, "DoubleClick")
                 Fire(f.swapBut4, "Click")
                 Assert.True(f.swapPanel.Visible)
                 Fire(f.abortBut, "Click")
                 Assert.False(f.swapPanel.Visible)
                 Assert.True(f.MainPanel.Visible)
                 Assert.Equal("Third Letterhead Ltd", f.NameLabel.Text)
                 HEAD0(1).textdata0 = ""
                 f = w.Restart()
                 Assert.Equal("Third Letterhead Ltd", f.NameLabel.Text)
                 Assert.Equal("3", pinSetup0.letterheadnum0)
                 Assert.Empty(Seen)
             End Sub)
    End Sub
End Class
