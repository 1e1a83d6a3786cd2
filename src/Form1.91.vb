Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub SetOf16()
        ' Cards are numbered 1 to 10. Each card needs a label named "lblRegisterCard" plus its
        ' number, and squares B1 through O5. Find(...)(0) throws IndexOutOfRangeException when no
        ' control has the name. Passing True makes Find search nested containers as well as the
        ' form itself.
        For intCard = 1 To 10
            ' Only the exact text "Card Registered" counts. Any other label text skips the card,
            ' and its squares are never looked up.
            If Me.Controls.Find("lblRegisterCard" & intCard, True)(0).Text = "Card Registered" Then
                ' A new list is made for each card, so squares from one card never add to another
                ' card's count.
                Dim lstBox As New ArrayList
                ' B1 to B4 are row numbers for the block under test, not column indexes. They
                ' start at rows 1 to 4 and are moved down one row exactly once. VB's And and Or
                ' always evaluate both sides, so each test below looks up all of its squares even
                ' after one square has already failed.
                Dim B1, B2, B3, B4 As Integer
                ' These assignments are what reset the rows for each card. VB keeps the value of a
                ' local declared by Dim inside a loop body from one pass to the next when the Dim
                ' has no initializer. Without them, the increments further down would carry over
                ' to the next card and push the rows to 3 to 6.
                B1 = 1
                ' B1 to B4 are meant to stay four consecutive rows of the same column. With the
                ' starting values 1 to 4, the names built for card 4, column B are rtbCard4B1
                ' through rtbCard4B4.
                B2 = 2
                B3 = 3
                ' B4 is the bottom row of the block under test. After the single increment below
                ' it becomes 5, the highest row any lookup in this method asks for.
                B4 = 4
                'BINGO
                If Me.Controls.Find("rtbCard" & intCard & "B" & B1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "B" & B2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "B" & B3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "B" & B4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "I" & B1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "I" & B2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "I" & B3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "I" & B4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "N" & B1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "N" & B2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "N" & B3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "N" & B4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "G" & B1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "G" & B2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "G" & B3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "G" & B4, True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & intCard & "B" & B1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "B" & B1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "B" & B2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "B" & B2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "B" & B3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "B" & B3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "B" & B4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "B" & B4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "I" & B1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "I" & B1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "I" & B2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "I" & B2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "I" & B3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "I" & B3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "I" & B4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "I" & B4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "N" & B1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "N" & B1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "N" & B2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "N" & B2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "N" & B3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "N" & B3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "N" & B4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "N" & B4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "G" & B1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "G" & B1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "G" & B2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "G" & B2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "G" & B3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "G" & B3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "G" & B4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "G" & B4, True)(0).BackColor = Color.DodgerBlue) Then
                    ' This branch runs only when every square in the block is Red or DodgerBlue
                    ' but they are not all DodgerBlue. The empty Then above is what excludes a
                    ' block that is already fully DodgerBlue. The ElseIf test alone would also
                    ' pass for such a block. Dropping the empty Then, or swapping the two tests,
                    ' would collect an already highlighted block again and record it as a new win.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "B" & B1, True)(0))
                    ' Each Add stores the control reference that Find returns, not its color, so
                    ' the loop after the four tests paints the actual square on the form. The
                    ' order of entries within the list has no effect on the result.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "B" & B2, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "B" & B3, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "B" & B4, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "I" & B1, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "I" & B2, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "I" & B3, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "I" & B4, True)(0))
                    ' Column N starts here. Every square name is rebuilt from intCard, a column
                    ' letter and a row each time, so the names on the form must follow exactly
                    ' this pattern for every test and Add in the method.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "N" & B1, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "N" & B2, True)(0))
                    ' This is square N3 of the card, since B3 is 3 for the top blocks. It is the
                    ' square whose text the highlight loop hides.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "N" & B3, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "N" & B4, True)(0))
                    ' Column G ends this block. No O square is checked here, so the top-left block
                    ' can qualify even while column O is still unmarked.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "G" & B1, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "G" & B2, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "G" & B3, True)(0))
                    ' When only this block qualified, lstBox.Count is exactly 16 at this point.
                    ' That is the threshold checked after all four blocks.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "G" & B4, True)(0))
                End If
                'INGO
                If Me.Controls.Find("rtbCard" & intCard & "I" & B1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "I" & B2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "I" & B3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "I" & B4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "N" & B1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "N" & B2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "N" & B3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "N" & B4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "G" & B1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "G" & B2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "G" & B3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "G" & B4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "O" & B1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "O" & B2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "O" & B3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "O" & B4, True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & intCard & "I" & B1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "I" & B1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "I" & B2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "I" & B2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "I" & B3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "I" & B3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "I" & B4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "I" & B4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "N" & B1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "N" & B1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "N" & B2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "N" & B2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "N" & B3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "N" & B3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "N" & B4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "N" & B4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "G" & B1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "G" & B1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "G" & B2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "G" & B2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "G" & B3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "G" & B3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "G" & B4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "G" & B4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "O" & B1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "O" & B1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "O" & B2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "O" & B2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "O" & B3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "O" & B3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "O" & B4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "O" & B4, True)(0).BackColor = Color.DodgerBlue) Then
                    ' This applies the same rule to columns I, N, G and O, rows 1 to 4. This block
                    ' shares three columns with the block above. DodgerBlue counts as marked here,
                    ' so squares left blue by an earlier win can help a new block qualify.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "I" & B1, True)(0))
                    ' These Add lines repeat Find calls for squares the ElseIf test has just
                    ' looked up. Each Find call searches the form's whole control tree again. One
                    ' qualifying block therefore costs 64 Find calls: 16 in the DodgerBlue test,
                    ' 32 in the Red-or-DodgerBlue test and 16 here.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "I" & B2, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "I" & B3, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "I" & B4, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "N" & B1, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "N" & B2, True)(0))
                    ' Square N3 again. In this block it is the third row of column N, matching B3
                    ' while B3 is still 3.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "N" & B3, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "N" & B4, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "G" & B1, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "G" & B2, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "G" & B3, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "G" & B4, True)(0))
                    ' Column O appears only in the two right-hand blocks, just as column B appears
                    ' only in the two left-hand ones. So a card can qualify here while column B
                    ' still has unmarked squares.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "O" & B1, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "O" & B2, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "O" & B3, True)(0))
                    ' After this Add, the list holds the 16 entries of this block, plus another 16
                    ' if the top-left block also qualified, for 32.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "O" & B4, True)(0))
                End If
                '---------------------------------------------------------------------------------------
                B1 += 1
                ' B1 was moved down on the line above. Once B2 to B4 follow, the rows are 2 to 5,
                ' so the two tests below cover the lower blocks. Row 5 must exist in every column
                ' for these lookups.
                B2 += 1
                ' Worked example: before these three lines B1 is already 2 and B2 to B4 are 2, 3,
                ' 4. After them all four are 2, 3, 4, 5. Nothing changes them again for this card,
                ' so both lower tests use rows 2 to 5.
                B3 += 1
                B4 += 1
                'BING
                If Me.Controls.Find("rtbCard" & intCard & "B" & B1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "B" & B2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "B" & B3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "B" & B4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "I" & B1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "I" & B2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "I" & B3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "I" & B4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "N" & B1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "N" & B2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "N" & B3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "N" & B4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "G" & B1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "G" & B2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "G" & B3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "G" & B4, True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & intCard & "B" & B1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "B" & B1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "B" & B2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "B" & B2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "B" & B3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "B" & B3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "B" & B4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "B" & B4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "I" & B1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "I" & B1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "I" & B2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "I" & B2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "I" & B3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "I" & B3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "I" & B4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "I" & B4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "N" & B1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "N" & B1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "N" & B2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "N" & B2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "N" & B3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "N" & B3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "N" & B4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "N" & B4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "G" & B1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "G" & B1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "G" & B2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "G" & B2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "G" & B3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "G" & B3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "G" & B4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "G" & B4, True)(0).BackColor = Color.DodgerBlue) Then
                    ' This collects the lower-left block, columns B to G, rows 2 to 5, under the
                    ' same rule: every square Red or DodgerBlue, but not all DodgerBlue.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "B" & B1, True)(0))
                    ' The lower-left block shares rows 2 to 4 of columns B, I, N and G with the
                    ' top-left block. If the top-left block was highlighted on an earlier call,
                    ' those 12 blue squares count as marked here. Then only row 5 of columns B to
                    ' G needs Red marks for this block to qualify.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "B" & B2, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "B" & B3, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "B" & B4, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "I" & B1, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "I" & B2, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "I" & B3, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "I" & B4, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "N" & B1, True)(0))
                    ' Square N3 of the card, since B2 is now 3. In the lower blocks, N3 sits in
                    ' the second row of column N.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "N" & B2, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "N" & B3, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "N" & B4, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "G" & B1, True)(0))
                    ' Column G, rows 2 to 5, is the last column of this block. As with the
                    ' top-left block, column O plays no part.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "G" & B2, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "G" & B3, True)(0))
                    ' If this block and the lower-right one both qualify, their shared columns I,
                    ' N and G in rows 2 to 5 go in twice. The highlight loop then sets the same
                    ' colors on those squares a second time.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "G" & B4, True)(0))
                End If

                If Me.Controls.Find("rtbCard" & intCard & "I" & B1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "I" & B2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "I" & B3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "I" & B4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "N" & B1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "N" & B2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "N" & B3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "N" & B4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "G" & B1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "G" & B2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "G" & B3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "G" & B4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "O" & B1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "O" & B2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "O" & B3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & intCard & "O" & B4, True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & intCard & "I" & B1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "I" & B1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "I" & B2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "I" & B2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "I" & B3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "I" & B3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "I" & B4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "I" & B4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "N" & B1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "N" & B1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "N" & B2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "N" & B2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "N" & B3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "N" & B3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "N" & B4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "N" & B4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "G" & B1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "G" & B1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "G" & B2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "G" & B2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "G" & B3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "G" & B3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "G" & B4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "G" & B4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "O" & B1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "O" & B1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "O" & B2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "O" & B2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "O" & B3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "O" & B3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & intCard & "O" & B4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & intCard & "O" & B4, True)(0).BackColor = Color.DodgerBlue) Then
                    ' These Add lines mirror the ElseIf test above square for square. The 16
                    ' entries are exactly the squares that were just found marked.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "I" & B1, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "I" & B2, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "I" & B3, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "I" & B4, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "N" & B1, True)(0))
                    ' Square N3 again, since B2 is 3 in this block. Each of the four blocks puts
                    ' N3 into the list, so any win reaches the N3 check in the highlight loop.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "N" & B2, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "N" & B3, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "N" & B4, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "G" & B1, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "G" & B2, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "G" & B3, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "G" & B4, True)(0))
                    ' Column O, rows 2 to 5. Together with the top-right block's rows 1 to 4, this
                    ' covers all of column O.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "O" & B1, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "O" & B2, True)(0))
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "O" & B3, True)(0))
                    ' This adds square O5, the bottom-right corner of the card. Only this block
                    ' covers it, so a highlight never turns O5 blue unless the lower-right block
                    ' qualified.
                    lstBox.Add(Me.Controls.Find("rtbCard" & intCard & "O" & B4, True)(0))
                End If

                ' Each qualifying block adds 16 entries. So the count is 0 when no block
                ' qualified, 16 when exactly one did, and 32 or more when several did in the same
                ' pass. This branch runs at 16 or more.
                If lstBox.Count >= 16 Then
                    ' For Each casts each entry to RichTextBox. Every collected square control
                    ' must therefore be a RichTextBox, or the loop throws InvalidCastException
                    ' partway through the highlight.
                    For Each rtb As RichTextBox In lstBox
                        ' Making the whole block DodgerBlue is what lets the empty Then branches
                        ' skip it on later calls. That keeps the same block from being collected
                        ' and recorded again.
                        rtb.BackColor = Color.DodgerBlue
                        ' Setting ForeColor to match BackColor makes the text in square N3
                        ' invisible against the highlight. All four blocks include column N, row
                        ' 3, so this runs on every win. Contains matches the name ending for any
                        ' card, for example "rtbCard10N3".
                        If rtb.Name.Contains("N3") Then rtb.ForeColor = Color.DodgerBlue
                    Next
                    ' This method only ever sets flagBingo to True and never clears it. A later
                    ' card without a win leaves it True.
                    flagBingo = True
                End If
            End If
        Next
    End Sub
End Class
