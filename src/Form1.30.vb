' Decides, from box background colors alone, whether any registered card on the form has reached a
' jackpot, and marks that card's boxes. Each box and label is looked up by a name built from the
' card number, a column letter and a row digit, searching all nested containers, so the designer's
' control names are what this code depends on. For each card, qualifying lines add one to a
' counter and append their boxes to a list. Only after all eight lines are judged does the count
' decide whether that list is recolored. The flagJackpot field is the only shared state written,
' and it is only ever set to True here.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "JACKPOT"

    ''' <summary>
    ''' Scans registered cards 1 to 10 over eight lines: columns B, I, G, O and rows 1, 2, 4, 5.
    ''' Column N and row 3 are never checked. A line counts when every box is Red or DodgerBlue but
    ''' not all DodgerBlue. A card with three or more counting lines gets those boxes turned
    ''' DodgerBlue and sets flagJackpot.
    ''' </summary>
    Private Sub ThreeHardLinesJackpot()

        ' Card numbers go straight into control names. A number with no matching label makes Find
        ' return an empty array, and indexing it with (0) throws, which stops the scan for every
        ' remaining card.
        For i As Integer = 1 To 10

            ' This is declared inside the loop without an initializer, so Visual Basic carries its
            ' value over from the previous card. That is why it is set back to zero below before
            ' each card is counted.
            Dim matchFlag As Integer
            ' Takes each entry of bingoArr in turn while the boxes of a row are gathered.
            Dim letter As String
            ' Collects the boxes of every qualifying line on the current card. Boxes where two
            ' qualifying lines cross appear more than once.
            Dim arrList As ArrayList
            ' The For Each below converts each list entry to RichTextBox, so a found control of
            ' another type would fail with an invalid cast only at recolor time.
            Dim boxName As RichTextBox

            ' Only cards whose label text equals this phrase exactly take part. Any other text,
            ' including an empty label, skips the card and leaves its boxes untouched.
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then

                ' Without this reset a card would inherit the previous card's count. For example,
                ' two lines on card 1 plus one line on card 2 would wrongly reach three on card 2.
                matchFlag = 0
                ' A fresh list for each card keeps one card's boxes from being recolored because
                ' another card reached three lines.
                arrList = New ArrayList()

                ' The all-DodgerBlue test comes first so that a line already recolored by an
                ' earlier jackpot falls here and adds nothing on later calls. And and Or do not
                ' short-circuit in Visual Basic, so every box in both branches is looked up even
                ' when the first box already settles the result.
                If Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue Then

                    'do nothing
                ElseIf (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' This branch is reached only when each of the five boxes is Red or DodgerBlue
                    ' and at least one is Red. For example, Red, Red, DodgerBlue, Red, Red counts,
                    ' while a single box of any third color rejects the line.
                    matchFlag += 1

                    ' Boxes are only collected here; they are recolored only if the card reaches
                    ' three lines.
                    For n As Integer = 1 To 5
                        ' Find also searches child containers, and only the first hit is taken. If
                        ' two controls shared a name, only the first one found would be collected.
                        arrList.Add(Me.Controls.Find("rtbCard" & i & "B" & n, True)(0))
                    Next n

                End If

                ' Colors are compared with Color equality, which checks more than the ARGB value.
                ' A box set through FromArgb to the same value as Red or DodgerBlue therefore
                ' matches neither here.
                If Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue Then

                    'do nothing
                ElseIf (Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Counted by the same rule as column B: no box outside Red and DodgerBlue, and
                    ' at least one Red.
                    matchFlag += 1

                    For n As Integer = 1 To 5
                        ' The box names are rebuilt from the same letter and digits that were just
                        ' tested, so exactly the five tested boxes are collected.
                        arrList.Add(Me.Controls.Find("rtbCard" & i & "I" & n, True)(0))
                    Next n

                End If

                ' Column N is skipped among the columns, so the middle column never counts on its
                ' own. Its boxes still take part in the row tests below.
                If Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue Then

                    'do nothing
                ElseIf (Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' A third counted column on a card already reaches the jackpot threshold
                    ' without any rows.
                    matchFlag += 1

                    For n As Integer = 1 To 5
                        arrList.Add(Me.Controls.Find("rtbCard" & i & "G" & n, True)(0))
                    Next n

                End If

                ' This is the last column test. The row tests that follow include the N boxes.
                If Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then

                    'do nothing
                ElseIf (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' After the four column tests the count can be at most 4.
                    matchFlag += 1

                    For n As Integer = 1 To 5
                        arrList.Add(Me.Controls.Find("rtbCard" & i & "O" & n, True)(0))
                    Next n

                End If

                ' Row 1 tests all five columns by their literal names, N1 included.
                If Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue Then

                    'do nothing
                ElseIf (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Rows count by the same rule as columns: every box Red or DodgerBlue, with at
                    ' least one Red.
                    matchFlag += 1

                    ' The boxes collected for a row are named from bingoArr's entries plus the row
                    ' digit, not from the literal names tested above. What gets recolored
                    ' therefore follows bingoArr's contents.
                    For Each letter In bingoArr
                        arrList.Add(Me.Controls.Find("rtbCard" & i & letter & "1", True)(0))
                    Next

                End If

                ' Row 3 is passed over, so the tests go straight from row 2 to row 4.
                If Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue Then

                    'do nothing
                ElseIf (Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) Then

                    matchFlag += 1

                    For Each letter In bingoArr
                        ' As in row 1, the collected names come from bingoArr with the digit 2
                        ' appended.
                        arrList.Add(Me.Controls.Find("rtbCard" & i & letter & "2", True)(0))
                    Next

                End If

                ' Row 4 is tested the same way as rows 1 and 2.
                If Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue Then

                    'do nothing
                ElseIf (Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) Then

                    matchFlag += 1

                    For Each letter In bingoArr
                        ' The digit 4 is appended to each bingoArr entry to name the row's boxes.
                        arrList.Add(Me.Controls.Find("rtbCard" & i & letter & "4", True)(0))
                    Next

                End If

                ' Row 5 is the last of the eight lines, so after it matchFlag lies between 0 and
                ' 8.
                If Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then

                    'do nothing
                ElseIf (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red _
                    Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' A card with two qualifying columns and this one row is enough to reach
                    ' three.
                    matchFlag += 1

                    For Each letter In bingoArr
                        arrList.Add(Me.Controls.Find("rtbCard" & i & letter & "5", True)(0))
                    Next

                End If

                ' Three or more are needed, so four counting lines give a jackpot too. For
                ' example, column B, column O and row 1 all marked gives 3 lines and 15 entries,
                ' with B1 and O1 listed twice; coloring them twice is harmless.
                If matchFlag >= 3 Then

                    ' Every collected box becomes DodgerBlue, crossing boxes included, so each
                    ' counted line ends up entirely DodgerBlue. On later calls those lines fall
                    ' into the first branch of their test and no longer count, so the same card
                    ' triggers again only if three other lines qualify.
                    For Each boxName In arrList
                        boxName.BackColor = Color.DodgerBlue
                    Next

                    ' This is set inside the card loop, so more than one card can set it in one
                    ' pass. Nothing here sets it back to False, so a True from an earlier call
                    ' stays until other code clears it.
                    flagJackpot = True

                End If

            End If
        Next i


    End Sub

#End Region


End Class
