Option Strict Off
Option Explicit On

Partial Public Class orderForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Collects quantities for nineteen listed products plus one free-form line, keeps a running
    ''' order total, checks the customer details, and then takes either card details or a receipt
    ''' and date before handing everything on through shared variables and closing. Load binds each
    ''' row's quantity box, description and price tag into the arrays qtys, des and price at indexes
    ''' 1 to 19, with index 20 for the free-form line. Every quantity edit rebuilds ptot from those
    ''' arrays. The two pay buttons validate the customer fields and open PayPanel, and whether
    ''' DDPanel is visible decides which payment fields Sendorder reads. The three send buttons set
    ''' emailordertag to 1, 2 or 3 before calling Sendorder.
    ''' </summary>
    Private Sub orderForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' qtys keeps references to the controls themselves, so the total handler reads whatever
        ' each box holds at that moment. Each price comes from the label's Tag as text, so every
        ' Price label needs a Tag set.
        qtys(1) = Qty1 : des(1) = product1.Text : price(1) = Price1.Tag.ToString
        qtys(2) = Qty2 : des(2) = product2.Text : price(2) = Price2.Tag.ToString
        qtys(3) = Qty3 : des(3) = product3.Text : price(3) = Price3.Tag.ToString
        qtys(4) = Qty4 : des(4) = product4.Text : price(4) = Price4.Tag.ToString
        qtys(5) = Qty5 : des(5) = product5.Text : price(5) = Price5.Tag.ToString
        qtys(6) = Qty6 : des(6) = product6.Text : price(6) = Price6.Tag.ToString
        qtys(7) = Qty7 : des(7) = product7.Text : price(7) = Price7.Tag.ToString
        qtys(8) = Qty8 : des(8) = product8.Text : price(8) = Price8.Tag.ToString
        qtys(9) = Qty9 : des(9) = product9.Text : price(9) = Price9.Tag.ToString
        qtys(10) = Qty10 : des(10) = product10.Text : price(10) = Price10.Tag.ToString
        qtys(11) = Qty11 : des(11) = product11.Text : price(11) = Price11.Tag.ToString
        qtys(12) = Qty12 : des(12) = product12.Text : price(12) = Price12.Tag.ToString
        qtys(13) = Qty13 : des(13) = product13.Text : price(13) = Price13.Tag.ToString
        qtys(14) = Qty14 : des(14) = product14.Text : price(14) = Price14.Tag.ToString
        qtys(15) = Qty15 : des(15) = product15.Text : price(15) = Price15.Tag.ToString
        qtys(16) = Qty16 : des(16) = product16.Text : price(16) = Price16.Tag.ToString
        qtys(17) = Qty17 : des(17) = product17.Text : price(17) = Price17.Tag.ToString
        qtys(18) = Qty18 : des(18) = product18.Text : price(18) = Price18.Tag.ToString
        qtys(19) = Qty19 : des(19) = product19.Text : price(19) = Price19.Tag.ToString
        ' Index 20 gets only its quantity box here, because its description and price are typed in
        ' at run time and are copied into des(20) and price(20) by the text handlers.
        qtys(20) = OtherQut

        Text = CurDir() & "\BW Purchase"
        purchasePanel.Dock = System.Windows.Forms.DockStyle.Fill
        DDPanel.Top = 16
        DDPanel.Left = 13
        PayPanel.Left = 230
        PayPanel.Top = 123
        DDPanel.Dock = System.Windows.Forms.DockStyle.Top

        snbox.Text = Utilfile0.serialNum0
        verLabel.Text = ver

    End Sub

    Private Sub texitbut_Click(sender As Object, e As EventArgs) Handles texitbut.Click
        Close()
        Form1.Show()
        Form1.Select()
    End Sub

    ''' <summary>
    ''' Rebuilds the total from zero on every change to any quantity box or to OtherPrice, so no
    ''' running sum can drift. des(20) and price(20) are refreshed first so the free-form line uses
    ''' its current price.
    ''' </summary>
    Private Sub Qty1_TextChanged(eventSender As System.Object, eventArgs As System.EventArgs) Handles Qty17.TextChanged, Qty16.TextChanged, Qty15.TextChanged, Qty14.TextChanged, Qty13.TextChanged, Qty4.TextChanged, Qty6.TextChanged, Qty5.TextChanged, Qty12.TextChanged, Qty11.TextChanged, Qty10.TextChanged, Qty9.TextChanged, Qty8.TextChanged, Qty7.TextChanged, Qty3.TextChanged, Qty2.TextChanged, Qty1.TextChanged, Qty19.TextChanged, Qty18.TextChanged, OtherQut.TextChanged, OtherPrice.TextChanged
        ptot = 0
        des(20) = OtherDes.Text
        price(20) = Val(OtherPrice.Text).ToString
        For n As Integer = 1 To 20
            ' Val reads only the leading number and gives 0 for empty or non-numeric text, so
            ' "3abc" counts as 3 and "" counts as 0.
            qtyAray(n) = Val(qtys(n).Text)
            ' For example, a quantity of 3 with a price tag of "4.50" adds 13.5 to ptot. A price
            ' tag that Val cannot read counts as 0.
            If qtyAray(n) <> 0 Then ptot = ptot + CDec(Val(price(n)) * qtyAray(n))
        Next
        ' The "c" format shows ptot in the current culture's currency style.
        Totalbox.Text = Format(ptot, "c")
    End Sub

    Private Sub ccBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles ccBox4.KeyUp, ccBox3.KeyUp, ccBox2.KeyUp, ccBox1.KeyUp
        ' KeyUp fires after the text has changed, so typing the fourth digit moves focus to the
        ' next card box. Non-digit keys never move it, even when the box already holds four
        ' characters.
        If Len(Trim(sender.text.ToString())) = 4 And ((e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9) Or (e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9)) Then
            MyBase.SelectNextControl(sender, True, True, True, True)
        End If
    End Sub

    Private Sub monBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles monBox.TextChanged
        ' Moves on after any two characters, including pasted text, because this runs on
        ' TextChanged and does not check for digits.
        If Len(Trim(sender.text.ToString())) = 2 Then
            MyBase.SelectNextControl(sender, True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order. The first failure shows one message, focuses that box and
    ''' stops. Name, address, city and contact need at least 3 characters after trimming, and the
    ''' phone needs 6.
    ''' </summary>
    Private Sub ddbut_Click(sender As Object, e As EventArgs) Handles ddbut.Click
        If Len(nameBox.Text.Trim) < 3 Then
            Call MsgBox("No Name has been entered")
            nameBox.Focus()
            Exit Sub
        End If
        If Len(AddressBox.Text.Trim) < 3 Then
            Call MsgBox("No Address has been entered")
            AddressBox.Focus()
            Exit Sub
        End If
        If Len(CityBox.Text.Trim) < 3 Then
            Call MsgBox("No City has been entered")
            CityBox.Focus()
            Exit Sub
        End If

        If Len(contactbox.Text.Trim) < 3 Then
            Call MsgBox("No Contact Name has been entered")
            contactbox.Focus()
            Exit Sub
        End If
        If Len(PhoneBox.Text.Trim) < 6 Then
            Call MsgBox("No Phone has been entered")
            PhoneBox.Focus()
            Exit Sub
        End If
        ' InStr returns 0 when "@" is missing and 1 when it comes first, so "@b" fails and "a@b"
        ' passes.
        If InStr(EmailBox.Text, "@") < 2 Then
            Call MsgBox("No Email Address has been entered")
            EmailBox.Focus()
            Exit Sub
        End If
        ' ptot is the value the quantity handler last computed. An order with a zero total goes
        ' ahead only if the user answers Yes.
        If ptot = 0 Then
            If MsgBox("Your Order has no value Do you still wish to Send", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then
                Qty1.Focus()
                Exit Sub
            End If
        End If
        ' Showing DDPanel puts Sendorder into receipt mode.
        DDPanel.Visible = True
        PayPanel.Visible = True
        purchasePanel.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs the same checks as ddbut, plus two more on the email, then opens PayPanel with DDPanel
    ''' hidden, which puts Sendorder into card mode.
    ''' </summary>
    Private Sub ccBut_Click(sender As Object, e As EventArgs) Handles ccBut.Click
        If Len(nameBox.Text.Trim) < 3 Then
            Call MsgBox("No Name has been entered", MsgBoxStyle.MsgBoxSetForeground)
            nameBox.Focus()
            Exit Sub
        End If
        If Len(AddressBox.Text.Trim) < 3 Then
            Call MsgBox("No Address has been entered", MsgBoxStyle.MsgBoxSetForeground)
            AddressBox.Focus()
            Exit Sub
        End If
        If Len(CityBox.Text.Trim) < 3 Then
            Call MsgBox("No City has been entered", MsgBoxStyle.MsgBoxSetForeground)
            CityBox.Focus()
            Exit Sub
        End If

        If Len(contactbox.Text.Trim) < 3 Then
            Call MsgBox("No Contact Name has been entered", MsgBoxStyle.MsgBoxSetForeground)
            contactbox.Focus()
            Exit Sub
        End If
        If Len(PhoneBox.Text.Trim) < 6 Then
            Call MsgBox("No Phone has been entered", MsgBoxStyle.MsgBoxSetForeground)
            PhoneBox.Focus()
            Exit Sub
        End If
        If InStr(EmailBox.Text, "@") < 2 Then
            Call MsgBox("No Email Address has been entered or it has errors in the address!", MsgBoxStyle.MsgBoxSetForeground)
            EmailBox.Focus()
            Exit Sub
        End If
        ' The text is trimmed first, so any space inside the address gives a position above 1 and
        ' is rejected. The comma check below works the same way.
        If InStr(Trim(EmailBox.Text), " ") > 1 Then
            Call MsgBox("No Email Address has been entered or it has errors in the address!", MsgBoxStyle.MsgBoxSetForeground)
            EmailBox.Focus()
            Exit Sub
        End If
        If InStr(Trim(EmailBox.Text), ",") > 1 Then
            Call MsgBox("No Email Address has been entered or it has errors in the address!", MsgBoxStyle.MsgBoxSetForeground)
            EmailBox.Focus()
            Exit Sub
        End If

        If ptot = 0 Then
            If MsgBox("Your Order has no value Do you still wish to Send", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then
                Qty1.Focus()
                Exit Sub
            End If
        End If

        DDPanel.Visible = False
        PayPanel.Visible = True
        purchasePanel.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns to editing without clearing anything typed into the payment boxes.
    ''' </summary>
    Private Sub abortbut_Click(sender As Object, e As EventArgs) Handles abortBut.Click
        DDPanel.Visible = False
        PayPanel.Visible = False
        purchasePanel.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads the card boxes when DDPanel is hidden and the receipt boxes when it is shown. Blank
    ''' boxes are allowed once the user answers Yes. On success it copies all the customer fields
    ''' into shared variables and closes the form.
    ''' </summary>
    Public Sub Sendorder()
        Emailanytag = 0
        If DDPanel.Visible = False Then
            If monBox.Text.Trim = "" Or yearBox.Text.Trim = "" Or ccBox1.Text.Trim = "" Or ccBox2.Text.Trim = "" Or ccBox3.Text.Trim = "" Or ccBox4.Text.Trim = "" Then
                If MsgBox("Not All Boxes have been Filled. Do you still wish to Send", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then
                    ccBox1.Focus()
                    Exit Sub
                End If
            End If
            I = AscW(Mid(UCase(nameBox.Text), 1, 1))
            Num1 = Val(ccBox1.Text) * I
            Num2 = Val(ccBox2.Text) * I
            Num3 = Val(ccBox3.Text) * I
            Num4 = Val(ccBox4.Text) * I
            monthStr = monBox.Text.Trim
            YearStr = yearBox.Text.Trim
            receipt = ""
        Else
            ' In receipt mode the date text goes into YearStr, monthStr is left empty and the card
            ' numbers are zeroed.
            If dateBox.Text.Trim = "" Or receiptbox.Text.Trim = "" Then
                If MsgBox("Not All Boxes have been Filled. Do you still wish to Send", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then
                    receiptbox.Focus()
                    Exit Sub
                End If
            End If
            monthStr = ""
            YearStr = dateBox.Text.Trim
            Num1 = 0
            Num2 = 0
            Num3 = 0
            Num4 = 0
            receipt = receiptbox.Text.Trim
        End If

        ' These shared values are set the same way in both payment modes.
        namestr = nameBox.Text.Trim
        addstr = AddressBox.Text.Trim
        citystr = CityBox.Text.Trim
        PhStr = PhoneBox.Text.Trim
        emailStr = EmailBox.Text.Trim
        contactstr = contactbox.Text.Trim

        ' Puts the panels back to the editing state before closing, so the form reopens unlocked.
        DDPanel.Visible = False
        PayPanel.Visible = False
        purchasePanel.Enabled = True
        Me.Close()
    End Sub


    Private Sub emlBut_Click(sender As Object, e As EventArgs) Handles emlBut.Click
        ' Each send button sets its own tag value (1, 2 or 3) before Sendorder runs.
        emailordertag = 1
        Sendorder()
    End Sub

    Private Sub printbut_Click(sender As Object, e As EventArgs) Handles printbut.Click
        emailordertag = 2
        Sendorder()
    End Sub

    Private Sub PrtEmlbut_Click(sender As Object, e As EventArgs) Handles PrtEmlbut.Click
        emailordertag = 3
        Sendorder()
    End Sub

    Private Sub OtherDes_TextChanged(sender As Object, e As EventArgs) Handles OtherDes.TextChanged
        ' Keeps the description current even when only the description is edited, since that alone
        ' does not trigger the total handler.
        des(20) = OtherDes.Text
    End Sub

    Private Sub Qty5_MouseEnter(sender As Object, e As EventArgs) Handles Qty5.MouseEnter, Qty17.MouseEnter, Qty16.MouseEnter, Qty15.MouseEnter, Qty14.MouseEnter, Qty13.MouseEnter, Qty4.MouseEnter, Qty6.MouseEnter, Qty12.MouseEnter, Qty11.MouseEnter, Qty10.MouseEnter, Qty9.MouseEnter, Qty8.MouseEnter, Qty7.MouseEnter, Qty3.MouseEnter, Qty2.MouseEnter, Qty1.MouseEnter, Qty19.MouseEnter, Qty18.MouseEnter, OtherQut.MouseEnter, OtherPrice.MouseEnter, OtherDes.MouseEnter, nameBox.MouseEnter, AddressBox.MouseEnter, CityBox.MouseEnter, PhoneBox.MouseEnter, EmailBox.MouseEnter
        ' Each hooked control's Tag holds the text shown in HelpBox while the mouse is over it.
        HelpBox.Text = sender.tag
    End Sub

    Private Sub HelpBut_Click(sender As Object, e As EventArgs) Handles HelpBut.Click
        loadhelp("purchase.htm")
    End Sub

    ''' <summary>
    ''' Enter and Down move focus forward and Up moves it back, with the key itself suppressed. The
    ''' editing keys Left, Right, Back and Delete pass through, and OtherPrice also accepts a
    ''' decimal point.
    ''' </summary>
    Private Sub nBox_KeyDown(sender As Object, e As KeyEventArgs) Handles Qty17.KeyDown, Qty16.KeyDown, Qty15.KeyDown, Qty14.KeyDown, Qty13.KeyDown, Qty4.KeyDown, Qty6.KeyDown, Qty5.KeyDown, Qty12.KeyDown, Qty11.KeyDown, Qty10.KeyDown, Qty9.KeyDown, Qty8.KeyDown, Qty7.KeyDown, Qty3.KeyDown, Qty2.KeyDown, Qty1.KeyDown, Qty19.KeyDown, Qty18.KeyDown, OtherQut.KeyDown, OtherPrice.KeyDown, ccBox1.KeyDown, ccBox2.KeyDown, ccBox3.KeyDown, ccBox4.KeyDown, monBox.KeyDown, yearBox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            MyBase.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            MyBase.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.Left Then Return
        If e.KeyData = Keys.Right Then Return
        If e.KeyData = Keys.Back Then Return
        If e.KeyData = Keys.Delete Then Return
        If sender Is OtherPrice And (e.KeyData = Keys.OemPeriod Or e.KeyData = Keys.Decimal) Then Return

        ' Any other key outside the top-row or keypad digit ranges is suppressed, so these boxes
        ' take only digits. KeyValue ignores modifier keys.
        If e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9 Then
            If e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9 Then
                e.SuppressKeyPress = True
            End If
        End If

    End Sub


    ''' <summary>
    ''' Gives the text boxes the same Enter, Down and Up focus movement as the numeric boxes, but
    ''' without the digit filter.
    ''' </summary>
    Private Sub tBox_KeyDown(sender As Object, e As KeyEventArgs) Handles nameBox.KeyDown, AddressBox.KeyDown, CityBox.KeyDown, contactbox.KeyDown, PhoneBox.KeyDown, EmailBox.KeyDown, OtherDes.KeyDown, receiptbox.KeyDown, dateBox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            MyBase.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            MyBase.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.Left Then Return
        If e.KeyData = Keys.Right Then Return
        If e.KeyData = Keys.Back Then Return
        If e.KeyData = Keys.Delete Then
        End If

    End Sub


End Class
