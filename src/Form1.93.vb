' Handles the game-name combo boxes and the card-clearing menu commands of the form. The combo
' handlers load the result of DapiGetText into RichTextBox1 and scan its lines from last to first.
' If they find a game announcement newer than the latest "*** Starting New Game ***" line, they
' copy the quoted name into the box. Changing either combo's selection empties eight shared
' collections (twoLineArr, threeLineArr, strTwo, strThree and the rest). The clear commands empty
' the same collections and reset each registered card's cells, label, arrInt slot and click
' handlers, plus form-wide counters, Timer1 and flags. The regenerate variants then call a
' PopulateRandomNumberOnCard method for each card whose label reads "Register Card n".
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handles both a click and the opening of the drop-down, so the box is refreshed from the
    ''' latest text before the list appears. The name changes only when an announcement newer than
    ''' the most recent start marker is found; otherwise the box keeps its current text.
    ''' </summary>
    Private Sub ComboBoxBingoGame_MouseClick(sender As System.Object, e As System.EventArgs) Handles ComboBoxBingoGame.MouseClick, ComboBoxBingoGame.DropDown
        ' A buffer of 32678 null characters is passed along with its length. Whatever DapiGetText
        ' returns replaces all of RichTextBox1's text, so anything shown there before is lost.
        Dim str As String = New String(vbNullChar, 32678)
        RichTextBox1.Text = DapiGetText(str, Len(str), 5000)

        ' Walks from the last line to the first, so the newest matching line wins and the scan can
        ' stop at the first start marker it meets going back.
        For i = (RichTextBox1.Lines.Length - 1) To 0 Step -1

            Dim line As String = RichTextBox1.Lines(i)
            ' If a start marker is newer than every announcement, no name has been posted for the
            ' current game, so the handler returns and leaves the combo box unchanged.
            If line.Contains("*** Starting New Game ***") Then
                Return
            End If

            Dim index As Integer = line.IndexOf("*** The Bingo Game is")

            If index <> -1 Then
                ' A line without a colon, or without an apostrophe after the first colon, names no
                ' game and is passed over, as when a player types the phrase.
                Dim tokens() As String = line.Split(":")
                If tokens.Length < 2 Then Continue For
                Dim str1 As String = tokens(0)
                ' Only the text between the first and second colon is examined; anything after a
                ' second colon is dropped.
                Dim str2 As String = tokens(1)

                ' Worked example: "Host: *** The Bingo Game is 'Four Corners' ***" splits on ":"
                ' into "Host" and " *** The Bingo Game is 'Four Corners' ***". Splitting the
                ' second part on Chr(39), the apostrophe, gives tokens(1) = "Four Corners". A name
                ' that contains its own apostrophe is cut at that apostrophe.
                tokens = Split(str2, Chr(39))
                If tokens.Length < 2 Then Continue For
                ' Strings.Left keeps at most 20 characters and returns a shorter string whole, so
                ' "Four Corners" (12 characters) passes unchanged while a longer name is cut at
                ' 20.
                Dim bingoGameOn As String = Strings.Left(tokens(1), 20)
                Dim boolBingoGame As Boolean = True
                If boolBingoGame = False Then
                    Exit For
                End If
                ' Exit For follows at once, so only the newest announcement is ever used, even
                ' when older ones appear further up.
                ComboBoxBingoGame.Text = bingoGameOn
                Exit For
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Puts into RichTextBox2 the speaker of the newest line that starts or announces a game. With
    ''' none, RichTextBox2 keeps its text.
    ''' </summary>
    Private Sub GetHost()
        Dim str As String = New String(vbNullChar, 32678)
        RichTextBox1.Text = DapiGetText(str, Len(str), 5000)

        For i = (RichTextBox1.Lines.Length - 1) To 0 Step -1
            Dim line As String = RichTextBox1.Lines(i)
            ' Unlike the combo handlers, a start marker counts as a match here. The newest of the
            ' three kinds of line therefore decides the speaker, and lines older than the latest
            ' start marker are never reached.
            If line.Contains("*** Starting New Game ***") Or line.Contains("*** The Bingo Game is") Or line.Contains("*** The JackPot Game is") Then
                ' Split(":")(0) is the text before the first colon, or the whole line when it has
                ' no colon. For example, "Host: *** Starting New Game ***" gives "Host".
                RichTextBox2.Text = line.Split(":")(0)
                Exit For
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Any change of the bingo selection empties all eight shared collections, so nothing gathered
    ''' before the change carries over to the new selection.
    ''' </summary>
    Private Sub ComboBoxBingoGame_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxBingoGame.SelectedIndexChanged
        twoLineArr.Clear()
        threeLineArr.Clear()
        strThree.Clear()
        strTwo.Clear()
        oneDiagonalArr.Clear()
        eighteenSpotArr.Clear()
        innerArr.Clear()
        outsideArr.Clear()
    End Sub


    ''' <summary>
    ''' Same scan as ComboBoxBingoGame_MouseClick, but it matches "*** The JackPot Game is" and
    ''' writes into ComboBoxJackpotGame. Bingo-game announcements are passed over here, while a
    ''' start marker still ends the scan.
    ''' </summary>
    Private Sub ComboBoxJackpotGame_MouseClick(sender As System.Object, e As System.EventArgs) Handles ComboBoxJackpotGame.MouseClick, ComboBoxJackpotGame.DropDown
        Dim str As String = New String(vbNullChar, 32678)
        RichTextBox1.Text = DapiGetText(str, Len(str), 5000)

        For i = (RichTextBox1.Lines.Length - 1) To 0 Step -1

            Dim line As String = RichTextBox1.Lines(i)
            If line.Contains("*** Starting New Game ***") Then
                Return
            End If

            Dim index As Integer = line.IndexOf("*** The JackPot Game is")

            If index <> -1 Then
                ' Same rule as the bingo handler: a line with no colon, or with no apostrophe
                ' after the first colon, is skipped and the scan moves on to older lines.
                Dim tokens() As String = line.Split(":")
                If tokens.Length < 2 Then Continue For
                Dim str1 As String = tokens(0)
                Dim str2 As String = tokens(1)

                tokens = Split(str2, Chr(39))
                If tokens.Length < 2 Then Continue For
                ' At most 20 characters of the quoted name are kept, as in the bingo handler.
                Dim bingoGameOn As String = Strings.Left(tokens(1), 20)
                Dim boolBingoGame As Boolean = True
                If boolBingoGame = False Then
                    Exit For
                End If
                ComboBoxJackpotGame.Text = bingoGameOn
                Exit For
            End If
        Next i

    End Sub


    ''' <summary>
    ''' Only a right press acts. It writes "(None)" into the box's text directly rather than
    ''' choosing an item by index.
    ''' </summary>
    Private Sub ComboBoxJackpotGame_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxJackpotGame.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ComboBoxJackpotGame.Text = "(None)"
        End If
    End Sub

    ''' <summary>
    ''' The jackpot selection clears the same eight collections as the bingo selection, so a change
    ''' in either box discards the contents of both.
    ''' </summary>
    Private Sub ComboBoxJackpotGame_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxJackpotGame.SelectedIndexChanged
        twoLineArr.Clear()
        threeLineArr.Clear()
        strThree.Clear()
        strTwo.Clear()
        oneDiagonalArr.Clear()
        eighteenSpotArr.Clear()
        innerArr.Clear()
        outsideArr.Clear()
    End Sub


    ''' <summary>
    ''' Resets every registered card from 1 to 10 and leaves the numbers on the cards. The form-wide
    ''' resets after the loop run even when no card is registered. Each Me.Controls.Find(...)(0)
    ''' needs the named control to exist somewhere in the form's control tree; otherwise indexing
    ''' the empty result throws.
    ''' </summary>
    Private Sub ClearCardsAndMaintainNumbersToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClearCardsAndMaintainNumbersToolStripMenuItem.Click
        For cardNum = 1 To 10
            ' A card counts as registered only when its label reads exactly "Card Registered"; a
            ' card with any other label text is skipped entirely.
            If Me.Controls.Find("lblRegisterCard" + cardNum.ToString(), True)(0).Text = "Card Registered" Then
                For i = 1 To 5
                    ' For row i, the five cells are named rtbCard{card}{column}{i}. For card 4,
                    ' row 2 this gives rtbCard4B2, rtbCard4I2, rtbCard4N2, rtbCard4G2 and
                    ' rtbCard4O2.
                    Dim rtbB, rtbN, rtbI, rtbG, rtbO, lblRegister As Control
                    rtbB = Me.Controls.Find("rtbCard" & cardNum.ToString() & "B" & i.ToString, True)(0)
                    rtbI = Me.Controls.Find("rtbCard" & cardNum.ToString() & "I" & i.ToString, True)(0)
                    rtbN = Me.Controls.Find("rtbCard" & cardNum.ToString() & "N" & i.ToString, True)(0)
                    rtbG = Me.Controls.Find("rtbCard" & cardNum.ToString() & "G" & i.ToString, True)(0)
                    rtbO = Me.Controls.Find("rtbCard" & cardNum.ToString() & "O" & i.ToString, True)(0)
                    rtbB.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbI.BackColor = Color.FromArgb(&HFFA0A0A0)
                    ' The centre cell N3 is handled separately. If it is DodgerBlue, it becomes
                    ' red on red. The next If keeps the base color off N3, so otherwise it keeps
                    ' the color it had. In row 3, rtbN is rtbCard4N3, the names match and the
                    ' reset is skipped; in row 2, rtbCard4N2 differs and is reset.
                    If rtbN.BackColor = Color.DodgerBlue AndAlso i = 3 Then
                        rtbN.BackColor = Color.Red
                        rtbN.ForeColor = Color.Red
                    End If
                    If Equals(rtbN.Name, "rtbCard" & cardNum.ToString() & "N3") = False Then
                        rtbN.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If
                    rtbG.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbO.BackColor = Color.FromArgb(&HFFA0A0A0)
                    ' The label is rewritten on each of the five rows, with the same end result as
                    ' one pass: "Register Card n" in white. This text is also what the regenerate
                    ' commands test for afterwards.
                    lblRegister = Me.Controls.Find("lblRegisterCard" + cardNum.ToString(), True)(0)
                    lblRegister.Text = "Register Card " + cardNum.ToString()
                    lblRegister.ForeColor = Color.White
                Next i
                ' arrInt is indexed by the card number itself, so it must reach index 10.
                arrInt(cardNum) = 0
                ' Setting SelectedIndex raises SelectedIndexChanged only when the index actually
                ' changes. The explicit clears below therefore still empty the collections when
                ' both boxes were already at index 0. Each combo needs at least one item for index
                ' 0 to be valid.
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0
                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()
                ' Me.Controls lists only the form's direct children, unlike Find with True, so
                ' only cells placed directly on the form get their handlers swapped. The name test
                ' uses Contains, and "rtbCard1" also occurs in "rtbCard10…". The extra test keeps
                ' card 10's cells out when cardNum is 1.
                For Each c As Control In Me.Controls
                    If TypeOf c Is RichTextBox AndAlso c.Name.Contains("rtbCard" + cardNum.ToString()) AndAlso Not (cardNum = 1 AndAlso c.Name.Contains("rtbCard10")) Then
                        ' RemoveHandler has no effect when the handler isn't attached. Each
                        ' matched box moves from TransferToLabel to DoubleClicked on double-click
                        ' and from ChangeColor to rtbCard1B1_Click on click.
                        RemoveHandler c.DoubleClick, AddressOf TransferToLabel
                        AddHandler c.DoubleClick, AddressOf DoubleClicked
                        RemoveHandler c.Click, AddressOf ChangeColor
                        AddHandler c.Click, AddressOf rtbCard1B1_Click
                    End If
                Next
                flagBingo = False
            End If
        Next cardNum
        ' From here on, the state reset covers the whole form whether or not any card was cleared:
        ' rtbChatLength returns to 0, Timer1 stops and the auto-mark button gets back its idle
        ' text and system color.
        rtbChatLength = 0
        Timer1.Stop()
        btnActivateAutoMark.Text = "Activate Auto"
        btnActivateAutoMark.BackColor = SystemColors.Control

        ' Assigning the Integer 75 to Text relies on implicit conversion to a string. The label
        ' and leftNumbers both go back to 75 so they stay in step.
        lblNumbersLeft.Text = 75
        leftNumbers = 75
        flagBingo = False
        flagJackpot = False
        blockNumber = ""
        afterBingoCount = 0
    End Sub
    ''' <summary>
    ''' Runs the same reset as ClearCardsAndMaintainNumbersToolStripMenuItem_Click, then fills cards
    ''' with new numbers.
    ''' </summary>
    Private Sub ClearCardsAndRegenerateNumbersToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClearCardsAndRegenerateNumbersToolStripMenuItem.Click
        For cardNum = 1 To 10
            If Me.Controls.Find("lblRegisterCard" + cardNum.ToString(), True)(0).Text = "Card Registered" Then
                For i = 1 To 5
                    Dim rtbB, rtbN, rtbI, rtbG, rtbO, lblRegister As Control
                    rtbB = Me.Controls.Find("rtbCard" & cardNum.ToString() & "B" & i.ToString, True)(0)
                    rtbI = Me.Controls.Find("rtbCard" & cardNum.ToString() & "I" & i.ToString, True)(0)
                    rtbN = Me.Controls.Find("rtbCard" & cardNum.ToString() & "N" & i.ToString, True)(0)
                    rtbG = Me.Controls.Find("rtbCard" & cardNum.ToString() & "G" & i.ToString, True)(0)
                    rtbO = Me.Controls.Find("rtbCard" & cardNum.ToString() & "O" & i.ToString, True)(0)
                    rtbB.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbI.BackColor = Color.FromArgb(&HFFA0A0A0)
                    If rtbN.BackColor = Color.DodgerBlue AndAlso i = 3 Then
                        rtbN.BackColor = Color.Red
                        rtbN.ForeColor = Color.Red
                    End If
                    If Equals(rtbN.Name, "rtbCard" & cardNum.ToString() & "N3") = False Then
                        rtbN.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If
                    rtbG.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbO.BackColor = Color.FromArgb(&HFFA0A0A0)
                    lblRegister = Me.Controls.Find("lblRegisterCard" + cardNum.ToString(), True)(0)
                    lblRegister.Text = "Register Card " + cardNum.ToString()
                    lblRegister.ForeColor = Color.White
                Next i
                arrInt(cardNum) = 0
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0
                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()
                For Each c As Control In Me.Controls
                    If TypeOf c Is RichTextBox AndAlso c.Name.Contains("rtbCard" + cardNum.ToString()) AndAlso Not (cardNum = 1 AndAlso c.Name.Contains("rtbCard10")) Then
                        RemoveHandler c.DoubleClick, AddressOf TransferToLabel
                        AddHandler c.DoubleClick, AddressOf DoubleClicked
                        RemoveHandler c.Click, AddressOf ChangeColor
                        AddHandler c.Click, AddressOf rtbCard1B1_Click
                    End If
                Next
                flagBingo = False
            End If
        Next cardNum
        rtbChatLength = 0
        Timer1.Stop()
        btnActivateAutoMark.Text = "Activate Auto"
        btnActivateAutoMark.BackColor = SystemColors.Control

        lblNumbersLeft.Text = 75
        leftNumbers = 75
        flagBingo = False
        flagJackpot = False
        blockNumber = ""
        afterBingoCount = 0
        ' These checks run after the reset, so each card just cleared already reads "Register Card
        ' n" and is refilled. Cards that were never registered are refilled too, and a card whose
        ' label shows any other text is left as it is.
        If lblRegisterCard1.Text = "Register Card 1" Then
            PopulateRandomNumberOnCard1()
        End If
        If lblRegisterCard2.Text = "Register Card 2" Then
            PopulateRandomNumberOnCard2()
        End If
        If lblRegisterCard3.Text = "Register Card 3" Then
            PopulateRandomNumberOnCard3()
        End If
        If lblRegisterCard4.Text = "Register Card 4" Then
            PopulateRandomNumberOnCard4()
        End If
        If lblRegisterCard5.Text = "Register Card 5" Then
            PopulateRandomNumberOnCard5()
        End If
        If lblRegisterCard6.Text = "Register Card 6" Then
            PopulateRandomNumberOnCard6()
        End If
        If lblRegisterCard7.Text = "Register Card 7" Then
            PopulateRandomNumberOnCard7()
        End If
        If lblRegisterCard8.Text = "Register Card 8" Then
            PopulateRandomNumberOnCard8()
        End If
        If lblRegisterCard9.Text = "Register Card 9" Then
            PopulateRandomNumberOnCard9()
        End If
        If lblRegisterCard10.Text = "Register Card 10" Then
            PopulateRandomNumberOnCard10()
        End If
    End Sub
    ''' <summary>
    ''' Card-1-only form of the maintain command; the one-pass loop For cardNum = 1 To 1 reuses the
    ''' all-cards body unchanged. The combo indexes, the eight collections, Timer1, leftNumbers and
    ''' the flags are still reset for the whole form, not just for card 1.
    ''' </summary>
    Private Sub ClearCard1AndMaintainNumbersToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClearCard1AndMaintainNumbersToolStripMenuItem.Click
        For cardNum = 1 To 1
            If Me.Controls.Find("lblRegisterCard" + cardNum.ToString(), True)(0).Text = "Card Registered" Then
                For i = 1 To 5
                    Dim rtbB, rtbN, rtbI, rtbG, rtbO, lblRegister As Control
                    rtbB = Me.Controls.Find("rtbCard" & cardNum.ToString() & "B" & i.ToString, True)(0)
                    rtbI = Me.Controls.Find("rtbCard" & cardNum.ToString() & "I" & i.ToString, True)(0)
                    rtbN = Me.Controls.Find("rtbCard" & cardNum.ToString() & "N" & i.ToString, True)(0)
                    rtbG = Me.Controls.Find("rtbCard" & cardNum.ToString() & "G" & i.ToString, True)(0)
                    rtbO = Me.Controls.Find("rtbCard" & cardNum.ToString() & "O" & i.ToString, True)(0)
                    rtbB.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbI.BackColor = Color.FromArgb(&HFFA0A0A0)
                    If rtbN.BackColor = Color.DodgerBlue AndAlso i = 3 Then
                        rtbN.BackColor = Color.Red
                        rtbN.ForeColor = Color.Red
                    End If
                    If Equals(rtbN.Name, "rtbCard" & cardNum.ToString() & "N3") = False Then
                        rtbN.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If
                    rtbG.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbO.BackColor = Color.FromArgb(&HFFA0A0A0)
                    lblRegister = Me.Controls.Find("lblRegisterCard" + cardNum.ToString(), True)(0)
                    lblRegister.Text = "Register Card " + cardNum.ToString()
                    lblRegister.ForeColor = Color.White
                Next i
                arrInt(cardNum) = 0
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0
                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()
                For Each c As Control In Me.Controls
                    ' The rtbCard10 exclusion always applies here because cardNum is always 1.
                    ' Without it, clearing card 1 would also swap card 10's handlers.
                    If TypeOf c Is RichTextBox AndAlso c.Name.Contains("rtbCard" + cardNum.ToString()) AndAlso Not (cardNum = 1 AndAlso c.Name.Contains("rtbCard10")) Then
                        RemoveHandler c.DoubleClick, AddressOf TransferToLabel
                        AddHandler c.DoubleClick, AddressOf DoubleClicked
                        RemoveHandler c.Click, AddressOf ChangeColor
                        AddHandler c.Click, AddressOf rtbCard1B1_Click
                    End If
                Next
                flagBingo = False
            End If
        Next cardNum
        rtbChatLength = 0
        Timer1.Stop()
        btnActivateAutoMark.Text = "Activate Auto"
        btnActivateAutoMark.BackColor = SystemColors.Control

        lblNumbersLeft.Text = 75
        leftNumbers = 75
        flagBingo = False
        flagJackpot = False
        blockNumber = ""
        afterBingoCount = 0
    End Sub
    ''' <summary>
    ''' Clears card 1 as the maintain variant does, then refills only card 1.
    ''' </summary>
    Private Sub ClearCard1AndRegenerateNumbersToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClearCard1AndRegenerateNumbersToolStripMenuItem.Click
        For cardNum = 1 To 1
            If Me.Controls.Find("lblRegisterCard" + cardNum.ToString(), True)(0).Text = "Card Registered" Then
                For i = 1 To 5
                    Dim rtbB, rtbN, rtbI, rtbG, rtbO, lblRegister As Control
                    rtbB = Me.Controls.Find("rtbCard" & cardNum.ToString() & "B" & i.ToString, True)(0)
                    rtbI = Me.Controls.Find("rtbCard" & cardNum.ToString() & "I" & i.ToString, True)(0)
                    rtbN = Me.Controls.Find("rtbCard" & cardNum.ToString() & "N" & i.ToString, True)(0)
                    rtbG = Me.Controls.Find("rtbCard" & cardNum.ToString() & "G" & i.ToString, True)(0)
                    rtbO = Me.Controls.Find("rtbCard" & cardNum.ToString() & "O" & i.ToString, True)(0)
                    rtbB.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbI.BackColor = Color.FromArgb(&HFFA0A0A0)
                    If rtbN.BackColor = Color.DodgerBlue AndAlso i = 3 Then
                        rtbN.BackColor = Color.Red
                        rtbN.ForeColor = Color.Red
                    End If
                    If Equals(rtbN.Name, "rtbCard" & cardNum.ToString() & "N3") = False Then
                        rtbN.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If
                    rtbG.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbO.BackColor = Color.FromArgb(&HFFA0A0A0)
                    lblRegister = Me.Controls.Find("lblRegisterCard" + cardNum.ToString(), True)(0)
                    lblRegister.Text = "Register Card " + cardNum.ToString()
                    lblRegister.ForeColor = Color.White
                Next i
                arrInt(cardNum) = 0
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0
                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()
                For Each c As Control In Me.Controls
                    If TypeOf c Is RichTextBox AndAlso c.Name.Contains("rtbCard" + cardNum.ToString()) AndAlso Not (cardNum = 1 AndAlso c.Name.Contains("rtbCard10")) Then
                        RemoveHandler c.DoubleClick, AddressOf TransferToLabel
                        AddHandler c.DoubleClick, AddressOf DoubleClicked
                        RemoveHandler c.Click, AddressOf ChangeColor
                        AddHandler c.Click, AddressOf rtbCard1B1_Click
                    End If
                Next
                flagBingo = False
            End If
        Next cardNum
        rtbChatLength = 0
        Timer1.Stop()
        btnActivateAutoMark.Text = "Activate Auto"
        btnActivateAutoMark.BackColor = SystemColors.Control

        lblNumbersLeft.Text = 75
        leftNumbers = 75
        flagBingo = False
        flagJackpot = False
        blockNumber = ""
        afterBingoCount = 0
        ' Only card 1 is tested and refilled; other unregistered cards keep their numbers under
        ' this command.
        If lblRegisterCard1.Text = "Register Card 1" Then
            PopulateRandomNumberOnCard1()
        End If
    End Sub

    ''' <summary>
    ''' Card-2-only form of the maintain command, using the same one-pass loop, with the same
    ''' form-wide resets after it.
    ''' </summary>
    Private Sub ClearCard2AndMaintainNumbersToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClearCard2AndMaintainNumbersToolStripMenuItem.Click
        For cardNum = 2 To 2
            If Me.Controls.Find("lblRegisterCard" + cardNum.ToString(), True)(0).Text = "Card Registered" Then
                For i = 1 To 5
                    Dim rtbB, rtbN, rtbI, rtbG, rtbO, lblRegister As Control
                    rtbB = Me.Controls.Find("rtbCard" & cardNum.ToString() & "B" & i.ToString, True)(0)
                    rtbI = Me.Controls.Find("rtbCard" & cardNum.ToString() & "I" & i.ToString, True)(0)
                    rtbN = Me.Controls.Find("rtbCard" & cardNum.ToString() & "N" & i.ToString, True)(0)
                    rtbG = Me.Controls.Find("rtbCard" & cardNum.ToString() & "G" & i.ToString, True)(0)
                    rtbO = Me.Controls.Find("rtbCard" & cardNum.ToString() & "O" & i.ToString, True)(0)
                    rtbB.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbI.BackColor = Color.FromArgb(&HFFA0A0A0)
                    If rtbN.BackColor = Color.DodgerBlue AndAlso i = 3 Then
                        rtbN.BackColor = Color.Red
                        rtbN.ForeColor = Color.Red
                    End If
                    If Equals(rtbN.Name, "rtbCard" & cardNum.ToString() & "N3") = False Then
                        rtbN.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If
                    rtbG.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbO.BackColor = Color.FromArgb(&HFFA0A0A0)
                    lblRegister = Me.Controls.Find("lblRegisterCard" + cardNum.ToString(), True)(0)
                    lblRegister.Text = "Register Card " + cardNum.ToString()
                    lblRegister.ForeColor = Color.White
                Next i
                arrInt(cardNum) = 0
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0
                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()
                For Each c As Control In Me.Controls
                    ' No exclusion is needed here, since "rtbCard2" does not occur in the names of
                    ' cards 1 or 3 to 10.
                    If TypeOf c Is RichTextBox AndAlso c.Name.Contains("rtbCard" + cardNum.ToString()) Then
                        RemoveHandler c.DoubleClick, AddressOf TransferToLabel
                        AddHandler c.DoubleClick, AddressOf DoubleClicked
                        RemoveHandler c.Click, AddressOf ChangeColor
                        AddHandler c.Click, AddressOf rtbCard1B1_Click
                    End If
                Next
                flagBingo = False
            End If
        Next cardNum
        rtbChatLength = 0
        Timer1.Stop()
        btnActivateAutoMark.Text = "Activate Auto"
        btnActivateAutoMark.BackColor = SystemColors.Control

        ' As in the other clear commands, the numbers-left count returns to 75 on the label and in
        ' leftNumbers even if card 2 was not registered.
        lblNumbersLeft.Text = 75
        leftNumbers = 75
        flagBingo = False
        flagJackpot = False
        blockNumber = ""
        afterBingoCount = 0
    End Sub

End Class
