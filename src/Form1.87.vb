' Checks up to ten cards, each a grid of squares found by name, for 2x2 blocks of colored squares
' and records a win in the shared flagBingo field. For each card whose registration label reads
' "Card Registered", SetOf4 tests sixteen 2x2 blocks: four neighbouring column pairs (B-I, I-N,
' N-G, G-O) on each of four neighbouring row pairs (1-2 down to 4-5). A block is collected only
' when all four squares are Red or DodgerBlue and at least one is Red, because an all-DodgerBlue
' block falls into a branch that does nothing. If anything was collected, the collected squares
' are painted DodgerBlue, so that block will not count again on a later call. Every square is
' reached by an exact name through Controls.Find, so the check relies on all of these names
' existing for every registered card.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Scans each registered card for 2x2 blocks of marked squares. A square counts as marked when
    ''' its BackColor is Red or DodgerBlue. A card wins when one or more blocks qualify.
    ''' Square names are built as "rtbCard" + card + column letter + row, e.g. card 4, column I, row
    ''' 3 gives "rtbCard4I3".
    ''' </summary>
    Private Sub SetOf4()
        ' c runs over card numbers 1 through 10 and goes into every control name built inside the
        ' loop, so a card with any other number is never checked.
        For c = 1 To 10
            ' Passing True makes Find search nested containers as well, and (0) takes the first
            ' match, so a missing label gives an empty array and this index throws. An
            ' unregistered card is skipped whole: none of its squares is read or recolored.
            If Me.Controls.Find("lblRegisterCard" & c, True)(0).Text = "Card Registered" Then
                ' Each card gets a new list, so squares collected on one card never count toward
                ' another card's total, and the Count test further down judges each card alone.
                Dim rtbList As New Collections.ArrayList
                ' ctrX is the upper row of the current block and ctrY the lower. They start at 1
                ' and 2 and always rise together by one, so they stay next to each other and visit
                ' rows 1-2, 2-3, 3-4 and 4-5.
                Dim ctrX As Integer = 1
                Dim ctrY = 2
                ' Each block is tested in two steps. A block whose four squares are all DodgerBlue
                ' lands in this first branch, which is empty, so nothing is added. VB's And and Or
                ' evaluate both operands, so every square named in these conditions is looked up
                ' even after an earlier test fails, and any one missing name throws.
                If Me.Controls.Find("rtbCard" & c & "B" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "B" & ctrY, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.DodgerBlue Then


                ElseIf (Me.Controls.Find("rtbCard" & c & "B" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "B" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B" & ctrY, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.DodgerBlue) Then
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "B" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "B" & ctrY, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0))
                End If

                If Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.DodgerBlue Then


                ElseIf (Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.DodgerBlue) Then
                    ' Four entries per qualifying block keeps the list count a multiple of four,
                    ' which is why the final test compares against 4.
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0))
                End If

                ' N-G block on rows ctrX and ctrY. When the rows are 2-3 or 3-4, its N squares
                ' include row 3, the one square given special treatment in the recolor loop at the
                ' end.
                If Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.DodgerBlue Then


                ElseIf (Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.DodgerBlue) Then
                    ' A block here counts even if its squares were painted by an earlier call, as
                    ' long as one of the four is Red now. Example: N1 and N2 DodgerBlue from an
                    ' earlier win, with G1 and G2 Red, gives four new entries.
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0))
                End If

                ' G-O is the last column pair, so after this test all four side-by-side blocks on
                ' rows ctrX and ctrY have been checked.
                If Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "O" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "O" & ctrY, True)(0).BackColor = Color.DodgerBlue Then


                ElseIf (Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "O" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "O" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O" & ctrY, True)(0).BackColor = Color.DodgerBlue) Then
                    ' The list stores the control objects returned by Find. The recolor loop later
                    ' changes these same squares directly without searching for their names again.
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "O" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "O" & ctrY, True)(0))
                End If

                ' Both rows move down by one, not two, so blocks that overlap vertically are
                ' tested as well. After this step the rows are 2 and 3.
                ctrX = ctrX + 1
                ctrY = ctrY + 1

                ' Same four column tests, now on rows 2-3. For card 4 this block reads rtbCard4B2,
                ' rtbCard4B3, rtbCard4I2 and rtbCard4I3; row 2 was the lower row of the previous
                ' pass and is now the upper row.
                If Me.Controls.Find("rtbCard" & c & "B" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "B" & ctrY, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.DodgerBlue Then


                ElseIf (Me.Controls.Find("rtbCard" & c & "B" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "B" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B" & ctrY, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.DodgerBlue) Then
                    ' A square can now be in the list for two different row pairs. For example, B2
                    ' is added by the rows 1-2 block and again here when both blocks qualify.
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "B" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "B" & ctrY, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0))
                End If

                ' I-N block on rows 2-3. All four squares DodgerBlue adds nothing; Red at I2 with
                ' DodgerBlue at I3, N2 and N3 adds four entries.
                If Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.DodgerBlue Then


                ElseIf (Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.DodgerBlue) Then
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0))
                End If

                ' N-G block on rows 2-3. It contains the N3 square, so a win here reaches the N3
                ' check in the recolor loop.
                If Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.DodgerBlue Then


                ElseIf (Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.DodgerBlue) Then
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0))
                End If

                ' G-O block on rows 2-3, which closes the second row pair.
                If Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "O" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "O" & ctrY, True)(0).BackColor = Color.DodgerBlue Then


                ElseIf (Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "O" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "O" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O" & ctrY, True)(0).BackColor = Color.DodgerBlue) Then
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "O" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "O" & ctrY, True)(0))
                End If

                ' Second shift: the rows become 3 and 4.
                ctrX = ctrX + 1
                ctrY = ctrY + 1

                ' B-I block on rows 3-4. For card 10 the names are rtbCard10B3, rtbCard10B4,
                ' rtbCard10I3 and rtbCard10I4, because the card number is joined in as text before
                ' the column letter.
                If Me.Controls.Find("rtbCard" & c & "B" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "B" & ctrY, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.DodgerBlue Then


                ElseIf (Me.Controls.Find("rtbCard" & c & "B" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "B" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B" & ctrY, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.DodgerBlue) Then
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "B" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "B" & ctrY, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0))
                End If

                ' I-N block on rows 3-4. N3 is now the upper N square, so row 3 of column N is
                ' covered from both sides: rows 2-3 and rows 3-4.
                If Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.DodgerBlue Then


                ElseIf (Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.DodgerBlue) Then
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0))
                End If

                ' N-G block on rows 3-4, the last block that can contain N3.
                If Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.DodgerBlue Then


                ElseIf (Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.DodgerBlue) Then
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0))
                End If

                ' G-O block on rows 3-4.
                If Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "O" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "O" & ctrY, True)(0).BackColor = Color.DodgerBlue Then


                ElseIf (Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "O" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "O" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O" & ctrY, True)(0).BackColor = Color.DodgerBlue) Then
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "O" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "O" & ctrY, True)(0))
                End If

                ' Third and last shift: the rows become 4 and 5. Nothing shifts again after this,
                ' so row 5 is only ever a lower row, and no name with a row above 5 is ever built.
                ctrX = ctrX + 1
                ctrY = ctrY + 1

                ' B-I block on the bottom rows 4-5. This pass needs names ending in 5, so a card
                ' without row-5 squares would throw here, after the earlier passes had already
                ' run.
                If Me.Controls.Find("rtbCard" & c & "B" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "B" & ctrY, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.DodgerBlue Then


                ElseIf (Me.Controls.Find("rtbCard" & c & "B" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "B" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B" & ctrY, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.DodgerBlue) Then
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "B" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "B" & ctrY, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0))
                End If

                ' I-N block on rows 4-5. Rows 3 and 4 are not tested together here; that pair was
                ' covered in the previous pass.
                If Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.DodgerBlue Then


                ElseIf (Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.DodgerBlue) Then
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "I" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "I" & ctrY, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0))
                End If

                ' N-G block on rows 4-5. N3 is not part of this block, so a win made only from
                ' this block leaves N3's ForeColor unchanged.
                If Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.DodgerBlue Then


                ElseIf (Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.DodgerBlue) Then
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "N" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "N" & ctrY, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0))
                End If

                ' G-O block on rows 4-5, the sixteenth and final block for this card. It is the
                ' bottom-right corner: G4, G5, O4 and O5.
                If Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "O" & ctrX, True)(0).BackColor = Color.DodgerBlue And
           Me.Controls.Find("rtbCard" & c & "O" & ctrY, True)(0).BackColor = Color.DodgerBlue Then


                ElseIf (Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "O" & ctrX, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O" & ctrX, True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & c & "O" & ctrY, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O" & ctrY, True)(0).BackColor = Color.DodgerBlue) Then
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "G" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "G" & ctrY, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "O" & ctrX, True)(0))
                    rtbList.Add(Me.Controls.Find("rtbCard" & c & "O" & ctrY, True)(0))
                End If

                ' A count of 4 or more means one or more blocks qualified on this card. Example:
                ' B2, B3, I2 and I3 are Red and nothing else is marked, so only the B-I block at
                ' rows 2-3 adds entries, giving a count of 4 and a win. If I2, I3, N2 and N3 are
                ' also marked, the I-N block at rows 2-3 adds four more, the count becomes 8, and
                ' both blocks are highlighted. Zero blocks gives 0, which is no win.
                If rtbList.Count >= 4 Then
                    ' Every entry must be a RichTextBox, or the loop's cast throws. The list holds
                    ' the four squares of each qualifying block, so a shared square is
                    ' recolored twice.
                    For Each rtb As RichTextBox In rtbList
                        ' Painting the squares DodgerBlue makes each winning block all DodgerBlue.
                        ' On any later call that block goes into the empty first branch, so it
                        ' cannot set flagBingo again unless one of its squares is made Red again.
                        rtb.BackColor = Color.DodgerBlue
                        ' Every name here starts with rtbCard and a card number from 1 to 10,
                        ' followed by B, I, N, G or O and a row from 1 to 5. So only the column N,
                        ' row 3 square of the card matches "N3".
                        If rtb.Name.Contains("N3") Then
                            ' A ForeColor equal to the square's new BackColor makes any text in it
                            ' blend into the background. This happens only when N3 belongs to a
                            ' collected block.
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' flagBingo lives outside this method. Nothing here sets it to False, so once
                    ' any registered card has a qualifying block it stays True for the rest of the
                    ' loop and through later calls, whatever they find.
                    flagBingo = True
                End If

            End If

        Next

    End Sub

End Class
