Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub MiniH()
        ' Cards are numbered 1 to 10, and the number is placed straight into control names, so
        ' card 10's first cell is "rtbCard10B1". The column letter right after the number keeps
        ' cards 1 and 10 apart, since a letter never reads as part of the number.
        Dim i As Integer = 1
        ' i runs from 1 to 10 inclusive, so cards 1 through 10 are each visited on every call.
        ' There is no early exit, so a win on one card does not stop the scan, and several cards
        ' can win in the same call. For a registered card, each pattern costs 7 Find calls for the
        ' all-DodgerBlue test, plus 14 more when the Red-or-DodgerBlue test runs. So the nine
        ' patterns take between 63 and 189 Find calls before any painting.
        Do While i <= 10
            ' A card whose label is not exactly "Card Registered" is skipped, so its cells are
            ' never read or repainted.
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' The Then branch is empty on purpose. A pattern whose seven cells are already all
                ' DodgerBlue counts as won, so it is left alone and does not set flagBingo again
                ' on later calls. The same holds when overlapping wins have turned all of its
                ' cells DodgerBlue. And does not short-circuit, so all seven Find calls run even
                ' after one cell fails, and a missing control throws whatever the other colors
                ' are.
                If Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' Red and DodgerBlue may be mixed within one pattern, so a cell already
                    ' DodgerBlue from an earlier win can be shared with this one. Any other back
                    ' color blocks the pattern. The Or pairs need their parentheses because And
                    ' binds tighter than Or in VB; without them, one Red cell could satisfy the
                    ' whole test.
                    If (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) Then


                        ' Painting the whole pattern DodgerBlue keeps it covered for the patterns
                        ' checked later in this pass. It also makes the all-DodgerBlue test above
                        ' skip it on the next call, so the same win is flagged only once.
                        Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue
                        ' Each write repeats the name lookup instead of reusing the control from
                        ' the test. No cell is read between these writes, so their order within
                        ' the block has no effect on the outcome.
                        Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                        ' I2 is the single middle cell of this pattern. It is also a column cell
                        ' of the I1 and center patterns that follow, so painting it here lets them
                        ' treat it as covered.
                        Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue
                        ' N1 through N3 form the right column of this pattern and the left column
                        ' of the N1 pattern checked third. This write can therefore leave that
                        ' later pattern needing only G2 and O1 to O3.
                        Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue
                        ' N3 appears in seven of the nine patterns, all except those starting at
                        ' I1 and I3, so it is the cell most often repainted in one pass. Writing
                        ' DodgerBlue over DodgerBlue leaves it DodgerBlue.
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' Only patterns that include N3 set its ForeColor. This matches the text
                        ' color to the new back color, so the text no longer stands out. The two
                        ' patterns without N3, starting at I1 and at I3, leave its ForeColor as it
                        ' was.
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                        ' This method only ever sets flagBingo to True and never clears it, so one
                        ' win on any card leaves it True for the rest of the scan.
                        flagBingo = True
                    End If

                End If

                ' Second pattern, start row 1 and start column I: I1-I3, N2 and G1-G3. It runs
                ' after the first pattern on the same card. If that one just won, I2 and N2 are
                ' already DodgerBlue, and this one wins too when I1, I3 and G1 to G3 are Red.
                If Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' Example: I1 is Red, I2 is DodgerBlue from the first pattern, I3 is Red, N2
                    ' is DodgerBlue, and G1 to G3 are Red. The guard above fails because I1 is
                    ' Red, every cell passes here, and all seven become DodgerBlue. If G2 were
                    ' some other color such as White, this test would fail and nothing in this
                    ' pattern would change.
                    If (Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) Then
                        ' This pattern has no N3, so the block is seven writes with no ForeColor
                        ' change. That is one write fewer than the blocks for patterns that
                        ' include N3.
                        Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue
                        ' G1 to G3 are the right column here. G2 is also the middle cell of the N1
                        ' pattern checked next, and G2 and G3 are column cells of the center
                        ' pattern, so these writes can help complete both.
                        Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue
                        ' flagBingo records only that some pattern on some card won, not which
                        ' card or pattern. A second win in the same pass just sets it to True
                        ' again.
                        flagBingo = True
                    End If
                End If

                ' Shifted two columns right, N and O are the full columns and G2 is the center.
                ' This is the last start column, because O is the fifth column and the block is
                ' three wide.
                If Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' Third pattern, start row 1 and start column N. It follows both earlier row-1
                    ' patterns, so N1 to N3 may be DodgerBlue from the first and G2 from the
                    ' second. In that case only O1 to O3 need to be Red for a win.
                    If (Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                        ' Unlike the first pattern's block, this one sets N3's ForeColor right
                        ' after its BackColor rather than at the end. The two writes touch
                        ' different properties, so the position gives the same result.
                        Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue
                        ' Row-1 cells such as O1 appear only in start-row-1 patterns. Within this
                        ' method, a row-1 cell can therefore turn DodgerBlue only through one of
                        ' the first three checks.
                        Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue
                        flagBingo = True
                    End If
                End If

                ' The start row moves to 2, with B2-B4, I3 and N2-N4. N3 is a side cell here
                ' rather than the center.
                If Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' Fourth pattern, start row 2 and start column B. Example: after the first
                    ' pattern wins, B2, B3, N2 and N3 are DodgerBlue, so B4, I3 and N4 being Red
                    ' is enough. Those three cells may also be DodgerBlue already, since I3 can
                    ' come from the second pattern.
                    If (Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) Then
                        ' No pattern before this one includes B4. Within a pass, this is therefore
                        ' the first check that can turn B4 DodgerBlue.
                        Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue
                        ' I3 is the middle cell here and a column cell of the I1, center and I3
                        ' patterns, so it is shared by four of the nine patterns.
                        Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue
                        flagBingo = True
                    End If
                End If

                ' This is the center H at start row 2, with I2-I4, N3 and G2-G4. It overlaps every
                ' other pattern in at least one cell.
                If Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' Fifth pattern, the center position. It sits in the middle of the check
                    ' order, so it can draw on cells painted by the four patterns before it and
                    ' feed the four after it. Example: if the second pattern won in this pass, I2,
                    ' I3, G2 and G3 are already DodgerBlue, leaving only I4, N3 and G4 to be Red.
                    If (Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) Then
                        Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' N3 is the middle cell of this pattern, the only position where it is the
                        ' center of the H. Its ForeColor is still set the same way as in the
                        ' patterns where N3 is a column cell.
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue
                        flagBingo = True
                    End If
                End If

                ' At start row 2 and start column N, this pattern covers N2-N4, G3 and O2-O4.
                If Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' Sixth pattern, start row 2 and start column N. It shares the whole N2 to N4
                    ' column with the fourth pattern, so after that one wins, this one needs only
                    ' G3 and O2 to O4.
                    If (Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                        Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue
                        ' G3 is the middle cell here and a column cell of the second, center and
                        ' I3 patterns, so like I3 it is shared by four patterns.
                        Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue
                        ' Column O belongs only to the three patterns that start at column N,
                        ' which are the third, sixth and ninth checks. Within this method, O cells
                        ' turn DodgerBlue only through those wins.
                        Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue
                        flagBingo = True
                    End If
                End If
                ' Start row 3 is the lowest possible, because rows end at 5 and the block is three
                ' tall. This pattern covers B3-B5, I4 and N3-N5.
                If Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' Seventh pattern, start row 3 and start column B. Row-5 cells such as B5 and
                    ' N5 appear only in start-row-3 patterns. Example: after the fourth pattern
                    ' wins, B3, B4, N3 and N4 are DodgerBlue, so B5, I4 and N5 being Red suffices.
                    If (Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) Then
                        ' All eight writes run only after the whole seven-cell test has passed, so
                        ' a partly marked pattern is never half painted.
                        Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue
                        flagBingo = True
                    End If
                End If

                ' This pattern covers I3-I5, N4 and G3-G5. It does not contain N3, so N3's
                ' ForeColor is left unchanged.
                If Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' Eighth pattern, start row 3 and start column I, whose middle cell is N4.
                    ' Example: after the center pattern wins, I3, I4, G3 and G4 are DodgerBlue, so
                    ' I5, N4 and G5 being Red suffices.
                    If (Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                        ' The writes mirror the seven cells of the test above, one for one, and
                        ' the guard checks the same seven. Adding or removing a cell means
                        ' changing all three places together. If a cell is in the guard but is not
                        ' painted, the guard never passes, and the same win is flagged again on
                        ' every call.
                        Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue
                        flagBingo = True
                    End If
                End If

                ' The last of the nine positions covers N3-N5, G4 and O3-O5. It is checked after
                ' all overlapping patterns, so any of its cells turned DodgerBlue earlier in this
                ' pass still count as covered.
                If Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue _
                   And Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' Ninth and last pattern. Example: after the seventh pattern wins, N3 to N5
                    ' are DodgerBlue. If the eighth also won, G4 is DodgerBlue too, leaving only
                    ' O3 to O5 to be Red for a win.
                    If (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) _
                           And (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red _
                           Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                        ' As in the third and sixth patterns, N3's ForeColor is written right
                        ' after its BackColor.
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue
                        ' Each corner cell belongs to exactly one pattern: B1 to the first, O1 to
                        ' the third, B5 to the seventh and O5 to this one. Within this method, a
                        ' corner turns DodgerBlue only through its own pattern's win.
                        Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue
                        ' This method never turns a DodgerBlue cell back to Red or any other
                        ' color. Wins therefore build up across calls, and each new call sees the
                        ' cells painted by earlier ones.
                        flagBingo = True
                    End If
                End If
            End If
            ' The counter is advanced outside the registration check so that unregistered cards
            ' still move the loop on. Moving it inside would make the loop spin forever on the
            ' first unregistered card.
            i += 1
        Loop
    End Sub
End Class
