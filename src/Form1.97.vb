' Reads text through DapiGetText on a timer and tracks bingo calls against ten five-by-five cards
' held in text boxes named rtbCard{card}{letter}{row}. Timer1_Tick passes control to
' GetTextAndMakeRed while the auto button reads "Auto On". Otherwise it only records new call
' lines in blockNumber and counts them in afterBingoCount. GetTextAndMakeRed later subtracts that
' count from leftNumbers, keeps the numbers-left label in step, and colours matching cells on
' registered cards, sending a BINGO or JACKPOT message once the matching flag is set. The load and
' save menu items share one fixed text layout of two characters per cell, and loading also refills
' the per-column lists that clearArray empties.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called from Timer1_Tick on each tick while auto marking is on. It does nothing until a game
    ''' is picked in the combo box. Otherwise it refreshes RichTextBox1 and works through cards 1 to
    ''' 10, handling only those whose registration label reads "Card Registered".
    ''' </summary>
    Private Sub GetTextAndMakeRed()
        If ComboBoxBingoGame.Text = "(Select Game)" Then
            Exit Sub
        End If
        'Do Dapi Get Text
        Dim str As Object = New String(Chr(0), 32678)
        RichTextBox1.Text = DapiGetText(CStr(str), Len(str), 5000)

        Dim card As Integer = 1
        Do While card <= 10
            ' Find searches nested controls as well. Each lblRegisterCard1 to lblRegisterCard10
            ' must exist, because Find(...)(0) is read here outside the Try below.
            If Me.Controls.Find("lblRegisterCard" & card, True)(0).Text = "Card Registered" Then
                ' Any exception raised for this card lands in the empty Catch, which drops the
                ' rest of this card's work and carries on with the next card.
                Try
                    Dim isRepeat As Boolean = False
                    ' The scan runs bottom-up, so whichever of the two markers is newest decides
                    ' isRepeat; with neither present it stays False. Lowercasing makes the match
                    ' ignore case.
                    For criteria As Integer = RichTextBox1.Lines.Length - 1 To 0 Step -1
                        If RichTextBox1.Lines(criteria) <> "" Then
                            If RichTextBox1.Lines(criteria).ToLower.Contains("repeating all numbers called") Then
                                isRepeat = True
                                Exit For
                            ElseIf RichTextBox1.Lines(criteria).ToLower.Contains("continuing game") Then
                                isRepeat = False
                                Exit For
                            End If
                        End If
                    Next

                    Dim lineCheck As Integer = 0

                    ' The three branches exclude each other. Counts left by Timer1_Tick come
                    ' first. Next, a leftNumbers lower than the label is only copied to it. Call
                    ' lines are counted only when neither applies and no repeat is in progress.
                    ' Comparing the Integer with the label text relies on late-bound numeric
                    ' conversion of that text.
                    If afterBingoCount > 0 Then
                        'Adjust pointer for calls after activating bingos
                        leftNumbers = leftNumbers - afterBingoCount
                        lblNumbersLeft.Text = leftNumbers
                        afterBingoCount = 0
                    ElseIf leftNumbers < lblNumbersLeft.Text Then
                        'Charges moved to Call as less numbers now Remaining, no need to re-check these lines
                        lblNumbersLeft.Text = leftNumbers
                    ElseIf isRepeat = False Then
                        'Charges not moved from Remaining to Called
                        For line As Integer = RichTextBox1.Lines.Length - 1 To 0 Step -1
                            ' Walks back from the newest line and counts only calls posted below
                            ' the latest remaining-count, new-game or continuing-game line; the
                            ' scan stops on reaching one of them.
                            If RichTextBox1.Lines(line) <> "" Then
                                Dim valLine As String = RichTextBox1.Lines(line)
                                If (valLine.Contains("There are") And valLine.Contains("Numbers Remaining")) Then
                                    Exit For
                                ElseIf valLine.Contains("*** Starting New Game ***") Then
                                    'Start of new game
                                    Exit For
                                ElseIf valLine.Trim().ToLower.Contains("continuing game") Then
                                    'counting game
                                    Exit For
                                End If

                                ' Example: "Host: B - 12" splits on ":" into "Host" and " B - 12",
                                ' then on "-" into " B " and " 12". Only the text between the
                                ' first and second colon is used.
                                Dim splitCheckLine1() As String = valLine.Split(":")
                                If splitCheckLine1.Length > 1 Then
                                    Dim splitCheckLine2() As String = splitCheckLine1(1).Split("-")
                                    ' This is read as (Length = 2) = False, so any number of
                                    ' dash-separated parts other than two skips the line.
                                    If splitCheckLine2.Length = 2 = False Then
                                        'Line not containing a call, likely older charge line: "Remaining"
                                    Else
                                        'Line contains called call, check if we already have block recorded for it
                                        If blockNumber.Contains(splitCheckLine1(1) & ", ") = False Then
                                            ' blockNumber persists between ticks as a ", "-joined
                                            ' list, so each call text lowers the remaining count
                                            ' at most once. The entry is looked up with its ", ",
                                            ' so " B - 1" is not found inside " B - 12".
                                            blockNumber = blockNumber & splitCheckLine1(1) & ", "
                                            'List not containing number already, add to list, check if number should be dropped from Remaining
                                            If splitCheckLine2(0).Trim.Length = 1 And IsNumeric(splitCheckLine2(1).Trim) Then
                                                'called recently, not matched to list, possibly previous call
                                                lblNumbersLeft.Text = lblNumbersLeft.Text - 1
                                                ' leftNumbers is set from the label after each
                                                ' decrement, so the two stay equal. On the next card
                                                ' the second branch then does not apply, and
                                                ' blockNumber stops any recount. Example: label "30"
                                                ' becomes 29.
                                                leftNumbers = lblNumbersLeft.Text
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Next
                    End If

                    ' This pass colours cells. It walks back from the newest line and stops at the
                    ' start of the game. It also stops at the latest BINGO or JACKPOT line, but
                    ' only while the matching flag is False; with the flag set it reads past that
                    ' line to earlier calls.
                    If RichTextBox1.Lines.Length > 0 Then
                        For line As Integer = RichTextBox1.Lines.Length - 1 To 0 Step -1
                            If RichTextBox1.Lines(line) <> "" Then
                                Dim lineContent As String = RichTextBox1.Lines(line)
                                If lineContent.Contains("*** Starting New Game ***") Then
                                    Exit For
                                ElseIf flagBingo = False AndAlso lineContent.Contains("*** BINGO ***") Then
                                    Exit For
                                ElseIf flagJackpot = False AndAlso lineContent.Contains("*** JACKPOT ***") Then
                                    Exit For
                                Else
                                    'Check for call here
                                    Dim splitCheckLine1() As String = lineContent.Split(":")
                                    ' Parsed the same way as the counting pass. Calls are not
                                    ' checked against blockNumber here, so every call line in
                                    ' range is compared with the card on every tick.
                                    If splitCheckLine1.Length > 1 Then
                                        Dim splitCheckLine2() As String = splitCheckLine1(1).Split("-")
                                        If splitCheckLine2.Length = 2 = False Then
                                            'Line not containing a call, likely older charge line: "Remaining"
                                        Else
                                            'Line contains called call, check if we already have block recorded for it
                                            If splitCheckLine2(0).Trim.Length = 1 And IsNumeric(splitCheckLine2(1).Trim) Then
                                                'Okay we have valid call in called column, yay
                                                For colCalls As Integer = 1 To 5
                                                    ' Padding turns "7" into "07" so that it equals the
                                                    ' two-character cell text set by the load handler.
                                                    Dim callNumber As String = splitCheckLine2(1).Trim
                                                    If callNumber.Length = 1 Then
                                                        callNumber = "0" & callNumber
                                                    End If
                                                    ' colCalls is the row within the letter's column.
                                                    ' Example: for card 3 and "N - 40" the loop checks
                                                    ' rtbCard3N1 to rtbCard3N5 and acts on any cell
                                                    ' whose text is "40".
                                                    If Me.Controls.Find("rtbCard" & card & splitCheckLine2(0).Trim & colCalls.ToString, True)(0).Text = callNumber Then
                                                        'We have match here, but need to verify there is not already a colored call
                                                        If Me.Controls.Find("rtbCard" & card & splitCheckLine2(0).Trim & colCalls.ToString, True)(0).BackColor <> Color.Red Then
                                                            ChangeColor(Me.Controls.Find("rtbCard" & card & splitCheckLine2(0).Trim & colCalls.ToString, True)(0), Nothing)

                                                            ' The first such match on any registered card uses
                                                            ' up a set flag. The flag is cleared and the message
                                                            ' is sent through DapiESP with RichTextBox2's text.
                                                            ' The button goes back to "Activate Auto", so the
                                                            ' next tick takes Timer1_Tick's recording path. GoTo
                                                            ' then skips the rest of this card.
                                                            If flagBingo = True Then
                                                                flagBingo = False
                                                                DapiESP(RichTextBox2.Text, " *** BINGO *** ", 5000)
                                                                btnActivateAutoMark.Text = "Activate Auto"
                                                                btnActivateAutoMark.BackColor = SystemColors.Control
                                                                GoTo exitFor
                                                            End If
                                                            ' Reached only when no BINGO flag was pending,
                                                            ' because that branch has already jumped away. It
                                                            ' follows the same steps for the jackpot message.
                                                            If flagJackpot = True Then
                                                                flagJackpot = False
                                                                DapiESP(RichTextBox2.Text, " *** JACKPOT *** ", 5000)
                                                                btnActivateAutoMark.Text = "Activate Auto"
                                                                btnActivateAutoMark.BackColor = SystemColors.Control
                                                                GoTo exitFor
                                                            End If
                                                        End If
                                                    End If
                                                Next
                                                'End Match Found
                                            End If
                                        End If
                                    End If
                                End If

                            End If
                        Next
                    End If

                Catch ex As Exception
                End Try
            End If
' The label sits outside both the Try and the registration If, so the GoTo and normal flow both
' land here and the card counter still advances.
exitFor:
            card = card + 1
        Loop
    End Sub

    ''' <summary>
    ''' While auto is off, each tick refreshes RichTextBox1 and records call lines. Each new call in
    ''' the form "letter - number" raises afterBingoCount, which GetTextAndMakeRed subtracts once
    ''' auto is turned on.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If btnActivateAutoMark.Text = "Auto On" Then
            GetTextAndMakeRed()
            Exit Sub
        End If
        'Do Dapi Get Text
        Dim str As Object = New String(Chr(0), 32678)
        RichTextBox1.Text = DapiGetText(CStr(str), Len(str), 5000)
        Try
            For line As Integer = RichTextBox1.Lines.Length - 1 To 0 Step -1
                If RichTextBox1.Lines(line) <> "" Then
                    Dim lineContent As String = RichTextBox1.Lines(line)
                    ' Exit Sub at the newest BINGO or JACKPOT line means only calls posted after
                    ' it are seen. With neither line present, the whole text is scanned.
                    If lineContent.Contains("*** BINGO ***") Then
                        Exit Sub
                    ElseIf lineContent.Contains("*** JACKPOT ***") Then
                        Exit Sub
                    Else
                        'Check for call here
                        Dim splitCheckLine1() As String = lineContent.Split(":")
                        If splitCheckLine1.Length > 1 Then
                            Dim splitCheckLine2() As String = splitCheckLine1(1).Split("-")
                            If splitCheckLine2.Length = 2 = False Then
                                'Line not containing a call, likely older charge line: "Remaining"
                            Else
                                'Line contains called call, check if we already have block recorded for it
                                If blockNumber.Contains(splitCheckLine1(1) & ", ") = False Then
                                    ' blockNumber is shared with GetTextAndMakeRed, so a call
                                    ' recorded here is not counted again there. A call whose
                                    ' letter part is longer than one character is still recorded
                                    ' but not counted. Example: three new call lines raise
                                    ' afterBingoCount by 3.
                                    blockNumber = blockNumber & splitCheckLine1(1) & ", "
                                    'List not containing number already, add to list, check check for Bingo and mark after call numbers
                                    If splitCheckLine2(0).Trim.Length = 1 And IsNumeric(splitCheckLine2(1).Trim) Then
                                        'called recently, not matched to list, possibly previous call
                                        afterBingoCount = afterBingoCount + 1
                                    End If
                                End If
                            End If
                        End If
                    End If


                End If
            Next
        Catch ex As Exception
            'Do nothing...here
        End Try
    End Sub

    ''' <summary>
    ''' Closes the main form. ExitToolStripMenuItem1 below does the same from a second menu item.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Empties all fifty per-column lists, ten cards by B, I, N, G and O. Because of this the load
    ''' handler appends to empty lists, and index 0 of each list is row 1 again.
    ''' </summary>
    Private Sub clearArray()
        strCard1B.Clear()
        strCard1I.Clear()
        strCard1N.Clear()
        strCard1G.Clear()
        strCard1O.Clear()

        strCard2B.Clear()
        strCard2I.Clear()
        strCard2N.Clear()
        strCard2G.Clear()
        strCard2O.Clear()

        strCard3B.Clear()
        strCard3I.Clear()
        strCard3N.Clear()
        strCard3G.Clear()
        strCard3O.Clear()

        strCard4B.Clear()
        strCard4I.Clear()
        strCard4N.Clear()
        strCard4G.Clear()
        strCard4O.Clear()

        strCard5B.Clear()
        strCard5I.Clear()
        strCard5N.Clear()
        strCard5G.Clear()
        strCard5O.Clear()

        strCard6B.Clear()
        strCard6I.Clear()
        strCard6N.Clear()
        strCard6G.Clear()
        strCard6O.Clear()

        strCard7B.Clear()
        strCard7I.Clear()
        strCard7N.Clear()
        strCard7G.Clear()
        strCard7O.Clear()

        strCard8B.Clear()
        strCard8I.Clear()
        strCard8N.Clear()
        strCard8G.Clear()
        strCard8O.Clear()

        strCard9B.Clear()
        strCard9I.Clear()
        strCard9N.Clear()
        strCard9G.Clear()
        strCard9O.Clear()

        strCard10B.Clear()
        strCard10I.Clear()
        strCard10N.Clear()
        strCard10G.Clear()
        strCard10O.Clear()
    End Sub


    ''' <summary>
    ''' Reads ten lines, one per card. Each line is laid out row by row with two characters per cell
    ''' in B, I, N, G, O order, so it needs at least 50 characters. Example: a first line starting
    ''' "0722405561" sets rtbCard1B1 to "07", rtbCard1I1 to "22", rtbCard1N1 to "40", rtbCard1G1 to
    ''' "55" and rtbCard1O1 to "61".
    ''' </summary>
    Private Sub LoadCardSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadCardSetToolStripMenuItem.Click
        Dim openFile As DialogResult = OpenFileDialog1.ShowDialog()

        If openFile = Windows.Forms.DialogResult.OK Then
            ' The lists are cleared only after OK, so cancelling the dialog keeps both the cards
            ' and the lists as they were.
            clearArray()

            Dim strFile As String = OpenFileDialog1.FileName
            Dim sReader As New System.IO.StreamReader(strFile)

            Dim strLine As String = ""
            Dim line As Integer = 1
            Do While line <= 10
                strLine = sReader.ReadLine
                Dim beginPosition As Integer = 0

                For bColSet As Integer = 1 To 5
                    Me.Controls.Find("rtbCard" & line & "B" & bColSet, True)(0).Text = strLine.Substring(beginPosition, 2)
                    ' beginPosition moves by 2 for each cell and 10 for each row, so it ends at 50
                    ' after row 5.
                    beginPosition = beginPosition + 2
                    Me.Controls.Find("rtbCard" & line & "I" & bColSet, True)(0).Text = strLine.Substring(beginPosition, 2)
                    beginPosition = beginPosition + 2
                    Me.Controls.Find("rtbCard" & line & "N" & bColSet, True)(0).Text = strLine.Substring(beginPosition, 2)
                    beginPosition = beginPosition + 2
                    Me.Controls.Find("rtbCard" & line & "G" & bColSet, True)(0).Text = strLine.Substring(beginPosition, 2)
                    beginPosition = beginPosition + 2
                    Me.Controls.Find("rtbCard" & line & "O" & bColSet, True)(0).Text = strLine.Substring(beginPosition, 2)
                    beginPosition = beginPosition + 2

                    ' Rows are added in order, so index 0 of each list is row 1 of that column. B
                    ' is stored as a number, "07" as "7", as the random fill stores it.
                    If line = 1 Then
                        ' CInt needs the B cell to hold a number, because the converted value is
                        ' what gets stored. Every other column keeps the cell text exactly as
                        ' read.
                        strCard1B.Add(CStr(CInt(Me.Controls.Find("rtbCard" & line & "B" & bColSet, True)(0).Text)))
                        strCard1I.Add(Me.Controls.Find("rtbCard" & line & "I" & bColSet, True)(0).Text)
                        strCard1N.Add(Me.Controls.Find("rtbCard" & line & "N" & bColSet, True)(0).Text)
                        strCard1G.Add(Me.Controls.Find("rtbCard" & line & "G" & bColSet, True)(0).Text)
                        strCard1O.Add(Me.Controls.Find("rtbCard" & line & "O" & bColSet, True)(0).Text)
                    ElseIf line = 2 Then
                        strCard2B.Add(CStr(CInt(Me.Controls.Find("rtbCard" & line & "B" & bColSet, True)(0).Text)))
                        strCard2I.Add(Me.Controls.Find("rtbCard" & line & "I" & bColSet, True)(0).Text)
                        strCard2N.Add(Me.Controls.Find("rtbCard" & line & "N" & bColSet, True)(0).Text)
                        strCard2G.Add(Me.Controls.Find("rtbCard" & line & "G" & bColSet, True)(0).Text)
                        strCard2O.Add(Me.Controls.Find("rtbCard" & line & "O" & bColSet, True)(0).Text)
                    ElseIf line = 3 Then
                        strCard3B.Add(CStr(CInt(Me.Controls.Find("rtbCard" & line & "B" & bColSet, True)(0).Text)))
                        strCard3I.Add(Me.Controls.Find("rtbCard" & line & "I" & bColSet, True)(0).Text)
                        strCard3N.Add(Me.Controls.Find("rtbCard" & line & "N" & bColSet, True)(0).Text)
                        strCard3G.Add(Me.Controls.Find("rtbCard" & line & "G" & bColSet, True)(0).Text)
                        strCard3O.Add(Me.Controls.Find("rtbCard" & line & "O" & bColSet, True)(0).Text)
                    ElseIf line = 4 Then
                        strCard4B.Add(CStr(CInt(Me.Controls.Find("rtbCard" & line & "B" & bColSet, True)(0).Text)))
                        strCard4I.Add(Me.Controls.Find("rtbCard" & line & "I" & bColSet, True)(0).Text)
                        strCard4N.Add(Me.Controls.Find("rtbCard" & line & "N" & bColSet, True)(0).Text)
                        strCard4G.Add(Me.Controls.Find("rtbCard" & line & "G" & bColSet, True)(0).Text)
                        strCard4O.Add(Me.Controls.Find("rtbCard" & line & "O" & bColSet, True)(0).Text)
                    ElseIf line = 5 Then
                        strCard5B.Add(CStr(CInt(Me.Controls.Find("rtbCard" & line & "B" & bColSet, True)(0).Text)))
                        strCard5I.Add(Me.Controls.Find("rtbCard" & line & "I" & bColSet, True)(0).Text)
                        strCard5N.Add(Me.Controls.Find("rtbCard" & line & "N" & bColSet, True)(0).Text)
                        strCard5G.Add(Me.Controls.Find("rtbCard" & line & "G" & bColSet, True)(0).Text)
                        strCard5O.Add(Me.Controls.Find("rtbCard" & line & "O" & bColSet, True)(0).Text)
                    ElseIf line = 6 Then
                        strCard6B.Add(CStr(CInt(Me.Controls.Find("rtbCard" & line & "B" & bColSet, True)(0).Text)))
                        strCard6I.Add(Me.Controls.Find("rtbCard" & line & "I" & bColSet, True)(0).Text)
                        strCard6N.Add(Me.Controls.Find("rtbCard" & line & "N" & bColSet, True)(0).Text)
                        strCard6G.Add(Me.Controls.Find("rtbCard" & line & "G" & bColSet, True)(0).Text)
                        strCard6O.Add(Me.Controls.Find("rtbCard" & line & "O" & bColSet, True)(0).Text)
                    ElseIf line = 7 Then
                        strCard7B.Add(CStr(CInt(Me.Controls.Find("rtbCard" & line & "B" & bColSet, True)(0).Text)))
                        strCard7I.Add(Me.Controls.Find("rtbCard" & line & "I" & bColSet, True)(0).Text)
                        strCard7N.Add(Me.Controls.Find("rtbCard" & line & "N" & bColSet, True)(0).Text)
                        strCard7G.Add(Me.Controls.Find("rtbCard" & line & "G" & bColSet, True)(0).Text)
                        strCard7O.Add(Me.Controls.Find("rtbCard" & line & "O" & bColSet, True)(0).Text)
                    ElseIf line = 8 Then
                        strCard8B.Add(CStr(CInt(Me.Controls.Find("rtbCard" & line & "B" & bColSet, True)(0).Text)))
                        strCard8I.Add(Me.Controls.Find("rtbCard" & line & "I" & bColSet, True)(0).Text)
                        strCard8N.Add(Me.Controls.Find("rtbCard" & line & "N" & bColSet, True)(0).Text)
                        strCard8G.Add(Me.Controls.Find("rtbCard" & line & "G" & bColSet, True)(0).Text)
                        strCard8O.Add(Me.Controls.Find("rtbCard" & line & "O" & bColSet, True)(0).Text)
                    ElseIf line = 9 Then
                        strCard9B.Add(CStr(CInt(Me.Controls.Find("rtbCard" & line & "B" & bColSet, True)(0).Text)))
                        strCard9I.Add(Me.Controls.Find("rtbCard" & line & "I" & bColSet, True)(0).Text)
                        strCard9N.Add(Me.Controls.Find("rtbCard" & line & "N" & bColSet, True)(0).Text)
                        strCard9G.Add(Me.Controls.Find("rtbCard" & line & "G" & bColSet, True)(0).Text)
                        strCard9O.Add(Me.Controls.Find("rtbCard" & line & "O" & bColSet, True)(0).Text)
                    ElseIf line = 10 Then
                        strCard10B.Add(CStr(CInt(Me.Controls.Find("rtbCard" & line & "B" & bColSet, True)(0).Text)))
                        strCard10I.Add(Me.Controls.Find("rtbCard" & line & "I" & bColSet, True)(0).Text)
                        strCard10N.Add(Me.Controls.Find("rtbCard" & line & "N" & bColSet, True)(0).Text)
                        strCard10G.Add(Me.Controls.Find("rtbCard" & line & "G" & bColSet, True)(0).Text)
                        strCard10O.Add(Me.Controls.Find("rtbCard" & line & "O" & bColSet, True)(0).Text)
                    End If
                Next

                line = line + 1
            Loop
            ' The reader is closed only after all ten cards are filled in.
            sReader.Close()
        End If
    End Sub
    ''' <summary>
    ''' Writes the layout the load handler reads. For each card it writes rows 1 to 5, each row's B,
    ''' I, N, G, O cell texts back to back, then a line break. Cell text is written unpadded, so the
    ''' file loads back correctly only when every cell holds exactly two characters.
    ''' </summary>
    Private Sub SaveCurrentCardSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveCurrentCardSetToolStripMenuItem.Click
        Dim openFile As DialogResult = SaveFileDialog1.ShowDialog()
        If openFile = Windows.Forms.DialogResult.OK Then
            Dim strFile As String = SaveFileDialog1.FileName
            ' The chosen file name is trimmed before the file is created, so spaces at either end
            ' of the name are dropped.
            Dim sWriter As New System.IO.StreamWriter(strFile.Trim)

            Dim card As Integer = 1
            Do While card <= 10
                Dim colB As Integer = 1
                Do While colB <= 5
                    sWriter.Write(Me.Controls.Find("rtbCard" & card & "B" & colB, True)(0).Text)
                    sWriter.Write(Me.Controls.Find("rtbCard" & card & "I" & colB, True)(0).Text)
                    sWriter.Write(Me.Controls.Find("rtbCard" & card & "N" & colB, True)(0).Text)
                    sWriter.Write(Me.Controls.Find("rtbCard" & card & "G" & colB, True)(0).Text)
                    sWriter.Write(Me.Controls.Find("rtbCard" & card & "O" & colB, True)(0).Text)
                    colB = colB + 1
                Loop
                sWriter.WriteLine()
                card = card + 1
            Loop
            sWriter.Close()

        End If
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both About menu items open Form2 modally through its default instance, which blocks the main
    ''' form until it closes.
    ''' </summary>
    Private Sub AboutBingoCardToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutBingoCardToolStripMenuItem1.Click
        Form2.ShowDialog()
    End Sub

    Private Sub AboutBingoCardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutBingoCardToolStripMenuItem.Click
        Form2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Settings opens Form3 modally through its default instance.
    ''' </summary>
    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        Form3.ShowDialog()
    End Sub

    ''' <summary>
    ''' Hovering over the menu strip moves keyboard focus to it.
    ''' </summary>
    Private Sub MenuStrip1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuStrip1.MouseHover
        MenuStrip1.Focus()
    End Sub

    Private Sub HowToPlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HowToPlayToolStripMenuItem.Click
        ' Show is modeless, so the how-to-play window can stay open while the main form is still
        ' used.
        Form4.Show()
    End Sub

End Class
