' Lets a player edit, auto-mark and register the ten bingo cards on this form.
' PopulateNumberOnCard10 checks an edited card 10 cell against its column's range and number list,
' then either updates the list or puts the old text back. Each Register Card label handler calls
' GetHost and stops if RichTextBox2 still reads "Host". Otherwise it toggles its card: registering
' swaps each cell's click and double-click handlers for ChangeColor and TransferToLabel and sends
' the card through getAllTextFromRichTextBox, while unregistering swaps them back and clears red
' cells. The auto-mark button starts or stops Timer1 according to its caption.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the text just typed into a card 10 cell. The field number must hold the cell's text
    ''' from before the edit, because it is compared with the new text, looked up in the column list
    ''' and written back on failure. The letter after "rtbCard10" in the control name picks the
    ''' column and its list, and each column accepts only its own band of 15 numbers.
    ''' </summary>
    Private Sub PopulateNumberOnCard10(ByVal cControl As RichTextBox)
        ' Unchanged text skips everything, including the focus move at the end, so the column
        ' lists are only touched when the cell really changed.
        If number = cControl.Text Then
        Else
            Dim num As Integer
            ' Column B accepts 1 to 15. Example: number holds "12" and the user types "07". 7 is
            ' in range, so if strCard10B has no 7, the 12 in the list becomes 7. Typing "20", or a
            ' 7 already in the column, shows the message and puts "12" back.
            If cControl.Name.Contains("rtbCard10B") Then
                Dim x As String
                x = cControl.Text
                ' Empty or non-numeric text gives 0, which fails the range check below.
                num = CellTextToNumber(x)
                If num >= 1 And num <= 15 Then
                    ' The duplicate test runs before the old value is replaced. A number that
                    ' already sits in another cell of the same column is rejected even if it is in
                    ' range.
                    If Not strCard10B.Contains(num) Then
                        ' The new value takes the list position of the old number rather than
                        ' being added, so the list keeps its length and still holds one entry per
                        ' edited cell.
                        Dim index As Integer = strCard10B.IndexOf(CInt(number))
                        strCard10B(index) = num
                        cControl.Text = x
                    Else
                        ' The duplicate case reuses the combined message, so its text names both
                        ' possible causes even though only the duplicate applied here.
                        Dim msg As String = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                        Dim title As String = "Number Not Valid!"
                        Dim result As DialogResult = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Writing number back undoes the edit on screen; on this path the list was
                        ' not changed, so screen and list agree again.
                        cControl.Text = number
                        ' Focus moves to lblCard1B so the caret leaves the rejected cell after the
                        ' message is closed.
                        lblCard1B.Focus()
                    End If
                Else
                    ' Out-of-range input lands here, including the 0 that unreadable text
                    ' produces, with the same message and restore as a duplicate.
                    Dim msg As String = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                    Dim title As String = "Number Not Valid!"
                    Dim result As DialogResult = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If
            If cControl.Name.Contains("rtbCard10I") Then
                Dim x As String
                x = cControl.Text
                num = CellTextToNumber(x)
                ' Example: the old text is "18" and the new text is "29". 29 lies in 16 to 30, so
                ' if strCard10I lacks 29, it replaces 18 at 18's index.
                If num >= 16 And num <= 30 Then
                    If Not strCard10I.Contains(num) Then
                        Dim index As Integer = strCard10I.IndexOf(CInt(number))
                        strCard10I(index) = num
                        cControl.Text = x
                    Else
                        Dim msg As String = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                        Dim title As String = "Number Not Valid!"
                        Dim result As DialogResult = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        cControl.Text = number
                        ' Errors on card 10 send focus to lblCard1B, the same label used for every
                        ' column and by TransferToLabel.
                        lblCard1B.Focus()
                    End If
                Else
                    Dim msg As String = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                    Dim title As String = "Number Not Valid!"
                    Dim result As DialogResult = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If
            ' Column N accepts 31 to 45 and follows the same replace-or-restore steps as B and I.
            If cControl.Name.Contains("rtbCard10N") Then
                Dim x As String
                x = cControl.Text
                num = CellTextToNumber(x)
                ' Example: "45" passes here, while "46" fails even though it would be valid in
                ' column G. A value is only checked against the column its cell belongs to.
                If num >= 31 And num <= 45 Then
                    If Not strCard10N.Contains(num) Then
                        Dim index As Integer = strCard10N.IndexOf(CInt(number))
                        strCard10N(index) = num
                        cControl.Text = x
                    Else
                        Dim msg As String = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                        Dim title As String = "Number Not Valid!"
                        Dim result As DialogResult = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else
                    Dim msg As String = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                    Dim title As String = "Number Not Valid!"
                    Dim result As DialogResult = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If
            ' Column G accepts 46 to 60.
            If cControl.Name.Contains("rtbCard10G") Then
                Dim x As String
                x = cControl.Text
                num = CellTextToNumber(x)
                If num >= 46 And num <= 60 Then
                    If Not strCard10G.Contains(num) Then
                        Dim index As Integer = strCard10G.IndexOf(CInt(number))
                        strCard10G(index) = num
                        cControl.Text = x
                    Else
                        Dim msg As String = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                        Dim title As String = "Number Not Valid!"
                        Dim result As DialogResult = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else
                    Dim msg As String = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                    Dim title As String = "Number Not Valid!"
                    Dim result As DialogResult = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If
            ' Column O accepts 61 to 75. The five bands of 15 cover 1 to 75 without overlap, so a
            ' valid number can belong to only one column.
            If cControl.Name.Contains("rtbCard10O") Then
                Dim x As String
                x = cControl.Text
                num = CellTextToNumber(x)
                If num >= 61 And num <= 75 Then
                    If Not strCard10O.Contains(num) Then
                        Dim index As Integer = strCard10O.IndexOf(CInt(number))
                        strCard10O(index) = num
                        cControl.Text = x
                    Else
                        Dim msg As String = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                        Dim title As String = "Number Not Valid!"
                        Dim result As DialogResult = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else
                    Dim msg As String = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                    Dim title As String = "Number Not Valid!"
                    Dim result As DialogResult = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If
            ' Every changed edit ends with focus on lblCard1B, accepted or not. On a rejection
            ' this is the second focus call, after the one in the error branch.
            lblCard1B.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The button caption doubles as the on/off state: "Activate Auto" means off and "Auto On"
    ''' means on. A click with any other caption changes nothing.
    ''' </summary>
    Private Sub btnActivateAutoMark_MouseClick(sender As Object, e As MouseEventArgs) Handles btnActivateAutoMark.MouseClick
        If btnActivateAutoMark.Text = "Activate Auto" Then
            btnActivateAutoMark.Text = "Auto On"
            btnActivateAutoMark.BackColor = Color.LightSkyBlue
            Timer1.Start()
            Timer1.Enabled = True
            ' Turning auto-marking on clears flagBingo and flagJackpot, so the timer run begins
            ' with both false. Turning it off leaves both flags as they are.
            If flagBingo = True Then
                flagBingo = False
            End If
            If flagJackpot = True Then
                flagJackpot = False
            End If
        ElseIf btnActivateAutoMark.Text = "Auto On" Then
            btnActivateAutoMark.Text = "Activate Auto"
            btnActivateAutoMark.BackColor = SystemColors.Control
            ' Stopping only halts Timer1 and restores the default button colour; the flags and the
            ' card cells are not touched on this path.
            Timer1.Stop()
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Registered cells get this as their DoubleClick handler in place of DoubleClicked. It only
    ''' moves focus to lblCard1B, so on a registered card a double-click does nothing beyond that.
    ''' </summary>
    Private Sub TransferToLabel(sender As Object, e As EventArgs)
        lblCard1B.Focus()
    End Sub

    ''' <summary>
    ''' Sends a card to the host as one line, "Card1:" and its 25 numbers row by row in B, I, N, G,
    ''' O order, the order of the card-set file.
    ''' </summary>
    Private Sub getAllTextFromRichTextBox(ByVal card As String)
        ' Example: for "Card2" the line starts "Card2:" and then, for row 1, adds the text of
        ' rtbCard2B1, rtbCard2I1 and so on, each after a space, before moving to rows 2 to 5.
        Dim cardText As String = card & ":"
        For row As Integer = 1 To 5
            For Each letter As String In bingoArr
                ' Find also searches nested controls, and the first match is taken without a
                ' check, so all 25 cell names must exist or this line throws. Cell text is added
                ' as is, with no validation; an empty cell leaves two spaces in a row.
                cardText = cardText & " " & Me.Controls.Find("rtb" & card & letter & row, True)(0).Text
            Next
        Next
        ' The finished line goes to DapiESP together with the host text in RichTextBox2 and 5000.
        ' Every caller has already checked that the host text is not "Host".
        DapiESP(RichTextBox2.Text, cardText, 5000)
    End Sub

    ''' <summary>
    ''' Toggles card 1 between editing and registered play, using the label caption as the state.
    ''' GetHost runs on every click, and if RichTextBox2 still reads "Host" the click stops before
    ''' either branch, so card 1 can be neither registered nor unregistered without a host value.
    ''' </summary>
    Private Sub lblRegisterCard1_MouseClick(sender As Object, e As MouseEventArgs) Handles lblRegisterCard1.MouseClick
        GetHost()
        If RichTextBox2.Text = "Host" Then
            Exit Sub
        Else
            ' The full caption is compared, so any caption other than "Register Card 1" counts as
            ' registered and leads to the unregister branch.
            If lblRegisterCard1.Text = "Register Card 1" Then
                lblRegisterCard1.Text = "Card Registered"
                lblRegisterCard1.ForeColor = Color.Yellow
                ' Me.Controls holds only the form's direct children, so this loop reaches only
                ' cells placed straight on the form, unlike the recursive Find used when the card
                ' is sent.
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        ' rtbCard10 cells are left out because their names also begin with
                        ' "rtbCard1". The centre cell N3 keeps its editing handlers and is not
                        ' switched to ChangeColor.
                        If cControl.Name.Contains("rtbCard1") And Not cControl.Name.Contains("rtbCard10") And cControl.Name <> "rtbCard1N3" Then
                            ' Each handler is removed before its replacement is added, so a cell
                            ' does not hold both. Removing a handler that is not attached has no
                            ' effect.
                            RemoveHandler cControl.Click, AddressOf rtbCard1B1_Click
                            AddHandler cControl.Click, AddressOf ChangeColor
                            RemoveHandler cControl.DoubleClick, AddressOf DoubleClicked
                            AddHandler cControl.DoubleClick, AddressOf TransferToLabel
                        End If
                    End If
                Next
                ' The card is sent only after the handlers have changed, and only when
                ' registering; unregistering sends nothing.
                getAllTextFromRichTextBox("Card1")
            Else
                lblRegisterCard1.Text = "Register Card 1"
                lblRegisterCard1.ForeColor = Color.White
                ' "rtbCard1" is also a prefix of every card 10 name, so those cells are excluded
                ' here as in the register branch.
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        If cControl.Name.Contains("rtbCard1") And Not cControl.Name.Contains("rtbCard10") Then
                            RemoveHandler cControl.DoubleClick, AddressOf TransferToLabel
                            ' The handler pairs are swapped back, restoring rtbCard1B1_Click and
                            ' DoubleClicked for editing.
                            AddHandler cControl.DoubleClick, AddressOf DoubleClicked
                            RemoveHandler cControl.Click, AddressOf ChangeColor
                            AddHandler cControl.Click, AddressOf rtbCard1B1_Click
                            ' Red cells are reset to the fixed FromArgb colour, except N3, which
                            ' keeps whatever colour it has. The Color equality test also compares
                            ' how a colour was built, so only a cell set to the named Color.Red
                            ' matches, not an equal red built from ARGB values.
                            If cControl.BackColor = Color.Red And cControl.Name <> "rtbCard1N3" And Not cControl.Name.Contains("rtbCard10") Then
                                cControl.BackColor = Color.FromArgb(-6250336)
                            End If
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same toggle as card 1, for card 2. No other card from 1 to 10 has a name starting with
    ''' "rtbCard2", so no extra exclusion is needed.
    ''' </summary>
    Private Sub lblRegisterCard2_MouseClick(sender As Object, e As MouseEventArgs) Handles lblRegisterCard2.MouseClick
        GetHost()
        If RichTextBox2.Text = "Host" Then
            Exit Sub
        Else
            If lblRegisterCard2.Text = "Register Card 2" Then
                lblRegisterCard2.Text = "Card Registered"
                lblRegisterCard2.ForeColor = Color.Yellow
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        ' Example: rtbCard2B1 matches and is switched to ChangeColor, while
                        ' rtbCard2N3 is skipped and keeps its editing handlers.
                        If cControl.Name.Contains("rtbCard2") And cControl.Name <> "rtbCard2N3" Then
                            RemoveHandler cControl.Click, AddressOf rtbCard1B1_Click
                            AddHandler cControl.Click, AddressOf ChangeColor
                            RemoveHandler cControl.DoubleClick, AddressOf DoubleClicked
                            AddHandler cControl.DoubleClick, AddressOf TransferToLabel
                        End If
                    End If
                Next
                ' Sends one line starting "Card2:" followed by its 25 cell texts.
                getAllTextFromRichTextBox("Card2")
            Else
                lblRegisterCard2.Text = "Register Card 2"
                lblRegisterCard2.ForeColor = Color.White
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        ' When unregistering, every card 2 cell is matched for the handler swap,
                        ' N3 included; only the colour reset below leaves N3 out.
                        If cControl.Name.Contains("rtbCard2") Then
                            RemoveHandler cControl.DoubleClick, AddressOf TransferToLabel
                            AddHandler cControl.DoubleClick, AddressOf DoubleClicked
                            RemoveHandler cControl.Click, AddressOf ChangeColor
                            AddHandler cControl.Click, AddressOf rtbCard1B1_Click
                            If cControl.BackColor = Color.Red And cControl.Name <> "rtbCard2N3" Then
                                cControl.BackColor = Color.FromArgb(-6250336)
                            End If
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Card 3 toggle. After a successful register the caption reads "Card Registered", so the next
    ''' click on this label takes the unregister branch.
    ''' </summary>
    Private Sub lblRegisterCard3_MouseClick(sender As Object, e As MouseEventArgs) Handles lblRegisterCard3.MouseClick
        GetHost()
        If RichTextBox2.Text = "Host" Then
            Exit Sub
        Else
            If lblRegisterCard3.Text = "Register Card 3" Then
                lblRegisterCard3.Text = "Card Registered"
                lblRegisterCard3.ForeColor = Color.Yellow
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        ' Only direct children whose names contain "rtbCard3" are switched, other
                        ' than N3.
                        If cControl.Name.Contains("rtbCard3") And cControl.Name <> "rtbCard3N3" Then
                            RemoveHandler cControl.Click, AddressOf rtbCard1B1_Click
                            AddHandler cControl.Click, AddressOf ChangeColor
                            RemoveHandler cControl.DoubleClick, AddressOf DoubleClicked
                            AddHandler cControl.DoubleClick, AddressOf TransferToLabel
                        End If
                    End If
                Next
                ' Sends one line starting "Card3:".
                getAllTextFromRichTextBox("Card3")
            Else
                lblRegisterCard3.Text = "Register Card 3"
                lblRegisterCard3.ForeColor = Color.White
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        If cControl.Name.Contains("rtbCard3") Then
                            RemoveHandler cControl.DoubleClick, AddressOf TransferToLabel
                            AddHandler cControl.DoubleClick, AddressOf DoubleClicked
                            RemoveHandler cControl.Click, AddressOf ChangeColor
                            AddHandler cControl.Click, AddressOf rtbCard1B1_Click
                            ' Marked cells go back to the fixed colour, so registering card 3
                            ' again starts with no red cells except possibly N3.
                            If cControl.BackColor = Color.Red And cControl.Name <> "rtbCard3N3" Then
                                cControl.BackColor = Color.FromArgb(-6250336)
                            End If
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Card 4 toggle, with the same steps as card 1 minus the rtbCard10 exclusion.
    ''' </summary>
    Private Sub lblRegisterCard4_MouseClick(sender As Object, e As MouseEventArgs) Handles lblRegisterCard4.MouseClick
        GetHost()
        If RichTextBox2.Text = "Host" Then
            Exit Sub
        Else
            If lblRegisterCard4.Text = "Register Card 4" Then
                lblRegisterCard4.Text = "Card Registered"
                lblRegisterCard4.ForeColor = Color.Yellow
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        If cControl.Name.Contains("rtbCard4") And cControl.Name <> "rtbCard4N3" Then
                            RemoveHandler cControl.Click, AddressOf rtbCard1B1_Click
                            AddHandler cControl.Click, AddressOf ChangeColor
                            RemoveHandler cControl.DoubleClick, AddressOf DoubleClicked
                            AddHandler cControl.DoubleClick, AddressOf TransferToLabel
                        End If
                    End If
                Next
                ' Sends one line starting "Card4:".
                getAllTextFromRichTextBox("Card4")
            Else
                lblRegisterCard4.Text = "Register Card 4"
                lblRegisterCard4.ForeColor = Color.White
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        If cControl.Name.Contains("rtbCard4") Then
                            RemoveHandler cControl.DoubleClick, AddressOf TransferToLabel
                            AddHandler cControl.DoubleClick, AddressOf DoubleClicked
                            RemoveHandler cControl.Click, AddressOf ChangeColor
                            AddHandler cControl.Click, AddressOf rtbCard1B1_Click
                            ' N3 is left out of the reset, so its colour survives unregistering.
                            If cControl.BackColor = Color.Red And cControl.Name <> "rtbCard4N3" Then
                                cControl.BackColor = Color.FromArgb(-6250336)
                            End If
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Card 5 toggle. The caption is the only record of whether the card is registered, so changing
    ''' it elsewhere changes which branch the next click takes.
    ''' </summary>
    Private Sub lblRegisterCard5_MouseClick(sender As Object, e As MouseEventArgs) Handles lblRegisterCard5.MouseClick
        GetHost()
        If RichTextBox2.Text = "Host" Then
            Exit Sub
        Else
            If lblRegisterCard5.Text = "Register Card 5" Then
                lblRegisterCard5.Text = "Card Registered"
                lblRegisterCard5.ForeColor = Color.Yellow
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        If cControl.Name.Contains("rtbCard5") And cControl.Name <> "rtbCard5N3" Then
                            RemoveHandler cControl.Click, AddressOf rtbCard1B1_Click
                            AddHandler cControl.Click, AddressOf ChangeColor
                            RemoveHandler cControl.DoubleClick, AddressOf DoubleClicked
                            AddHandler cControl.DoubleClick, AddressOf TransferToLabel
                        End If
                    End If
                Next
                ' Sends one line starting "Card5:".
                getAllTextFromRichTextBox("Card5")
            Else
                lblRegisterCard5.Text = "Register Card 5"
                lblRegisterCard5.ForeColor = Color.White
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        If cControl.Name.Contains("rtbCard5") Then
                            RemoveHandler cControl.DoubleClick, AddressOf TransferToLabel
                            AddHandler cControl.DoubleClick, AddressOf DoubleClicked
                            RemoveHandler cControl.Click, AddressOf ChangeColor
                            AddHandler cControl.Click, AddressOf rtbCard1B1_Click
                            If cControl.BackColor = Color.Red And cControl.Name <> "rtbCard5N3" Then
                                cControl.BackColor = Color.FromArgb(-6250336)
                            End If
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Card 6 toggle. GetHost is called even when unregistering, so a missing host value also
    ''' blocks unregistering.
    ''' </summary>
    Private Sub lblRegisterCard6_MouseClick(sender As Object, e As MouseEventArgs) Handles lblRegisterCard6.MouseClick
        GetHost()
        If RichTextBox2.Text = "Host" Then
            Exit Sub
        Else
            If lblRegisterCard6.Text = "Register Card 6" Then
                lblRegisterCard6.Text = "Card Registered"
                lblRegisterCard6.ForeColor = Color.Yellow
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        If cControl.Name.Contains("rtbCard6") And cControl.Name <> "rtbCard6N3" Then
                            RemoveHandler cControl.Click, AddressOf rtbCard1B1_Click
                            AddHandler cControl.Click, AddressOf ChangeColor
                            RemoveHandler cControl.DoubleClick, AddressOf DoubleClicked
                            AddHandler cControl.DoubleClick, AddressOf TransferToLabel
                        End If
                    End If
                Next
                ' Sends one line starting "Card6:".
                getAllTextFromRichTextBox("Card6")
            Else
                lblRegisterCard6.Text = "Register Card 6"
                lblRegisterCard6.ForeColor = Color.White
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        If cControl.Name.Contains("rtbCard6") Then
                            RemoveHandler cControl.DoubleClick, AddressOf TransferToLabel
                            AddHandler cControl.DoubleClick, AddressOf DoubleClicked
                            RemoveHandler cControl.Click, AddressOf ChangeColor
                            AddHandler cControl.Click, AddressOf rtbCard1B1_Click
                            If cControl.BackColor = Color.Red And cControl.Name <> "rtbCard6N3" Then
                                cControl.BackColor = Color.FromArgb(-6250336)
                            End If
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Card 7 toggle, with the same handler swap and colour reset as the other cards.
    ''' </summary>
    Private Sub lblRegisterCard7_MouseClick(sender As Object, e As MouseEventArgs) Handles lblRegisterCard7.MouseClick
        GetHost()
        If RichTextBox2.Text = "Host" Then
            Exit Sub
        Else
            If lblRegisterCard7.Text = "Register Card 7" Then
                lblRegisterCard7.Text = "Card Registered"
                lblRegisterCard7.ForeColor = Color.Yellow
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        If cControl.Name.Contains("rtbCard7") And cControl.Name <> "rtbCard7N3" Then
                            RemoveHandler cControl.Click, AddressOf rtbCard1B1_Click
                            AddHandler cControl.Click, AddressOf ChangeColor
                            RemoveHandler cControl.DoubleClick, AddressOf DoubleClicked
                            AddHandler cControl.DoubleClick, AddressOf TransferToLabel
                        End If
                    End If
                Next
                ' Sends one line starting "Card7:".
                getAllTextFromRichTextBox("Card7")
            Else
                lblRegisterCard7.Text = "Register Card 7"
                lblRegisterCard7.ForeColor = Color.White
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        If cControl.Name.Contains("rtbCard7") Then
                            RemoveHandler cControl.DoubleClick, AddressOf TransferToLabel
                            AddHandler cControl.DoubleClick, AddressOf DoubleClicked
                            RemoveHandler cControl.Click, AddressOf ChangeColor
                            AddHandler cControl.Click, AddressOf rtbCard1B1_Click
                            If cControl.BackColor = Color.Red And cControl.Name <> "rtbCard7N3" Then
                                cControl.BackColor = Color.FromArgb(-6250336)
                            End If
                        End If
                    End If
                Next
            End If
        End If
    End Sub


    ''' <summary>
    ''' Card 8 toggle, following the same register and unregister steps.
    ''' </summary>
    Private Sub lblRegisterCard8_MouseClick(sender As Object, e As MouseEventArgs) Handles lblRegisterCard8.MouseClick
        GetHost()
        If RichTextBox2.Text = "Host" Then
            Exit Sub
        Else
            If lblRegisterCard8.Text = "Register Card 8" Then
                lblRegisterCard8.Text = "Card Registered"
                lblRegisterCard8.ForeColor = Color.Yellow
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        If cControl.Name.Contains("rtbCard8") And cControl.Name <> "rtbCard8N3" Then
                            RemoveHandler cControl.Click, AddressOf rtbCard1B1_Click
                            AddHandler cControl.Click, AddressOf ChangeColor
                            RemoveHandler cControl.DoubleClick, AddressOf DoubleClicked
                            AddHandler cControl.DoubleClick, AddressOf TransferToLabel
                        End If
                    End If
                Next
                ' Sends one line starting "Card8:".
                getAllTextFromRichTextBox("Card8")
            Else
                lblRegisterCard8.Text = "Register Card 8"
                lblRegisterCard8.ForeColor = Color.White
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        If cControl.Name.Contains("rtbCard8") Then
                            RemoveHandler cControl.DoubleClick, AddressOf TransferToLabel
                            AddHandler cControl.DoubleClick, AddressOf DoubleClicked
                            RemoveHandler cControl.Click, AddressOf ChangeColor
                            AddHandler cControl.Click, AddressOf rtbCard1B1_Click
                            If cControl.BackColor = Color.Red And cControl.Name <> "rtbCard8N3" Then
                                cControl.BackColor = Color.FromArgb(-6250336)
                            End If
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Card 9 toggle, following the same register and unregister steps.
    ''' </summary>
    Private Sub lblRegisterCard9_MouseClick(sender As Object, e As MouseEventArgs) Handles lblRegisterCard9.MouseClick
        GetHost()
        If RichTextBox2.Text = "Host" Then
            Exit Sub
        Else
            If lblRegisterCard9.Text = "Register Card 9" Then
                lblRegisterCard9.Text = "Card Registered"
                lblRegisterCard9.ForeColor = Color.Yellow
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        If cControl.Name.Contains("rtbCard9") And cControl.Name <> "rtbCard9N3" Then
                            RemoveHandler cControl.Click, AddressOf rtbCard1B1_Click
                            AddHandler cControl.Click, AddressOf ChangeColor
                            RemoveHandler cControl.DoubleClick, AddressOf DoubleClicked
                            AddHandler cControl.DoubleClick, AddressOf TransferToLabel
                        End If
                    End If
                Next
                ' Sends one line starting "Card9:".
                getAllTextFromRichTextBox("Card9")
            Else
                lblRegisterCard9.Text = "Register Card 9"
                lblRegisterCard9.ForeColor = Color.White
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        If cControl.Name.Contains("rtbCard9") Then
                            RemoveHandler cControl.DoubleClick, AddressOf TransferToLabel
                            AddHandler cControl.DoubleClick, AddressOf DoubleClicked
                            RemoveHandler cControl.Click, AddressOf ChangeColor
                            AddHandler cControl.Click, AddressOf rtbCard1B1_Click
                            If cControl.BackColor = Color.Red And cControl.Name <> "rtbCard9N3" Then
                                cControl.BackColor = Color.FromArgb(-6250336)
                            End If
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Card 10 toggle. "rtbCard10" matches only card 10 cells, so no exclusion is needed here;
    ''' these are the same cells whose edits PopulateNumberOnCard10 checks.
    ''' </summary>
    Private Sub lblRegisterCard10_MouseClick(sender As Object, e As MouseEventArgs) Handles lblRegisterCard10.MouseClick
        GetHost()
        If RichTextBox2.Text = "Host" Then
            Exit Sub
        Else
            If lblRegisterCard10.Text = "Register Card 10" Then
                lblRegisterCard10.Text = "Card Registered"
                lblRegisterCard10.ForeColor = Color.Yellow
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        ' Card 10 N3 keeps its editing handlers as on the other cards.
                        If cControl.Name.Contains("rtbCard10") And cControl.Name <> "rtbCard10N3" Then
                            RemoveHandler cControl.Click, AddressOf rtbCard1B1_Click
                            AddHandler cControl.Click, AddressOf ChangeColor
                            RemoveHandler cControl.DoubleClick, AddressOf DoubleClicked
                            AddHandler cControl.DoubleClick, AddressOf TransferToLabel
                        End If
                    End If
                Next
                ' Sends one line starting "Card10:" followed by its 25 cell texts.
                getAllTextFromRichTextBox("Card10")
            Else
                lblRegisterCard10.Text = "Register Card 10"
                lblRegisterCard10.ForeColor = Color.White
                For Each cControl As Control In Me.Controls
                    If TypeOf cControl Is RichTextBox Then
                        If cControl.Name.Contains("rtbCard10") Then
                            RemoveHandler cControl.DoubleClick, AddressOf TransferToLabel
                            AddHandler cControl.DoubleClick, AddressOf DoubleClicked
                            RemoveHandler cControl.Click, AddressOf ChangeColor
                            AddHandler cControl.Click, AddressOf rtbCard1B1_Click
                            ' Red card 10 cells other than N3 return to the fixed colour when the
                            ' card is unregistered.
                            If cControl.BackColor = Color.Red And cControl.Name <> "rtbCard10N3" Then
                                cControl.BackColor = Color.FromArgb(-6250336)
                            End If
                        End If
                    End If
                Next
            End If
        End If
    End Sub
End Class
