''' <summary>
''' Drives the order screen end to end on the UI thread: one test buys by card and reads the emailed
''' order, one feeds bad buyer details and empty payment boxes to both payment buttons, and one buys
''' by direct deposit and draws the printed page onto a bitmap. Each test queues its form answers
''' before the click that opens the forms, in the order the forms are expected to appear. Results
''' are then read from message1, the messages collected in Seen, and pixel counts taken by Ink.
''' </summary>
Public Class OrderTests
    ''' <summary>Fills the buyer's details of the order screen.</summary>
    Private Shared Sub Buyer(o As orderForm)
        o.nameBox.Text = "Acme Tools" : o.AddressBox.Text = "1 Main St" : o.CityBox.Text = "Perth"
        o.contactbox.Text = "Jo Smith" : o.PhoneBox.Text = "0400111222" : o.EmailBox.Text = "jo@acme.example"
    End Sub

    <Fact>
    Public Sub OrderByCardIsEmailedWithItsLinesAndTotal()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 ' dot is kept in a variable so that its SuppressKeyPress can be checked after the
                 ' handler has run: a period typed into the price box must not be swallowed.
                 Dim total As String = "", panels As String = "", subject As String = "", body As String = "", dot As New KeyEventArgs(Keys.OemPeriod)
                 ' The first answer works the order form. Items 1 and 3 get quantities 2 and 1,
                 ' and a free-text line of 3 at 15 is added. The total is read before the buyer
                 ' and payment steps.
                 Answers.Enqueue(New Action(Of Form)(Sub(m)
                                                         Dim o = App.orderForm
                                                         o.Qty1.Text = "2" : o.Qty3.Text = "1"
                                                         o.OtherDes.Text = "Extra" : o.OtherPrice.Text = "15" : o.OtherQut.Text = "3"
                                                         Fire(o.OtherPrice, "KeyDown", dot)
                                                         total = o.Totalbox.Text
                                                         Buyer(o)
                                                         Press(o, "Purchase by Credit Card")
                                                         ' Records DDPanel/PayPanel visibility. Card payment
                                                         ' should show only the payment panel, which gives
                                                         ' "False/True".
                                                         panels = o.DDPanel.Visible & "/" & o.PayPanel.Visible
                                                         ' The expected text lists the groups third, fourth,
                                                         ' second, first, so 9012 × 65 = 585780 comes first
                                                         ' and 1234 × 65 = 80210 comes last.
                                                         o.ccBox1.Text = "1234" : o.ccBox2.Text = "5678" : o.ccBox3.Text = "9012" : o.ccBox4.Text = "3456"
                                                         o.monBox.Text = "07" : o.yearBox.Text = "29"
                                                         Press(o, "Email Only")
                                                     End Sub))
                 ' The second answer takes the email form that Email Only opens, keeps its subject
                 ' and body, and then cancels.
                 Answers.Enqueue(New Action(Of Form)(Sub(m)
                                                         subject = App.EmailForm.SubjectTxt.Text
                                                         body = App.EmailForm.MessageTxt.Text
                                                         Press(m, "Cancel")
                                                     End Sub))
                 Fire(f.PurchaseBut, "Click")
                 ' The two lines asserted below add up to 820 + 45 = 865. The other 550 of the
                 ' 1415 is not checked line by line.
                 Assert.Equal(Format(1415D, "C"), total)
                 Assert.False(dot.SuppressKeyPress, "the price box takes cents")
                 Assert.Equal("False/True", panels)
                 Assert.Equal("GarroNex ORDER From Acme Tools", subject)
                 Assert.Contains(" Serial No. = TRIAL", body)
                 ' message1 still holds the order text after the forms close, and the email body
                 ' must contain all of it.
                 Assert.Contains(message1, body)
                 Assert.Contains(vbCrLf & " Acme Tools" & vbCrLf & " 1 Main St" & vbCrLf & " Perth" & vbCrLf & " Jo Smith" & vbCrLf & " 0400111222" & vbCrLf & " jo@acme.example", message1)
                 ' The card groups are kept multiplied by the code of the name's first letter (A = 65).
                 Assert.Contains("Credit Card = " & 9012 * 65 & "-" & 3456 * 65 & "-" & 5678 * 65 & "-" & 1234 * 65 & " -- Exp 07-29", message1)
                 ' Worked example: a quantity of 2 at 410 gives 820.
                 Assert.Contains(Format(820D, "C") & " = 2 x " & Format(410D, "C") & "    Main software owned outright (Latest Version)", message1)
                 Assert.Contains(Format(45D, "C") & " = 3 x " & Format(15D, "C") & "    Extra", message1)
                 Assert.Contains(Format(1415D, "C") & " = Order Total inc GST", message1)
                 ' After the email is cancelled, the menu must be visible again and emailordertag
                 ' must be 0.
                 Assert.True(f.Visible)
                 Assert.Equal(0, emailordertag)
             End Sub)
    End Sub

    ''' <summary>Clicks No only (Press would then set the button's own DialogResult, Cancel in Mono's message box).</summary>

    <Fact>
    Public Sub MissingBuyerDetailsAndEmptyPaymentBoxesAreRefused()
        OnUI(Sub()
                 Dim w As New World()
                 Dim o = App.orderForm
                 o.Show()
                 ' Each case holds the field, the bad text, the message expected from the card
                 ' button and the message expected from the deposit button. Nothing means the
                 ' deposit button is skipped for that case. Values such as "1", "Jo" and "12345"
                 ' show that short entries are refused, not only empty ones.
                 Dim cases = New Object() {
                     New Object() {o.nameBox, "", "No Name has been entered", "No Name has been entered"},
                     New Object() {o.AddressBox, "1", "No Address has been entered", "No Address has been entered"},
                     New Object() {o.CityBox, "", "No City has been entered", "No City has been entered"},
                     New Object() {o.contactbox, "Jo", "No Contact Name has been entered", "No Contact Name has been entered"},
                     New Object() {o.PhoneBox, "12345", "No Phone has been entered", "No Phone has been entered"},
                     New Object() {o.EmailBox, "jo.acme.example", "No Email Address has been entered or it has errors in the address!", "No Email Address has been entered"},
                     New Object() {o.EmailBox, "jo@acme .example", "No Email Address has been entered or it has errors in the address!", Nothing},
                     New Object() {o.EmailBox, "jo@acme.example,x", "No Email Address has been entered or it has errors in the address!", Nothing}}
                 For Each c As Object() In cases
                     For Each but In {o.ccBut, o.ddbut}
                         ' Index 2 holds the card button's message and index 3 the deposit
                         ' button's.
                         Dim expected As String = CStr(c(If(but Is o.ccBut, 2, 3)))
                         If expected Is Nothing Then Continue For
                         ' Refills every field and gives item 1 a quantity, so the only fault left
                         ' is the one this case sets.
                         Buyer(o) : o.Qty1.Text = "1"
                         CType(c(0), TextBox).Text = CStr(c(1))
                         ' Exactly one message is expected, prefixed "mainmenu: ", and the payment
                         ' panel must stay hidden.
                         Seen.Clear()
                         Fire(but, "Click")
                         Assert.Equal({"mainmenu: " & expected}, Seen)
                         Assert.False(o.PayPanel.Visible)
                     Next
                 Next
                 ' With valid buyer details but a zero quantity, the deposit button asks before
                 ' going on. No stays on the order; Yes opens both deposit panels.
                 Buyer(o) : o.Qty1.Text = "0"
                 Answers.Enqueue("No")
                 Fire(o.ddbut, "Click")
                 Assert.False(o.PayPanel.Visible)
                 Answers.Enqueue("Yes")
                 Fire(o.ddbut, "Click")
                 Assert.True(o.DDPanel.Visible AndAlso o.PayPanel.Visible)
                 ' Printing while the deposit boxes are still empty gives one warning. Answering
                 ' No keeps the form open with its payment panel showing.
                 Seen.Clear()
                 Answers.Enqueue("No")
                 Fire(o.printbut, "Click")
                 Assert.Equal(1, Seen.Count)
                 Assert.Contains("Not All Boxes have been Filled", Seen(0))
                 Assert.True(o.Visible AndAlso o.PayPanel.Visible)
                 ' Abort closes the payment panel and re-enables the purchase panel for another
                 ' try.
                 Fire(o.abortBut, "Click")
                 Assert.False(o.PayPanel.Visible)
                 Assert.True(o.purchasePanel.Enabled)
                 o.Close()
             End Sub)
    End Sub

    ''' <summary>Dark pixels in a band of the page.</summary>
    Private Shared Function Ink(page As Bitmap, x As Integer, y As Integer, width As Integer, height As Integer) As Integer
        Dim n As Integer = 0
        ' Counts pixels with brightness under 0.5 over columns x to x+width-1 and rows y to
        ' y+height-1. The band must lie inside the bitmap, because GetPixel throws otherwise. For
        ' example, Ink(page, 50, 40, 300, 30) scans 300 × 30 = 9000 pixels.
        For i = x To x + width - 1
            For j = y To y + height - 1
                If page.GetPixel(i, j).GetBrightness() < 0.5 Then n += 1
            Next
        Next
        Return n
    End Function

    <Fact>
    Public Sub DepositOrderPageHoldsLetterheadAndOrderLines()
        OnUI(Sub()
                 Dim w As New World()
                 ' Writes eight letterhead records in black Arial, size 20, at top 40 and left 50.
                 ' Only the first has text, so any other ink above the order is an error.
                 For i = 1 To 8
                     HEAD0(i).textdata0 = If(i = 1, "ACME LETTERHEAD", "") : HEAD0(i).fontname0 = "Arial" : HEAD0(i).colorname0 = "Black"
                     HEAD0(i).sizenum0 = "20" : HEAD0(i).toppos0 = "40" : HEAD0(i).leftpos0 = "50"
                     saveone("lhead1.fil", 18, i, 5, 192)
                 Next
                 Dim f = w.Start()
                 Dim panels As String = ""
                 Answers.Enqueue(New Action(Of Form)(Sub(m)
                                                         Dim o = App.orderForm
                                                         ' Only item 2 is ordered, one at 288.
                                                         o.Qty2.Text = "1"
                                                         Buyer(o)
                                                         Press(o, "Purchase by Direct Deposit")
                                                         ' Deposit should show both panels, which gives
                                                         ' "True/True".
                                                         panels = o.DDPanel.Visible & "/" & o.PayPanel.Visible
                                                         o.receiptbox.Text = "R123" : o.dateBox.Text = "01/02/2027"
                                                         Press(o, "Email Only")
                                                     End Sub))
                 ' A plain Cancel answers the next form raised, here the email form that Email
                 ' Only opens.
                 Answers.Enqueue("Cancel")
                 Fire(f.PurchaseBut, "Click")
                 Assert.Equal("True/True", panels)
                 Assert.Contains(vbCrLf & " DDeposit Receipt = R123   Dated 01/02/2027" & vbCrLf, message1)
                 Assert.Contains(Format(288D, "C") & " = 1 x " & Format(288D, "C"), message1)
                 ' The page as PrintDocument1.Print() draws it, on a bitmap (Mono's Print needs an installed printer).
                 Dim page As New Bitmap(850, 1100)
                 Using g = Graphics.FromImage(page)
                     g.Clear(Color.White)
                     ' The margin rectangle runs from (100,100) to (750,1000) inside the 850 ×
                     ' 1100 page.
                     Fire(f.PrintDocument1, "PrintPage", New Printing.PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing))
                 End Using
                 ' The number of lines in the order text is used to find its last line at 18
                 ' pixels per line below y 250.
                 Dim lines As Integer = Split(message1, vbCrLf).Length
                 Assert.True(Ink(page, 50, 40, 300, 30) > 50, "letterhead")
                 ' Rows 0–34 and rows 75–244 must be blank, so only the letterhead band at rows
                 ' 40–69 may hold ink above the order.
                 Assert.True(Ink(page, 0, 0, 850, 35) + Ink(page, 0, 75, 850, 170) = 0, "nothing else above the order")
                 ' Line index 1 is expected at 250 + 1 × 18 = 268. With 30 lines, for example, the
                 ' last line would sit at 250 + 29 × 18 = 772.
                 Assert.True(Ink(page, 100, 250 + 1 * 18, 300, 18) > 20, "buyer's name")
                 Assert.True(Ink(page, 100, 250 + (lines - 1) * 18, 400, 18) > 20, "last order line")
                 Assert.Empty(Seen.Where(Function(x) x.Contains("error")))
             End Sub)
    End Sub
End Class
