' Menu handlers that clear one bingo card (card 5, 6, 7 or 8) and reset the round. If the card's
' register label reads "Card Registered", the handler greys the card's cells (the centre N3 keeps
' its colour or turns red), restores the label to "Register Card n", zeroes that card's arrInt
' slot, empties the shared pattern lists and swaps the cells' click handlers. Each handler then
' stops Timer1 and resets the counters and flags for a fresh 75-number draw. The Regenerate
' variants also call the matching PopulateRandomNumberOnCard method when the label reads "Register
' Card n", while the Maintain variants leave the numbers in the cells as they were. Every control
' is found by a composed name, so each rtbCard{n}{letter}{row} and lblRegisterCard{n} control must
' exist.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears card 5 and, if its label then reads "Register Card 5", fills it with fresh numbers. k
    ''' starts at 5 and the loop ends once k exceeds 5, so the body runs exactly once, for card 5.
    ''' </summary>
    Private Sub ClearCard5AndRegenerateNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCard5AndRegenerateNumbersToolStripMenuItem.Click
        Dim k As Integer = 5

        Do
            ' Controls.Find searches nested containers because its second argument is True, and
            ' (0) takes the first match. If no control has that name, the indexer throws, so the
            ' label must exist. Only a card whose label reads exactly "Card Registered" is
            ' cleared; the round-level reset below runs either way.
            If Controls.Find("lblRegisterCard" & k, True)(0).Text = "Card Registered" Then
                ' j walks rows 1 to 5, and each pass handles one cell in each of the B, I, N, G
                ' and O columns. For example, j = 2 on card 5 yields rtbCard5B2, rtbCard5I2,
                ' rtbCard5N2, rtbCard5G2 and rtbCard5O2.
                For j As Integer = 1 To 5
                    Dim labelB As Control = Controls.Find("rtbCard" & k & "B" & j, True)(0)
                    Dim labelI As Control = Controls.Find("rtbCard" & k & "I" & j, True)(0)
                    Dim labelN As Control = Controls.Find("rtbCard" & k & "N" & j, True)(0)
                    Dim labelG As Control = Controls.Find("rtbCard" & k & "G" & j, True)(0)
                    Dim labelO As Control = Controls.Find("rtbCard" & k & "O" & j, True)(0)

                    labelB.BackColor = Color.FromArgb(&HFFA0A0A0)
                    labelI.BackColor = Color.FromArgb(&HFFA0A0A0)

                    ' Only the centre cell can take this branch, because j = 3 makes labelN
                    ' rtbCard5N3. If it is DodgerBlue at this moment, its back and fore colours
                    ' both become red.
                    If labelN.BackColor = Color.DodgerBlue AndAlso j = 3 Then
                        labelN.BackColor = Color.Red
                        labelN.ForeColor = Color.Red
                    End If

                    ' Every N cell except N3 is greyed, and N3 keeps whatever colour it had,
                    ' including the red set just above. For j = 3 the name rtbCard5N3 matches, so
                    ' this branch is skipped.
                    If Not labelN.Name.Equals("rtbCard" & k & "N3") Then
                        labelN.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If

                    labelG.BackColor = Color.FromArgb(&HFFA0A0A0)
                    labelO.BackColor = Color.FromArgb(&HFFA0A0A0)

                    ' The register label is reset on every row pass, and all five passes write the
                    ' same values. After the loop it reads "Register Card 5" in white, which is
                    ' the text the final check of this method tests.
                    Dim label1 As Control = Controls.Find("lblRegisterCard" & k, True)(0)
                    label1.Text = "Register Card " & k
                    label1.ForeColor = Color.White
                Next

                ' The card's arrInt slot is zeroed, indexed by the card number. The combo boxes
                ' return to their first item, and the pattern lists are emptied for the whole
                ' form, not just for this card.
                arrInt(k) = 0
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0
                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()

                ' This walks only the form's direct Controls, unlike the recursive Find above. For
                ' each rich text box whose name contains "rtbCard5", double-click moves from
                ' TransferToLabel to DoubleClicked, and click moves from ChangeColor to
                ' rtbCard1B1_Click. RemoveHandler does nothing when the handler is not attached,
                ' so the swap works whatever the current wiring is.
                For Each objControl As Control In Controls
                    If TypeOf objControl Is RichTextBox AndAlso objControl.Name.Contains("rtbCard" & k) Then
                        RemoveHandler objControl.DoubleClick, AddressOf TransferToLabel
                        AddHandler objControl.DoubleClick, AddressOf DoubleClicked
                        RemoveHandler objControl.Click, AddressOf ChangeColor
                        AddHandler objControl.Click, AddressOf rtbCard1B1_Click
                    End If
                Next

                flagBingo = False
            End If

            k = k + 1
        Loop Until k > 5
        ' This tail runs whether or not the card was registered. The auto-mark timer stops, its
        ' button returns to "Activate Auto" with the default control colour, and both the
        ' on-screen count and leftNumbers go back to 75.
        rtbChatLength = 0
        Timer1.Stop()
        btnActivateAutoMark.Text = "Activate Auto"
        btnActivateAutoMark.BackColor = SystemColors.Control
        ' Assigning the integer 75 to Text relies on Visual Basic's implicit conversion to the
        ' string "75".
        lblNumbersLeft.Text = 75
        leftNumbers = 75
        flagBingo = False
        flagJackpot = False
        blockNumber = ""
        afterBingoCount = 0
        ' Regeneration happens only when the label reads "Register Card 5". That holds after the
        ' clearing loop above has run, or if the label already had that text; any other text skips
        ' it.
        If lblRegisterCard5.Text = "Register Card 5" Then
            PopulateRandomNumberOnCard5()
        End If
    End Sub

    ''' <summary>
    ''' Same clearing as the card 5 handler, applied to card 6, but without a
    ''' PopulateRandomNumberOnCard6 call. The numbers in the cells stay as they were, and only
    ''' colours, registration, handlers and game state change.
    ''' </summary>
    Private Sub ClearCard6AndMaintainNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCard6AndMaintainNumbersToolStripMenuItem.Click
        Dim k As Integer = 6

        Do
            ' A card whose label reads anything other than "Card Registered" is left untouched by
            ' this block. The game-state reset after the loop still runs.
            If Controls.Find("lblRegisterCard" & k, True)(0).Text = "Card Registered" Then
                For j As Integer = 1 To 5
                    Dim labelB As Control = Controls.Find("rtbCard" & k & "B" & j, True)(0)
                    Dim labelI As Control = Controls.Find("rtbCard" & k & "I" & j, True)(0)
                    Dim labelN As Control = Controls.Find("rtbCard" & k & "N" & j, True)(0)
                    Dim labelG As Control = Controls.Find("rtbCard" & k & "G" & j, True)(0)
                    Dim labelO As Control = Controls.Find("rtbCard" & k & "O" & j, True)(0)

                    labelB.BackColor = Color.FromArgb(&HFFA0A0A0)
                    labelI.BackColor = Color.FromArgb(&HFFA0A0A0)

                    ' j = 3 is part of the test, so only rtbCard6N3 can turn red, and only if it
                    ' is DodgerBlue when this line runs.
                    If labelN.BackColor = Color.DodgerBlue AndAlso j = 3 Then
                        labelN.BackColor = Color.Red
                        labelN.ForeColor = Color.Red
                    End If

                    If Not labelN.Name.Equals("rtbCard" & k & "N3") Then
                        labelN.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If

                    labelG.BackColor = Color.FromArgb(&HFFA0A0A0)
                    labelO.BackColor = Color.FromArgb(&HFFA0A0A0)

                    Dim label1 As Control = Controls.Find("lblRegisterCard" & k, True)(0)
                    label1.Text = "Register Card " & k
                    label1.ForeColor = Color.White
                Next

                ' Writing arrInt(6) requires arrInt to hold at least seven elements, indices 0 to
                ' 6.
                arrInt(k) = 0
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0
                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()

                ' Contains("rtbCard6") matches every name that holds that text, such as rtbCard6B1
                ' through rtbCard6O5. Afterwards, double-clicking one of those cells calls
                ' DoubleClicked and clicking it calls rtbCard1B1_Click.
                For Each objControl As Control In Controls
                    If TypeOf objControl Is RichTextBox AndAlso objControl.Name.Contains("rtbCard" & k) Then
                        RemoveHandler objControl.DoubleClick, AddressOf TransferToLabel
                        AddHandler objControl.DoubleClick, AddressOf DoubleClicked
                        RemoveHandler objControl.Click, AddressOf ChangeColor
                        AddHandler objControl.Click, AddressOf rtbCard1B1_Click
                    End If
                Next

                flagBingo = False
            End If

            k = k + 1
        Loop Until k > 6
        ' rtbChatLength, both flags, blockNumber and afterBingoCount return to their start values.
        ' The next draw therefore begins with flagBingo and flagJackpot False, the counters at
        ' zero and 75 numbers left.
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
    ''' Card 6 clear-and-regenerate handler. It takes the same steps as the card 5 one, with every
    ''' composed name built from k = 6.
    ''' </summary>
    Private Sub ClearCard6AndRegenerateNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCard6AndRegenerateNumbersToolStripMenuItem.Click
        Dim k As Integer = 6

        Do
            If Controls.Find("lblRegisterCard" & k, True)(0).Text = "Card Registered" Then
                For j As Integer = 1 To 5
                    Dim labelB As Control = Controls.Find("rtbCard" & k & "B" & j, True)(0)
                    Dim labelI As Control = Controls.Find("rtbCard" & k & "I" & j, True)(0)
                    Dim labelN As Control = Controls.Find("rtbCard" & k & "N" & j, True)(0)
                    Dim labelG As Control = Controls.Find("rtbCard" & k & "G" & j, True)(0)
                    Dim labelO As Control = Controls.Find("rtbCard" & k & "O" & j, True)(0)

                    labelB.BackColor = Color.FromArgb(&HFFA0A0A0)
                    labelI.BackColor = Color.FromArgb(&HFFA0A0A0)

                    If labelN.BackColor = Color.DodgerBlue AndAlso j = 3 Then
                        labelN.BackColor = Color.Red
                        labelN.ForeColor = Color.Red
                    End If

                    If Not labelN.Name.Equals("rtbCard" & k & "N3") Then
                        labelN.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If

                    labelG.BackColor = Color.FromArgb(&HFFA0A0A0)
                    labelO.BackColor = Color.FromArgb(&HFFA0A0A0)

                    ' Every row pass rewrites lblRegisterCard6 to "Register Card 6". That is the
                    ' exact text the PopulateRandomNumberOnCard6 check at the end compares
                    ' against.
                    Dim label1 As Control = Controls.Find("lblRegisterCard" & k, True)(0)
                    label1.Text = "Register Card " & k
                    label1.ForeColor = Color.White
                Next

                arrInt(k) = 0
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0
                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()

                For Each objControl As Control In Controls
                    If TypeOf objControl Is RichTextBox AndAlso objControl.Name.Contains("rtbCard" & k) Then
                        RemoveHandler objControl.DoubleClick, AddressOf TransferToLabel
                        AddHandler objControl.DoubleClick, AddressOf DoubleClicked
                        RemoveHandler objControl.Click, AddressOf ChangeColor
                        AddHandler objControl.Click, AddressOf rtbCard1B1_Click
                    End If
                Next

                flagBingo = False
            End If

            k = k + 1
        Loop Until k > 6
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
        ' PopulateRandomNumberOnCard6 runs only when the label reads "Register Card 6". For a card
        ' that was registered, that is the text written inside the row loop, so the fresh numbers
        ' follow the clearing.
        If lblRegisterCard6.Text = "Register Card 6" Then
            PopulateRandomNumberOnCard6()
        End If
    End Sub

    ''' <summary>
    ''' Clears card 7 while keeping its numbers. The single loop pass uses k = 7 in every name, for
    ''' example lblRegisterCard7 and rtbCard7G4.
    ''' </summary>
    Private Sub ClearCard7AndMaintainNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCard7AndMaintainNumbersToolStripMenuItem.Click
        Dim k As Integer = 7

        Do
            If Controls.Find("lblRegisterCard" & k, True)(0).Text = "Card Registered" Then
                For j As Integer = 1 To 5
                    Dim labelB As Control = Controls.Find("rtbCard" & k & "B" & j, True)(0)
                    Dim labelI As Control = Controls.Find("rtbCard" & k & "I" & j, True)(0)
                    Dim labelN As Control = Controls.Find("rtbCard" & k & "N" & j, True)(0)
                    Dim labelG As Control = Controls.Find("rtbCard" & k & "G" & j, True)(0)
                    Dim labelO As Control = Controls.Find("rtbCard" & k & "O" & j, True)(0)

                    labelB.BackColor = Color.FromArgb(&HFFA0A0A0)
                    labelI.BackColor = Color.FromArgb(&HFFA0A0A0)

                    If labelN.BackColor = Color.DodgerBlue AndAlso j = 3 Then
                        labelN.BackColor = Color.Red
                        labelN.ForeColor = Color.Red
                    End If

                    ' For card 7 this compares against rtbCard7N3. String.Equals is ordinal and
                    ' case-sensitive, so the control's name must match this text exactly for N3 to
                    ' keep its colour.
                    If Not labelN.Name.Equals("rtbCard" & k & "N3") Then
                        labelN.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If

                    labelG.BackColor = Color.FromArgb(&HFFA0A0A0)
                    labelO.BackColor = Color.FromArgb(&HFFA0A0A0)

                    Dim label1 As Control = Controls.Find("lblRegisterCard" & k, True)(0)
                    label1.Text = "Register Card " & k
                    label1.ForeColor = Color.White
                Next

                ' Writing arrInt(7) requires arrInt to have at least eight elements.
                arrInt(k) = 0
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0
                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()

                For Each objControl As Control In Controls
                    If TypeOf objControl Is RichTextBox AndAlso objControl.Name.Contains("rtbCard" & k) Then
                        RemoveHandler objControl.DoubleClick, AddressOf TransferToLabel
                        AddHandler objControl.DoubleClick, AddressOf DoubleClicked
                        RemoveHandler objControl.Click, AddressOf ChangeColor
                        AddHandler objControl.Click, AddressOf rtbCard1B1_Click
                    End If
                Next

                flagBingo = False
            End If

            k = k + 1
        Loop Until k > 7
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
    ''' Card 7 clear-and-regenerate handler. It differs from its Maintain twin only in the final
    ''' PopulateRandomNumberOnCard7 call.
    ''' </summary>
    Private Sub ClearCard7AndRegenerateNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCard7AndRegenerateNumbersToolStripMenuItem.Click
        Dim k As Integer = 7

        Do
            If Controls.Find("lblRegisterCard" & k, True)(0).Text = "Card Registered" Then
                For j As Integer = 1 To 5
                    Dim labelB As Control = Controls.Find("rtbCard" & k & "B" & j, True)(0)
                    Dim labelI As Control = Controls.Find("rtbCard" & k & "I" & j, True)(0)
                    Dim labelN As Control = Controls.Find("rtbCard" & k & "N" & j, True)(0)
                    Dim labelG As Control = Controls.Find("rtbCard" & k & "G" & j, True)(0)
                    Dim labelO As Control = Controls.Find("rtbCard" & k & "O" & j, True)(0)

                    labelB.BackColor = Color.FromArgb(&HFFA0A0A0)
                    labelI.BackColor = Color.FromArgb(&HFFA0A0A0)

                    ' As in the other handlers, a DodgerBlue N3 turns red before the grey pass
                    ' below, which skips N3.
                    If labelN.BackColor = Color.DodgerBlue AndAlso j = 3 Then
                        labelN.BackColor = Color.Red
                        labelN.ForeColor = Color.Red
                    End If

                    If Not labelN.Name.Equals("rtbCard" & k & "N3") Then
                        labelN.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If

                    labelG.BackColor = Color.FromArgb(&HFFA0A0A0)
                    labelO.BackColor = Color.FromArgb(&HFFA0A0A0)

                    Dim label1 As Control = Controls.Find("lblRegisterCard" & k, True)(0)
                    label1.Text = "Register Card " & k
                    label1.ForeColor = Color.White
                Next

                arrInt(k) = 0
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0
                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()

                For Each objControl As Control In Controls
                    If TypeOf objControl Is RichTextBox AndAlso objControl.Name.Contains("rtbCard" & k) Then
                        RemoveHandler objControl.DoubleClick, AddressOf TransferToLabel
                        AddHandler objControl.DoubleClick, AddressOf DoubleClicked
                        RemoveHandler objControl.Click, AddressOf ChangeColor
                        AddHandler objControl.Click, AddressOf rtbCard1B1_Click
                    End If
                Next

                flagBingo = False
            End If

            k = k + 1
        Loop Until k > 7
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
        ' Example: a card 7 whose label already reads "Register Card 7" skips the clearing loop
        ' but still gets new numbers here. A label with any other text gets none.
        If lblRegisterCard7.Text = "Register Card 7" Then
            PopulateRandomNumberOnCard7()
        End If
    End Sub

    ''' <summary>
    ''' Clears card 8 and keeps its numbers; this handler has no PopulateRandomNumberOnCard8 call.
    ''' </summary>
    Private Sub ClearCard8AndMaintainNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCard8AndMaintainNumbersToolStripMenuItem.Click
        Dim k As Integer = 8

        Do
            ' If lblRegisterCard8 is not on the form, Find returns an empty array and (0) throws
            ' before any part of the reset happens.
            If Controls.Find("lblRegisterCard" & k, True)(0).Text = "Card Registered" Then
                For j As Integer = 1 To 5
                    Dim labelB As Control = Controls.Find("rtbCard" & k & "B" & j, True)(0)
                    Dim labelI As Control = Controls.Find("rtbCard" & k & "I" & j, True)(0)
                    Dim labelN As Control = Controls.Find("rtbCard" & k & "N" & j, True)(0)
                    Dim labelG As Control = Controls.Find("rtbCard" & k & "G" & j, True)(0)
                    Dim labelO As Control = Controls.Find("rtbCard" & k & "O" & j, True)(0)

                    labelB.BackColor = Color.FromArgb(&HFFA0A0A0)
                    labelI.BackColor = Color.FromArgb(&HFFA0A0A0)

                    If labelN.BackColor = Color.DodgerBlue AndAlso j = 3 Then
                        labelN.BackColor = Color.Red
                        labelN.ForeColor = Color.Red
                    End If

                    If Not labelN.Name.Equals("rtbCard" & k & "N3") Then
                        labelN.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If

                    labelG.BackColor = Color.FromArgb(&HFFA0A0A0)
                    labelO.BackColor = Color.FromArgb(&HFFA0A0A0)

                    Dim label1 As Control = Controls.Find("lblRegisterCard" & k, True)(0)
                    label1.Text = "Register Card " & k
                    label1.ForeColor = Color.White
                Next

                ' arrInt(8) is the highest index written in this file, so arrInt must reach at
                ' least index 8.
                arrInt(k) = 0
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0
                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()

                For Each objControl As Control In Controls
                    ' Cells of card 8 placed inside a container other than the form itself are not
                    ' visited by this loop. Those cells keep their current click and double-click
                    ' handlers.
                    If TypeOf objControl Is RichTextBox AndAlso objControl.Name.Contains("rtbCard" & k) Then
                        RemoveHandler objControl.DoubleClick, AddressOf TransferToLabel
                        AddHandler objControl.DoubleClick, AddressOf DoubleClicked
                        RemoveHandler objControl.Click, AddressOf ChangeColor
                        AddHandler objControl.Click, AddressOf rtbCard1B1_Click
                    End If
                Next

                flagBingo = False
            End If

            k = k + 1
        Loop Until k > 8
        ' Stopping Timer1 has no effect if it is already stopped, so this reset can run after any
        ' clear, whether or not the card was registered.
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
End Class
