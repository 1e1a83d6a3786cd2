Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Jackpot"

    ''' <summary>
    ''' Scans every registered card for a 2×2 block whose four cells are Red or DodgerBlue. When a
    ''' card has one or more such blocks, their cells are painted as won and flagJackpot is set. Every
    ''' label and cell is looked up by name through Controls.Find, searching nested containers, and
    ''' each lookup takes element (0). If a named control is missing, the returned array is empty
    ''' and the index throws. VB's And and Or evaluate both sides, so every cell named in a
    ''' condition is looked up even after an earlier test has already failed.
    ''' </summary>
    Private Sub SetOf4Jackpot()
        ' countRows is the card number used in the control names, so this visits cards 1 to 10,
        ' for example "lblRegisterCard7" and "rtbCard7B1".
        For countRows As Integer = 1 To 10 Step 1
            ' Only cards whose label text equals "Card Registered" are scanned. A card with any
            ' other text, including an empty label, is neither checked nor painted.
            If Me.Controls.Find("lblRegisterCard" & countRows, True)(0).Text = "Card Registered" Then
                ' A fresh list for each card keeps a block on one card from adding to the count of
                ' another card. ArrayList keeps duplicates, so a cell shared by two qualifying
                ' blocks is stored twice, and that pushes the count past 4.
                Dim listSetOf4 As New ArrayList
                ' countColumn and countColumn2 are the two adjacent numbers in a block, and the
                ' letter pairs B/I, I/N, N/G and G/O supply the other side. Starting at 1 and 2
                ' and stepping three times covers 1-2, 2-3, 3-4 and 4-5, which gives 4 × 4 = 16
                ' blocks per card.
                Dim countColumn As Integer = 1
                ' Each block is tested in two stages. If all four cells are already DodgerBlue,
                ' which is the colour this method gives won cells, the block is skipped so that a
                ' block painted on an earlier call is not found again. Otherwise the block
                ' qualifies when every cell is either Red or DodgerBlue, so a block that mixes
                ' already-won cells with Red cells still counts.
                Dim countColumn2 As Integer = 2
                'BB || IB 1 and 2
                If Me.Controls.Find("rtbCard" & countRows & "B" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "B" & countColumn2, True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.DodgerBlue Then
                    'Skip
                ElseIf (Me.Controls.Find("rtbCard" & countRows & "B" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "B" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "B" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "B" & countColumn2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.DodgerBlue) Then
                    ' The four cells of a qualifying block are added together as one group. The
                    ' count test at the end relies on every qualifying block adding exactly four
                    ' entries.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "B" & countColumn, True)(0))
                    ' The second cell uses countColumn2, which is 2 here, so on card 3 this finds
                    ' "rtbCard3B2". Each Add runs Controls.Find again rather than reusing a result
                    ' from the condition, so the list gets the first match the search returns at
                    ' this moment. With no change in between, that is the same control whose
                    ' colour was just tested.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "B" & countColumn2, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0))
                    ' Nothing is painted at this point. The whole card is scanned before any
                    ' colour changes, so every later test on this card reads the colours as they
                    ' were when its scan began. A block found here is not yet DodgerBlue when the
                    ' blocks after it are tested.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0))
                End If
                'IB || IN 1 and 2
                If Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.DodgerBlue Then
                    'Skip
                ElseIf (Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.DodgerBlue) Then
                    ' This block shares I1 and I2 with the B/I block above. With B1, B2, I1, I2,
                    ' N1 and N2 all Red, both blocks qualify and the list holds 8 entries, with I1
                    ' and I2 listed twice each. The count test then passes and both blocks are
                    ' painted.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0))
                    ' N1 and N2 are in the same column as the centre cell N3, but N3 only enters
                    ' the blocks numbered 2-3 and 3-4. At 1-2 every cell must be Red or DodgerBlue
                    ' through its own colour.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0))
                End If
                'N || G 1 and 2
                If Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.DodgerBlue Then
                    'Skip
                ElseIf (Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.DodgerBlue) Then
                    ' The colour tests use System.Drawing Color equality, which compares whether a
                    ' colour is a named known colour as well as its ARGB value. A cell whose
                    ' BackColor is built from the same ARGB values as Red does not compare equal
                    ' to Color.Red and stops the block from matching.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0))
                    ' G1 and G2 are also the first pair of the G/O block that follows. That makes
                    ' this letter pair another place where a cell can be stored twice on the same
                    ' card when both blocks qualify.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0))
                End If
                'G || O 1 and 2
                If Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & countRows & "O" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "O" & countColumn2, True)(0).BackColor = Color.DodgerBlue Then
                    'Skip
                ElseIf (Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "O" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "O" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "O" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "O" & countColumn2, True)(0).BackColor = Color.DodgerBlue) Then
                    ' Worked case: an earlier call painted N1, N2, G1 and G2 DodgerBlue, so the
                    ' N/G block above was skipped. If O1 is now Red and O2 is DodgerBlue, this G/O
                    ' block is not all DodgerBlue, yet every cell is Red or DodgerBlue. It
                    ' therefore adds 4 entries, the count test passes, and flagJackpot is set
                    ' again on this call.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "O" & countColumn, True)(0))
                    ' This Add finishes the first window, numbers 1 and 2, so 4 of the card's 16
                    ' blocks have been checked. Depending on how many of those qualified, the list
                    ' now holds 0, 4, 8, 12 or 16 entries.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "O" & countColumn2, True)(0))
                End If

                'Column Step
                countColumn += 1
                ' Moves the block window one step, so the next four blocks use countColumn 2 and
                ' countColumn2 3.
                countColumn2 += 1

                'BB || IB 2 and 3
                If Me.Controls.Find("rtbCard" & countRows & "B" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "B" & countColumn2, True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.DodgerBlue Then
                    'Skip
                ElseIf (Me.Controls.Find("rtbCard" & countRows & "B" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "B" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "B" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "B" & countColumn2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.DodgerBlue) Then
                    ' countColumn is now 2 and countColumn2 is 3, so on card 10 this finds
                    ' "rtbCard10B2" and then "rtbCard10B3". B2 and I2 also belong to the B/I block
                    ' for 1-2. If B1 to B3 and I1 to I3 are all Red, both B/I blocks qualify and
                    ' B2 and I2 are stored twice.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "B" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "B" & countColumn2, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0))
                    ' The order in which the four cells enter the list has no effect. The painting
                    ' loop gives every entry the same BackColor and picks out the centre by its
                    ' name, not by its position.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0))
                End If
                'IB || IN 2 and 3
                If Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.DodgerBlue Then
                    'Skip
                ElseIf (Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.DodgerBlue) Then
                    ' Through countColumn2 = 3, this block and the N/G block below hold N3. N3 is
                    ' tested like any other cell, so it lets a block qualify only when its
                    ' BackColor is already Red or DodgerBlue.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0))
                    ' N3 is added here as the last of the four. The painting loop finds it later
                    ' by the "N3" match in its name and hides its text.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0))
                End If
                'N || G 2 and 3
                If Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.DodgerBlue Then
                    'Skip
                ElseIf (Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.DodgerBlue) Then
                    ' N3 is shared by four blocks: I/N and N/G at 2-3, and I/N and N/G at 3-4. If
                    ' all four qualify, the list holds N3 four times, and the painting loop sets
                    ' its BackColor and ForeColor four times to the same values.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0))
                    ' G2 and G3 stored here also belong to the G/O block for 2-3 that follows, and
                    ' G2 belongs to the G/O block for 1-2 as well. The same control can therefore
                    ' appear under several blocks in one card's list.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0))
                End If
                'G || O 2 and 3
                If Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & countRows & "O" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "O" & countColumn2, True)(0).BackColor = Color.DodgerBlue Then
                    'Skip
                ElseIf (Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "O" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "O" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "O" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "O" & countColumn2, True)(0).BackColor = Color.DodgerBlue) Then
                    ' A block that fails the skip test costs 4 lookups there and 8 more in the
                    ' ElseIf, because And and Or evaluate every operand. If it qualifies, these
                    ' Adds bring the total to 16 searches of the whole nested control tree. A card
                    ' where every block qualifies adds up to 256 searches, plus one for its label.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "O" & countColumn, True)(0))
                    ' This Add ends the second window, numbers 2 and 3. Eight blocks are done, and
                    ' the list holds any multiple of 4 from 0 to 32.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "O" & countColumn2, True)(0))
                End If

                'Column Step
                countColumn += 1
                ' Moves the block window again, so the next four blocks use 3 and 4.
                countColumn2 += 1

                'BB || IB 3 and 4
                If Me.Controls.Find("rtbCard" & countRows & "B" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "B" & countColumn2, True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.DodgerBlue Then
                    'Skip
                ElseIf (Me.Controls.Find("rtbCard" & countRows & "B" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "B" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "B" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "B" & countColumn2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.DodgerBlue) Then
                    ' countColumn is 3 and countColumn2 is 4, giving B3, B4, I3 and I4. Any change
                    ' to the step lines must keep countColumn2 equal to countColumn + 1, because
                    ' each block needs two adjacent numbers. Otherwise the four cells tested would
                    ' not form a 2×2 square.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "B" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "B" & countColumn2, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0))
                    ' I3 and I4 added here also belong to the I/N block for 3-4 just below. That
                    ' is the same sharing between neighbouring letter pairs that happens in every
                    ' window.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0))
                End If
                'IB || IN 3 and 4
                If Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.DodgerBlue Then
                    'Skip
                ElseIf (Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.DodgerBlue) Then
                    ' This is the other I/N block that holds N3, here as the first of the N pair
                    ' through countColumn = 3 rather than the second. N3 is tested and added like
                    ' any ordinary cell.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0))
                    ' N4 joins the list here and is painted DodgerBlue with the rest. Its name
                    ' does not contain "N3", so its ForeColor is left unchanged.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0))
                End If
                'N || G 3 and 4
                If Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.DodgerBlue Then
                    'Skip
                ElseIf (Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.DodgerBlue) Then
                    ' Here N3 is the first of the four added. Its place in the list does not
                    ' matter, since the painting loop checks each entry's Name rather than its
                    ' index.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0))
                    ' G3 and G4 also form the first pair of the G/O block for 3-4 below. When both
                    ' blocks qualify, those two cells are listed twice.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0))
                End If
                'G || O 3 and 4
                If Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & countRows & "O" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "O" & countColumn2, True)(0).BackColor = Color.DodgerBlue Then
                    'Skip
                ElseIf (Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "O" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "O" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "O" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "O" & countColumn2, True)(0).BackColor = Color.DodgerBlue) Then
                    ' This block overlaps the G/O block for 2-3 in G3 and O3. A G column and an O
                    ' column that are Red from 2 to 4 make both blocks qualify and put 8 entries
                    ' in the list.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "O" & countColumn, True)(0))
                    ' This Add ends the third window. Twelve blocks are done, and at most 48
                    ' entries can be in the list.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "O" & countColumn2, True)(0))
                End If

                'Column Step
                countColumn += 1
                ' Last step, to 4 and 5. This is the final pair the checks use before the count
                ' test.
                countColumn2 += 1

                'BB || IB 4 and 5
                If Me.Controls.Find("rtbCard" & countRows & "B" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "B" & countColumn2, True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.DodgerBlue Then
                    'Skip
                ElseIf (Me.Controls.Find("rtbCard" & countRows & "B" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "B" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "B" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "B" & countColumn2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.DodgerBlue) Then
                    ' countColumn 4 and countColumn2 5 form the last window. Across the method
                    ' every letter B, I, N, G and O is used with every number 1 to 5. Each card
                    ' must therefore have all 25 named cells, or one of these lookups indexes an
                    ' empty array.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "B" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "B" & countColumn2, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0))
                End If
                'IB || IN 4 and 5
                If Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.DodgerBlue Then
                    'Skip
                ElseIf (Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.DodgerBlue) Then
                    ' N4 and N5 are in the centre's column, but neither is N3. A block here never
                    ' changes any cell's ForeColor, only its BackColor.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "I" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "I" & countColumn2, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0))
                    ' N4 added here also belongs to the I/N and N/G blocks for 3-4. It can be
                    ' listed up to four times on one card, just like N3.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0))
                End If
                'N || G 4 and 5
                If Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.DodgerBlue Then
                    'Skip
                ElseIf (Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.DodgerBlue) Then
                    ' Like every block, this one needs all four of N4, N5, G4 and G5 to be Red or
                    ' DodgerBlue. One cell of any other colour, including the default background,
                    ' keeps the whole block out of the list.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "N" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "N" & countColumn2, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0))
                    ' G4 and G5 also open the G/O block for 4-5 that follows, so that block
                    ' overlaps this one when both qualify.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0))
                End If
                'G || O 4 and 5
                If Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & countRows & "O" & countColumn, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & countRows & "O" & countColumn2, True)(0).BackColor = Color.DodgerBlue Then
                    'Skip
                ElseIf (Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "O" & countColumn, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "O" & countColumn, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & countRows & "O" & countColumn2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & countRows & "O" & countColumn2, True)(0).BackColor = Color.DodgerBlue) Then
                    ' This is the last of the 16 blocks, pairing the letters G and O with the
                    ' numbers 4 and 5. It is built and tested exactly as the other fifteen are.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "G" & countColumn, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "G" & countColumn2, True)(0))
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "O" & countColumn, True)(0))
                    ' After this Add all 16 blocks of the card have been checked. Each qualifying
                    ' block adds exactly 4 entries, so the list holds a multiple of 4 between 0
                    ' and 64.
                    listSetOf4.Add(Me.Controls.Find("rtbCard" & countRows & "O" & countColumn2, True)(0))
                End If

                ' 4 entries means one block qualified on this card. Two qualifying blocks give 8
                ' entries, even when they overlap and share cells, and both are painted. With no
                ' qualifying block the count is 0 and the card is left as it is.
                If listSetOf4.Count >= 4 Then
                    ' Each entry is cast to RichTextBox, so every cell named rtbCard… must be a
                    ' RichTextBox control or the loop throws InvalidCastException.
                    For Each rtb As RichTextBox In listSetOf4
                        ' A cell listed more than once is painted again with the same colour, so
                        ' it ends up just as if it were listed once. Cells outside every
                        ' qualifying block are never in the list and keep their colour, so a lone
                        ' Red cell stays Red.
                        rtb.BackColor = Color.DodgerBlue
                        ' The N3 cell is the free centre. Matching "N3" in the name finds it on
                        ' any card, including "rtbCard10N3", and no other cell name in this scan
                        ' contains "N3".
                        If rtb.Name.Contains("N3") Then
                            ' Setting the text colour to the same DodgerBlue as the new background
                            ' hides the text in the centre cell.
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' This method only ever sets the flag to True. Scanning carries on through the
                    ' remaining cards after a win, so several cards can be painted and flagged in
                    ' one call.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub

#End Region

End Class
