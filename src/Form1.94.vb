' Menu handlers that reset one bingo card (cards 2 to 5) along with the game-wide state, so a new
' round can start. Each handler builds control names from the card number and finds the card's 25
' cells and its registration label. Only when that label reads "Card Registered" does it grey the
' cells (the centre cell is handled separately), zero the card's slot in arrInt, clear the shared
' pattern collections and switch the cells' click and double-click handlers. Whether or not the
' card was registered, it then stops Timer1, resets the auto-mark button, sets the
' remaining-number count back to 75 and clears the bingo and jackpot flags. The "Regenerate"
' handlers then refill the card through PopulateRandomNumberOnCardN, while the "Maintain" handlers
' never touch cell text, so the same numbers stay.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Menu to clear"
#Region "Card 2 to 5"
#Region " Menu Items "


    ''' <summary>
    ''' Clears card 2 and refills it with new numbers. The outer loop runs exactly once, with x = 2,
    ''' so every control name is built from x and the body matches the other card handlers.
    ''' </summary>
    Private Sub ClearCard2AndRegenerateNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCard2AndRegenerateNumbersToolStripMenuItem.Click
        Dim x As Integer = 2

        Do While x <= 2
            ' Find searches nested containers and returns an array, and indexing it with (0)
            ' throws IndexOutOfRangeException if no control has that name. Any text other than
            ' exactly "Card Registered" skips the whole per-card reset.
            If Controls.Find("lblRegisterCard" & x, True)(0).Text = "Card Registered" Then
                Dim cardB1, cardI1, cardN1, cardG1, cardO1 As Control
                Dim y As Integer = 1

                ' Each of the five row passes fetches one cell per column, so all 25 cells from
                ' rtbCard2B1 through rtbCard2O5 are visited.
                Do While y <= 5
                    cardB1 = Controls.Find("rtbCard" & x & "B" & y, True)(0)
                    cardI1 = Controls.Find("rtbCard" & x & "I" & y, True)(0)
                    cardN1 = Controls.Find("rtbCard" & x & "N" & y, True)(0)
                    cardG1 = Controls.Find("rtbCard" & x & "G" & y, True)(0)
                    cardO1 = Controls.Find("rtbCard" & x & "O" & y, True)(0)

                    ' Every cell except the centre one gets this same fixed colour, which is how
                    ' an unmarked cell looks.
                    cardB1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    cardI1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    ' Only the centre cell (column N, row 3) is tested. If it is DodgerBlue it
                    ' becomes red on red, so any text it shows blends into the background.
                    If cardN1.BackColor = Color.DodgerBlue AndAlso y = 3 Then
                        cardN1.BackColor = Color.Red
                        cardN1.ForeColor = Color.Red
                    End If

                    ' The name test excludes rtbCard2N3, so it keeps the colour it has: red after
                    ' the step above, or its previous colour otherwise. The other four N cells are
                    ' greyed.
                    If Not cardN1.Name.Equals("rtbCard" & x & "N3") Then
                        cardN1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If
                    cardG1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    cardO1.BackColor = Color.FromArgb(&HFFA0A0A0)

                    ' The label is looked up and reset on each of the five passes, which ends in
                    ' the same state as doing it once. Its new text is what the regenerate check
                    ' at the end relies on.
                    Dim newRegisterCard As Control = Controls.Find("lblRegisterCard" & x, True)(0)
                    newRegisterCard.Text = "Register Card " & x
                    newRegisterCard.ForeColor = Color.White

                    y += 1
                Loop

                ' Setting this card's slot in arrInt to zero records that the card is no longer
                ' registered.
                arrInt(x) = 0

                ' Assigning SelectedIndex raises SelectedIndexChanged whenever the index actually
                ' changes, so any handlers on these combo boxes run as part of the reset.
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0

                ' These collections are form fields and are not indexed by card, so clearing them
                ' drops their contents for every card, not just card 2.
                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()

                ' Unlike Find, iterating Controls visits only the form's direct children. Any cell
                ' inside a panel or group box is not reached by this loop. The name filter matches
                ' every RichTextBox whose name contains rtbCard2.
                For Each rtbB1 As Control In Controls
                    If TypeOf rtbB1 Is RichTextBox Then
                        If rtbB1.Name.Contains("rtbCard" & x) Then
                            ' RemoveHandler does nothing when the handler is not attached, so this
                            ' swap runs without error whichever handlers the cell currently has.
                            ' Afterwards double-click goes to DoubleClicked and click goes to
                            ' rtbCard1B1_Click.
                            RemoveHandler rtbB1.DoubleClick, AddressOf TransferToLabel
                            AddHandler rtbB1.DoubleClick, AddressOf DoubleClicked

                            RemoveHandler rtbB1.Click, AddressOf ChangeColor
                            AddHandler rtbB1.Click, AddressOf Me.rtbCard1B1_Click
                        End If
                    End If
                Next

                flagBingo = False
            End If

            x += 1
        Loop

        ' Everything from here runs even when the card was not registered: the chat length
        ' counter, the auto-mark timer and the button's caption and colour all go back to their
        ' starting values.
        rtbChatLength = 0

        Timer1.Stop()

        btnActivateAutoMark.Text = "Activate Auto"
        btnActivateAutoMark.BackColor = SystemColors.Control

        ' 75 is the size of a standard 75-ball game (15 numbers per B-I-N-G-O column). The label
        ' takes the Integer through an implicit string conversion, and leftNumbers is set to the
        ' same value so the two stay in step.
        lblNumbersLeft.Text = 75
        leftNumbers = 75

        ' Both win flags, blockNumber and afterBingoCount return to false, empty and zero, so the
        ' next round starts with no win recorded.
        flagBingo = False
        flagJackpot = False
        blockNumber = ""
        afterBingoCount = 0

        ' A registered card was relabelled "Register Card 2" above, so after a reset this test
        ' passes and the card gets fresh random numbers. A card whose label holds any other text
        ' keeps its cells as they are.
        If lblRegisterCard2.Text = "Register Card 2" Then
            PopulateRandomNumberOnCard2()
        End If

    End Sub

    ''' <summary>
    ''' Card 3 reset that keeps the card's numbers. It has no repopulation step, so only colours,
    ''' the label, handlers and game state change, and the numbers already in the cells stay for the
    ''' next round.
    ''' </summary>
    Private Sub ClearCard3AndMaintainNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCard3AndMaintainNumbersToolStripMenuItem.Click
        Dim x As Integer = 3

        Do While x <= 3
            ' If card 3 is not registered, the cell reset is skipped, but the game-wide reset
            ' after the loop still runs.
            If Controls.Find("lblRegisterCard" & x, True)(0).Text = "Card Registered" Then
                Dim cardB1, cardI1, cardN1, cardG1, cardO1 As Control
                Dim y As Integer = 1

                Do While y <= 5
                    cardB1 = Controls.Find("rtbCard" & x & "B" & y, True)(0)
                    cardI1 = Controls.Find("rtbCard" & x & "I" & y, True)(0)
                    cardN1 = Controls.Find("rtbCard" & x & "N" & y, True)(0)
                    cardG1 = Controls.Find("rtbCard" & x & "G" & y, True)(0)
                    cardO1 = Controls.Find("rtbCard" & x & "O" & y, True)(0)

                    cardB1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    cardI1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    ' Example: if rtbCard3N3 is DodgerBlue on the y = 3 pass, it ends red on red.
                    ' On passes 1, 2, 4 and 5 cardN1 is a different N cell, so the test cannot
                    ' fire.
                    If cardN1.BackColor = Color.DodgerBlue AndAlso y = 3 Then
                        cardN1.BackColor = Color.Red
                        cardN1.ForeColor = Color.Red
                    End If

                    ' Because of this name test, rtbCard3N3 is the only one of the 25 cells that
                    ' is never set to the grey colour.
                    If Not cardN1.Name.Equals("rtbCard" & x & "N3") Then
                        cardN1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If
                    cardG1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    cardO1.BackColor = Color.FromArgb(&HFFA0A0A0)

                    Dim newRegisterCard As Control = Controls.Find("lblRegisterCard" & x, True)(0)
                    newRegisterCard.Text = "Register Card " & x
                    newRegisterCard.ForeColor = Color.White

                    y += 1
                Loop

                ' arrInt is indexed directly by card number, so slot 3 belongs to this card.
                arrInt(x) = 0

                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0

                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()

                ' Only RichTextBoxes that are direct children of the form and whose names contain
                ' rtbCard3 have their handlers switched.
                For Each rtbB1 As Control In Controls
                    If TypeOf rtbB1 Is RichTextBox Then
                        If rtbB1.Name.Contains("rtbCard" & x) Then
                            RemoveHandler rtbB1.DoubleClick, AddressOf TransferToLabel
                            AddHandler rtbB1.DoubleClick, AddressOf DoubleClicked

                            RemoveHandler rtbB1.Click, AddressOf ChangeColor
                            AddHandler rtbB1.Click, AddressOf Me.rtbCard1B1_Click
                        End If
                    End If
                Next

                flagBingo = False
            End If

            x += 1
        Loop

        ' This state is shared with the other cards, so clearing one card also stops auto-marking
        ' and resets the count for the whole game.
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
    ''' Card 3 reset that then regenerates the numbers: the same steps as the maintain handler,
    ''' followed by a refill when the label reads "Register Card 3".
    ''' </summary>
    Private Sub ClearCard3AndRegenerateNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCard3AndRegenerateNumbersToolStripMenuItem.Click
        Dim x As Integer = 3

        Do While x <= 3
            If Controls.Find("lblRegisterCard" & x, True)(0).Text = "Card Registered" Then
                Dim cardB1, cardI1, cardN1, cardG1, cardO1 As Control
                Dim y As Integer = 1

                Do While y <= 5
                    cardB1 = Controls.Find("rtbCard" & x & "B" & y, True)(0)
                    cardI1 = Controls.Find("rtbCard" & x & "I" & y, True)(0)
                    cardN1 = Controls.Find("rtbCard" & x & "N" & y, True)(0)
                    cardG1 = Controls.Find("rtbCard" & x & "G" & y, True)(0)
                    cardO1 = Controls.Find("rtbCard" & x & "O" & y, True)(0)

                    cardB1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    cardI1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    ' The centre rule is the same as on the other cards: DodgerBlue becomes red in
                    ' both fore and back colour, and nothing else is recoloured by this test.
                    If cardN1.BackColor = Color.DodgerBlue AndAlso y = 3 Then
                        cardN1.BackColor = Color.Red
                        cardN1.ForeColor = Color.Red
                    End If

                    If Not cardN1.Name.Equals("rtbCard" & x & "N3") Then
                        cardN1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If

                    cardG1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    cardO1.BackColor = Color.FromArgb(&HFFA0A0A0)

                    Dim newRegisterCard As Control = Controls.Find("lblRegisterCard" & x, True)(0)
                    newRegisterCard.Text = "Register Card " & x
                    newRegisterCard.ForeColor = Color.White

                    y += 1
                Loop

                ' Zeroing arrInt(3) happens only inside the registered branch, so an unregistered
                ' card leaves its slot unchanged.
                arrInt(x) = 0

                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0

                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()

                ' The name filter keeps card 3's cells and leaves cells of other cards with their
                ' current handlers.
                For Each rtbB1 As Control In Controls
                    If TypeOf rtbB1 Is RichTextBox Then
                        If rtbB1.Name.Contains("rtbCard" & x) Then
                            RemoveHandler rtbB1.DoubleClick, AddressOf TransferToLabel
                            AddHandler rtbB1.DoubleClick, AddressOf DoubleClicked

                            RemoveHandler rtbB1.Click, AddressOf ChangeColor
                            AddHandler rtbB1.Click, AddressOf Me.rtbCard1B1_Click
                        End If
                    End If
                Next

                flagBingo = False
            End If

            x += 1
        Loop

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

        ' This test reads the label after the reset. A registered card always passes it, because
        ' its label was just set to this exact text.
        If lblRegisterCard3.Text = "Register Card 3" Then
            PopulateRandomNumberOnCard3()
        End If
    End Sub

    ''' <summary>
    ''' Card 4 reset that keeps the numbers: it recolours and unregisters the card and resets game
    ''' state without calling PopulateRandomNumberOnCard4.
    ''' </summary>
    Private Sub ClearCard4AndMaintainNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCard4AndMaintainNumbersToolStripMenuItem.Click
        Dim x As Integer = 4

        Do While x <= 4
            ' The whole per-card block depends on lblRegisterCard4 reading "Card Registered".
            If Controls.Find("lblRegisterCard" & x, True)(0).Text = "Card Registered" Then
                Dim cardB1, cardI1, cardN1, cardG1, cardO1 As Control
                Dim y As Integer = 1

                Do While y <= 5
                    cardB1 = Controls.Find("rtbCard" & x & "B" & y, True)(0)
                    cardI1 = Controls.Find("rtbCard" & x & "I" & y, True)(0)
                    cardN1 = Controls.Find("rtbCard" & x & "N" & y, True)(0)
                    cardG1 = Controls.Find("rtbCard" & x & "G" & y, True)(0)
                    cardO1 = Controls.Find("rtbCard" & x & "O" & y, True)(0)

                    cardB1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    cardI1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    If cardN1.BackColor = Color.DodgerBlue AndAlso y = 3 Then
                        cardN1.BackColor = Color.Red
                        cardN1.ForeColor = Color.Red
                    End If

                    ' As on the other cards, rtbCard4N3 keeps its colour while the other 24 cells
                    ' turn grey.
                    If Not cardN1.Name.Equals("rtbCard" & x & "N3") Then
                        cardN1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If
                    cardG1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    cardO1.BackColor = Color.FromArgb(&HFFA0A0A0)

                    Dim newRegisterCard As Control = Controls.Find("lblRegisterCard" & x, True)(0)
                    newRegisterCard.Text = "Register Card " & x
                    newRegisterCard.ForeColor = Color.White

                    y += 1
                Loop

                ' Card 4's slot in arrInt is zeroed before the combo boxes are reset, so any
                ' SelectedIndexChanged logic already sees the card as unregistered.
                arrInt(x) = 0
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0

                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()

                ' Handlers are switched only for direct-child RichTextBoxes whose names contain
                ' rtbCard4.
                For Each rtbB1 As Control In Controls
                    If TypeOf rtbB1 Is RichTextBox Then
                        If rtbB1.Name.Contains("rtbCard" & x) Then
                            RemoveHandler rtbB1.DoubleClick, AddressOf TransferToLabel
                            AddHandler rtbB1.DoubleClick, AddressOf DoubleClicked

                            RemoveHandler rtbB1.Click, AddressOf ChangeColor
                            AddHandler rtbB1.Click, AddressOf Me.rtbCard1B1_Click
                        End If
                    End If
                Next

                flagBingo = False
            End If

            x += 1
        Loop

        rtbChatLength = 0

        Timer1.Stop()

        btnActivateAutoMark.Text = "Activate Auto"
        btnActivateAutoMark.BackColor = SystemColors.Control

        ' The count starts again at 75 even though this handler keeps the numbers on the card.
        lblNumbersLeft.Text = 75
        leftNumbers = 75

        flagBingo = False
        flagJackpot = False
        blockNumber = ""
        afterBingoCount = 0

    End Sub

    ''' <summary>
    ''' Card 4 reset that regenerates the numbers: the shared reset steps, then a refill through
    ''' PopulateRandomNumberOnCard4.
    ''' </summary>
    Private Sub ClearCard4AndRegenerateNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCard4AndRegenerateNumbersToolStripMenuItem.Click

        Dim x As Integer = 4

        Do While x <= 4
            ' An unregistered card 4 skips the recolouring and handler switch, but the game-wide
            ' reset below still runs.
            If Controls.Find("lblRegisterCard" & x, True)(0).Text = "Card Registered" Then
                Dim cardB1, cardI1, cardN1, cardG1, cardO1 As Control
                Dim y As Integer = 1

                Do While y <= 5
                    cardB1 = Controls.Find("rtbCard" & x & "B" & y, True)(0)
                    cardI1 = Controls.Find("rtbCard" & x & "I" & y, True)(0)
                    cardN1 = Controls.Find("rtbCard" & x & "N" & y, True)(0)
                    cardG1 = Controls.Find("rtbCard" & x & "G" & y, True)(0)
                    cardO1 = Controls.Find("rtbCard" & x & "O" & y, True)(0)

                    cardB1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    cardI1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    If cardN1.BackColor = Color.DodgerBlue AndAlso y = 3 Then
                        cardN1.BackColor = Color.Red
                        cardN1.ForeColor = Color.Red
                    End If

                    If Not cardN1.Name.Equals("rtbCard" & x & "N3") Then
                        cardN1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If

                    cardG1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    cardO1.BackColor = Color.FromArgb(&HFFA0A0A0)

                    Dim newRegisterCard As Control = Controls.Find("lblRegisterCard" & x, True)(0)
                    newRegisterCard.Text = "Register Card " & x
                    newRegisterCard.ForeColor = Color.White

                    y += 1
                Loop

                ' The card's registration slot is zeroed only when the card was registered.
                arrInt(x) = 0

                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0

                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()

                For Each rtbB1 As Control In Controls
                    If TypeOf rtbB1 Is RichTextBox Then
                        If rtbB1.Name.Contains("rtbCard" & x) Then
                            RemoveHandler rtbB1.DoubleClick, AddressOf TransferToLabel
                            AddHandler rtbB1.DoubleClick, AddressOf DoubleClicked

                            RemoveHandler rtbB1.Click, AddressOf ChangeColor
                            AddHandler rtbB1.Click, AddressOf Me.rtbCard1B1_Click
                        End If
                    End If
                Next

                flagBingo = False
            End If

            x += 1
        Loop


        ' The round-wide reset matches the maintain handlers, so both menu choices leave the game
        ' in the same state apart from the cell numbers.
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

        ' The refill depends on the label text set inside the loop. If the label never had "Card
        ' Registered" and holds some other text, no new numbers are drawn.
        If lblRegisterCard4.Text = "Register Card 4" Then
            PopulateRandomNumberOnCard4()
        End If

    End Sub

    ''' <summary>
    ''' Card 5 reset that keeps the numbers: it greys the cells, keeps the centre cell's colour and
    ''' unregisters the card without refilling it.
    ''' </summary>
    Private Sub ClearCard5AndMaintainNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCard5AndMaintainNumbersToolStripMenuItem.Click
        Dim x As Integer = 5

        Do While x <= 5
            ' As on the other cards, Find(...)(0) throws if lblRegisterCard5 does not exist
            ' anywhere in the form's control tree.
            If Controls.Find("lblRegisterCard" & x, True)(0).Text = "Card Registered" Then
                Dim cardB1, cardI1, cardN1, cardG1, cardO1 As Control
                Dim y As Integer = 1

                Do While y <= 5
                    cardB1 = Controls.Find("rtbCard" & x & "B" & y, True)(0)
                    cardI1 = Controls.Find("rtbCard" & x & "I" & y, True)(0)
                    cardN1 = Controls.Find("rtbCard" & x & "N" & y, True)(0)
                    cardG1 = Controls.Find("rtbCard" & x & "G" & y, True)(0)
                    cardO1 = Controls.Find("rtbCard" & x & "O" & y, True)(0)

                    cardB1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    cardI1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    ' On the y = 3 pass, a DodgerBlue rtbCard5N3 turns red in both colours. Any
                    ' other colour stays unchanged, because the next test also skips this cell.
                    If cardN1.BackColor = Color.DodgerBlue AndAlso y = 3 Then
                        cardN1.BackColor = Color.Red
                        cardN1.ForeColor = Color.Red
                    End If

                    If Not cardN1.Name.Equals("rtbCard" & x & "N3") Then
                        cardN1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If
                    cardG1.BackColor = Color.FromArgb(&HFFA0A0A0)
                    cardO1.BackColor = Color.FromArgb(&HFFA0A0A0)

                    Dim newRegisterCard As Control = Controls.Find("lblRegisterCard" & x, True)(0)
                    newRegisterCard.Text = "Register Card " & x
                    newRegisterCard.ForeColor = Color.White

                    y += 1
                Loop

                ' Setting arrInt(5) to zero releases card 5's registration slot.
                arrInt(x) = 0

                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0

                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()

                ' Cells whose names contain rtbCard5 get DoubleClicked and rtbCard1B1_Click as
                ' their handlers again.
                For Each rtbB1 As Control In Controls
                    If TypeOf rtbB1 Is RichTextBox Then
                        If rtbB1.Name.Contains("rtbCard" & x) Then
                            RemoveHandler rtbB1.DoubleClick, AddressOf TransferToLabel
                            AddHandler rtbB1.DoubleClick, AddressOf DoubleClicked

                            RemoveHandler rtbB1.Click, AddressOf ChangeColor
                            AddHandler rtbB1.Click, AddressOf Me.rtbCard1B1_Click
                        End If
                    End If
                Next

                flagBingo = False
            End If

            x += 1
        Loop

        rtbChatLength = 0

        Timer1.Stop()

        btnActivateAutoMark.Text = "Activate Auto"
        btnActivateAutoMark.BackColor = SystemColors.Control

        ' Both the label and leftNumbers go back to 75 even when card 5 was never registered,
        ' because this part sits outside the registered branch.
        lblNumbersLeft.Text = 75
        leftNumbers = 75

        flagBingo = False
        flagJackpot = False
        blockNumber = ""
        afterBingoCount = 0

    End Sub

#End Region
#End Region
#End Region

End Class
