Partial Public Class Form1

    ''' <summary>
    ''' Scans up to ten cards and, on each registered one, looks for a four-by-four block whose
    ''' sixteen squares are all Red or DodgerBlue with at least one Red. Every control name built
    ''' below must exist, because Controls.Find(...)(0) throws IndexOutOfRangeException when the
    ''' search finds nothing. Each card therefore needs its label and squares named like
    ''' "rtbCard7G4".
    ''' </summary>
    Private Sub SetOf16Jackpot()

        ' The card number is part of every control name, so card 10's squares are "rtbCard10B1"
        ' and so on.
        For n1 As Integer = 1 To 10
            ' Only the exact text "Card Registered" counts. Any other label text skips the card,
            ' and none of its squares are read or changed.
            If Me.Controls.Find("lblRegisterCard" & n1, True)(0).Text = "Card Registered" Then
                ' The list is created fresh for each card, so squares collected on one card never
                ' count toward another card's total of 16.
                Dim lstRtb As New ArrayList
                ' The four row indexes start at rows 1 to 4 and are shifted down once below.
                ' Combined with the two column ranges, that gives four blocks covering every
                ' four-by-four block within columns B to O and rows 1 to 5.
                Dim indexOf1 As Integer = 1
                ' The four row indexes change together, so at every check they hold four
                ' consecutive row numbers, first 1 to 4 and later 2 to 5. Each value is added to a
                ' name as decimal text by the & operator, so card 3, column B, row 2 gives
                ' "rtbCard3B2".
                Dim indexOf2 As Integer = 2
                ' Row 3 lies in both windows, 1 to 4 and 2 to 5, and column N belongs to all four
                ' blocks. So the N square of row 3 is part of every block that can qualify, and
                ' the later "N3" test finds a match whenever a card is recoloured.
                Dim indexOf3 As Integer = 3
                ' indexOf4 is the bottom row of the window. With the single shift below it reaches
                ' 5 and goes no higher, so no row after 5 is looked up on any card.
                Dim indexOf4 As Integer = 4
                ' First block: columns B, I, N and G over the current rows. A block that is
                ' already entirely DodgerBlue falls into the empty Then branch and is not
                ' collected again, so the ElseIf only collects blocks that still hold at least one
                ' Red square. VB's And and Or do not short-circuit, so every square is looked up
                ' even after an early mismatch. Color equality also compares how a colour was
                ' made, so a square set with Color.FromArgb to the same RGB values would not equal
                ' Color.DodgerBlue or Color.Red here.
                If Me.Controls.Find("rtbCard" & n1 & "B" & indexOf1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "B" & indexOf2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "B" & indexOf3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "B" & indexOf4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "I" & indexOf1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "I" & indexOf2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "I" & indexOf3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "I" & indexOf4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "N" & indexOf1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "N" & indexOf2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "N" & indexOf3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "N" & indexOf4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "G" & indexOf1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "G" & indexOf2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "G" & indexOf3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "G" & indexOf4, True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & n1 & "B" & indexOf1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "B" & indexOf1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "B" & indexOf2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "B" & indexOf2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "B" & indexOf3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "B" & indexOf3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "B" & indexOf4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "B" & indexOf4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "I" & indexOf1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "I" & indexOf2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "I" & indexOf3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "I" & indexOf4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "N" & indexOf1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "N" & indexOf1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "N" & indexOf2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "N" & indexOf2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "N" & indexOf3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "N" & indexOf3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "N" & indexOf4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "N" & indexOf4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "G" & indexOf1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "G" & indexOf1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "G" & indexOf2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "G" & indexOf2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "G" & indexOf3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "G" & indexOf3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "G" & indexOf4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "G" & indexOf4, True)(0).BackColor = Color.DodgerBlue) Then
                    ' Each Add repeats the Find lookup instead of reusing the control tested in
                    ' the condition. Both lookups return the same control object on the form, so
                    ' the colour later written through the list changes the square shown on
                    ' screen. Find with True also searches nested containers, so squares inside
                    ' panels or group boxes are reached.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "B" & indexOf1, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "B" & indexOf2, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "B" & indexOf3, True)(0))
                    ' The four B squares go in from top to bottom. Order within the list does not
                    ' matter: the recolouring loop gives every entry the same colour, and the
                    ' count test looks only at the total.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "B" & indexOf4, True)(0))

                    ' ArrayList stores each control as Object, so nothing checks the type when a
                    ' square is added. The conversion to RichTextBox waits until the For Each
                    ' loop, after all four blocks are tested.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "I" & indexOf1, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "I" & indexOf2, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "I" & indexOf3, True)(0))
                    ' A block is added in full or not at all. If one of these sixteen Adds were
                    ' removed, a card where only this block qualifies would reach a Count of 15,
                    ' fail the test of at least 16 and never be recoloured.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "I" & indexOf4, True)(0))

                    ' Worked example for this branch: fifteen DodgerBlue squares and one Red fail
                    ' the all-DodgerBlue test, because Red is not DodgerBlue, but pass this one.
                    ' All sixteen are added, including the fifteen already DodgerBlue, and are
                    ' later set to DodgerBlue again, which leaves those fifteen looking the same.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "N" & indexOf1, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "N" & indexOf2, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "N" & indexOf3, True)(0))
                    ' A square of any third colour, for example White, makes both tests of the
                    ' block false. None of its sixteen squares are then added, even when the other
                    ' fifteen are Red.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "N" & indexOf4, True)(0))

                    ' G closes the first block, whose columns are B, I, N and G, so it never reads
                    ' column O. The second block drops B and takes O instead, moving the block one
                    ' column to the right.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "G" & indexOf1, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "G" & indexOf2, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "G" & indexOf3, True)(0))
                    ' After this first group the card's list holds either 0 or 16 entries, decided
                    ' only by the colours of these sixteen squares.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "G" & indexOf4, True)(0))
                End If

                ' Second block: columns I, N, G and O over rows 1 to 4. It shares twelve squares
                ' with the first block, so when both qualify those twelve are added twice.
                If (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "I" & indexOf2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "I" & indexOf3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "I" & indexOf4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "N" & indexOf1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "N" & indexOf2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "N" & indexOf3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "N" & indexOf4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "G" & indexOf1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "G" & indexOf2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "G" & indexOf3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "G" & indexOf4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "O" & indexOf1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "O" & indexOf2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "O" & indexOf3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "O" & indexOf4, True)(0).BackColor = Color.DodgerBlue) Then
                ElseIf (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "I" & indexOf1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "I" & indexOf2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "I" & indexOf3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "I" & indexOf4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "N" & indexOf1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "N" & indexOf1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "N" & indexOf2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "N" & indexOf2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "N" & indexOf3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "N" & indexOf3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "N" & indexOf4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "N" & indexOf4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "G" & indexOf1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "G" & indexOf1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "G" & indexOf2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "G" & indexOf2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "G" & indexOf3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "G" & indexOf3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "G" & indexOf4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "G" & indexOf4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "O" & indexOf1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "O" & indexOf1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "O" & indexOf2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "O" & indexOf2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "O" & indexOf3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "O" & indexOf3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "O" & indexOf4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "O" & indexOf4, True)(0).BackColor = Color.DodgerBlue) Then
                    ' The second block's test runs whatever the first block's outcome was, so both
                    ' can add to the same list. Worked count: if both qualify, the list holds 32
                    ' entries but only 20 distinct squares, the first block's 16 plus the 4 O
                    ' squares of rows 1 to 4.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "I" & indexOf1, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "I" & indexOf2, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "I" & indexOf3, True)(0))
                    ' Duplicates do not change the result. The loop writes the same BackColor each
                    ' time it meets a square, so a square listed twice ends DodgerBlue just like
                    ' one listed once.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "I" & indexOf4, True)(0))

                    ' These N lookups use the same rows as in the first block, because the indexes
                    ' have not been shifted yet at this point.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "N" & indexOf1, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "N" & indexOf2, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "N" & indexOf3, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "N" & indexOf4, True)(0))

                    ' Every colour test on a card runs before any square is recoloured. This test
                    ' therefore still sees the first block's Red squares as Red, even when that
                    ' block has already been collected.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "G" & indexOf1, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "G" & indexOf2, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "G" & indexOf3, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "G" & indexOf4, True)(0))

                    ' Only the second and fourth blocks read column O. A card whose O squares are
                    ' all of a third colour can therefore still qualify through the first or third
                    ' block.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "O" & indexOf1, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "O" & indexOf2, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "O" & indexOf3, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "O" & indexOf4, True)(0))
                End If
                ' Moves the window down one row. Indexes 1, 2, 3, 4 become 2, 3, 4, 5, so the next
                ' two checks cover rows 2 to 5.
                indexOf1 += 1
                ' All four increments are needed to keep the rows consecutive. Without this one
                ' the rows would be 2, 2, 4, 5, so the third and fourth blocks would read row 2
                ' twice and row 3 never.
                indexOf2 += 1
                ' The shift happens once per card, between the second and third blocks. The
                ' indexes are declared inside the card loop, so each new card starts again at rows
                ' 1 to 4.
                indexOf3 += 1
                ' From here on the indexes are 2, 3, 4 and 5, and they keep those values until
                ' this card's checks end.
                indexOf4 += 1

                ' Third block: columns B, I, N and G over rows 2 to 5, with the same
                ' all-DodgerBlue and Red-or-DodgerBlue rule as above.
                If (Me.Controls.Find("rtbCard" & n1 & "B" & indexOf1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "B" & indexOf2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "B" & indexOf3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "B" & indexOf4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "I" & indexOf1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "I" & indexOf2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "I" & indexOf3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "I" & indexOf4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "N" & indexOf1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "N" & indexOf2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "N" & indexOf3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "N" & indexOf4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "G" & indexOf1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "G" & indexOf2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "G" & indexOf3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "G" & indexOf4, True)(0).BackColor = Color.DodgerBlue) Then
                ElseIf (Me.Controls.Find("rtbCard" & n1 & "B" & indexOf1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "B" & indexOf1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "B" & indexOf2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "B" & indexOf2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "B" & indexOf3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "B" & indexOf3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "B" & indexOf4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "B" & indexOf4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "I" & indexOf1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "I" & indexOf2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "I" & indexOf3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "I" & indexOf4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "N" & indexOf1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "N" & indexOf1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "N" & indexOf2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "N" & indexOf2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "N" & indexOf3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "N" & indexOf3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "N" & indexOf4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "N" & indexOf4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "G" & indexOf1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "G" & indexOf1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "G" & indexOf2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "G" & indexOf2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "G" & indexOf3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "G" & indexOf3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "G" & indexOf4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "G" & indexOf4, True)(0).BackColor = Color.DodgerBlue) Then
                    ' Worked name: for card 3 this first Add now looks up "rtbCard3B2", the top of
                    ' the shifted window. The third block shares rows 2 to 4 of columns B, I, N
                    ' and G with the first block, twelve squares, so if both qualify they give 32
                    ' entries covering 20 distinct squares.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "B" & indexOf1, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "B" & indexOf2, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "B" & indexOf3, True)(0))
                    ' Row 5 of column B is read only here and in the third block's test, because
                    ' the first block stops at row 4 and the second and fourth leave out column B.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "B" & indexOf4, True)(0))

                    ' The third block can qualify when the first does not. For example, if row 1
                    ' holds a White square and rows 2 to 5 are all Red or DodgerBlue with at least
                    ' one Red, only these 16 squares are added.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "I" & indexOf1, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "I" & indexOf2, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "I" & indexOf3, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "I" & indexOf4, True)(0))

                    ' Row 5 of column N lies only in the third and fourth blocks, so its colour
                    ' affects only those two blocks' tests and never the first two.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "N" & indexOf1, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "N" & indexOf2, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "N" & indexOf3, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "N" & indexOf4, True)(0))

                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "G" & indexOf1, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "G" & indexOf2, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "G" & indexOf3, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "G" & indexOf4, True)(0))
                End If

                ' Fourth block: columns I, N, G and O over rows 2 to 5.
                If (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "I" & indexOf2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "I" & indexOf3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "I" & indexOf4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "N" & indexOf1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "N" & indexOf2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "N" & indexOf3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "N" & indexOf4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "G" & indexOf1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "G" & indexOf2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "G" & indexOf3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "G" & indexOf4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "O" & indexOf1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "O" & indexOf2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "O" & indexOf3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & n1 & "O" & indexOf4, True)(0).BackColor = Color.DodgerBlue) Then
                ElseIf (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "I" & indexOf1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "I" & indexOf2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "I" & indexOf3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "I" & indexOf4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "I" & indexOf4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "N" & indexOf1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "N" & indexOf1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "N" & indexOf2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "N" & indexOf2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "N" & indexOf3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "N" & indexOf3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "N" & indexOf4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "N" & indexOf4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "G" & indexOf1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "G" & indexOf1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "G" & indexOf2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "G" & indexOf2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "G" & indexOf3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "G" & indexOf3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "G" & indexOf4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "G" & indexOf4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "O" & indexOf1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "O" & indexOf1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "O" & indexOf2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "O" & indexOf2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "O" & indexOf3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "O" & indexOf3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & n1 & "O" & indexOf4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n1 & "O" & indexOf4, True)(0).BackColor = Color.DodgerBlue) Then
                    ' The fourth block covers columns I, N, G and O over rows 2 to 5. It shares
                    ' nine squares with the first block, columns I, N and G over rows 2 to 4, and
                    ' twelve squares with each of the second and third blocks.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "I" & indexOf1, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "I" & indexOf2, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "I" & indexOf3, True)(0))
                    ' Worked total: when all four blocks qualify the list holds 64 entries, yet it
                    ' names only 25 distinct squares, all five columns over rows 1 to 5. Each of
                    ' them ends DodgerBlue.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "I" & indexOf4, True)(0))

                    ' As in the other blocks, each square here can be looked up four times: once
                    ' in the all-DodgerBlue test, twice in its Red-or-DodgerBlue pair and once
                    ' more when added. Each lookup is a new recursive search of the form's
                    ' controls.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "N" & indexOf1, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "N" & indexOf2, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "N" & indexOf3, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "N" & indexOf4, True)(0))

                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "G" & indexOf1, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "G" & indexOf2, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "G" & indexOf3, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "G" & indexOf4, True)(0))

                    ' When this block is the only one to qualify, the recoloured area is columns
                    ' I, N, G and O over rows 2 to 5. Column B and row 1 keep their colours.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "O" & indexOf1, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "O" & indexOf2, True)(0))
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "O" & indexOf3, True)(0))
                    ' This is the card's last Add. The count test that follows sees the entries of
                    ' all four blocks together, so one qualifying block anywhere on the card is
                    ' enough to recolour it and set flagJackpot.
                    lstRtb.Add(Me.Controls.Find("rtbCard" & n1 & "O" & indexOf4, True)(0))
                End If

                ' Each qualifying block adds exactly 16 squares, so recolouring happens when one
                ' or more of the four blocks qualified on this card. With two, three or four the
                ' count is 32, 48 or 64, and with none it is 0, which leaves the card unchanged.
                If lstRtb.Count >= 16 Then
                    ' The loop variable is typed RichTextBox, so every collected control must be
                    ' one. A control of another type with a matching name raises
                    ' InvalidCastException here.
                    For Each rtb As RichTextBox In lstRtb
                        ' Red squares become DodgerBlue, so on a later call this block matches the
                        ' all-DodgerBlue branch and is not collected again.
                        rtb.BackColor = Color.DodgerBlue
                        ' Names have the form rtbCard, card number, column letter, row, and the
                        ' prefix is lowercase. Contains is case-sensitive, so "N3" matches only
                        ' the N column's row-3 square on each card, for example "rtbCard10N3".
                        If rtb.Name.Contains("N3") Then
                            ' Setting the text colour equal to the new background hides this
                            ' square's text.
                            rtb.ForeColor = Color.DodgerBlue
                        End If

                    Next
                    ' This method only ever sets the flag to True and never back to False, so it
                    ' stays True for the remaining cards in this pass.
                    flagJackpot = True
                End If
            End If
        Next

    End Sub
End Class
