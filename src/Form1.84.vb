' Scans up to ten registered cards, each a 5-by-5 grid of controls named by card number, column
' letter (B, I, N, G, O) and row 1 to 5, for small X shapes. Each X has its four corners and
' centre in a 3-by-3 block of cells. There are nine such blocks per card: three column starts (B,
' I, N) times three row starts (1, 2, 3). Every block is tested with the same two-branch rule. A
' newly completed X is recoloured DodgerBlue and the shared form field flagJackpot is set. Because
' later blocks read the colours earlier blocks just wrote, one pass can chain overlapping
' patterns.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cell state is read from and written to BackColor alone. Red and DodgerBlue are the only
    ''' colours that count toward a pattern. Any other colour stops its block from matching.
    ''' flagJackpot is only ever set to True here and is never cleared, so callers must reset it
    ''' themselves before a check if they need a fresh result.
    ''' </summary>
    Private Sub MiniXJackpot()
        ' Card numbers are fixed at 1 to 10. Controls.Find(...)(0) throws IndexOutOfRangeException
        ' when a name is not found. So every label and all 25 cell controls must exist for each of
        ' the ten cards, registered or not. Find is recursive (True), so controls nested inside
        ' panels or group boxes are still found.
        For i = 1 To 10
            ' Only the exact text "Card Registered" enables the checks. An unregistered card is
            ' skipped entirely, and its cells are neither read nor recoloured.
            If Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then

                ' Block at columns B-N, rows 1-3, centred on I2. The empty Then branch is
                ' deliberate. A pattern whose five cells are already all DodgerBlue matched on an
                ' earlier call, so it is passed over and does not raise flagJackpot again. VB's
                ' And/Or do not short-circuit, so every Find in the condition runs even once the
                ' result is known.
                If Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) Then

                    ' The match rule accepts any mix of Red and DodgerBlue. Example: B1, B3, I2
                    ' and N1 Red with N3 already DodgerBlue from another block gives True in every
                    ' bracket, so the whole X is repainted. If B1 were any third colour, its
                    ' bracket would be False and nothing would change.
                    Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 is the card's centre cell. Whenever it is painted here, its ForeColor is
                    ' set to the same colour as its background, so any text it holds stops being
                    ' visible. Every block containing N3 repeats this step.
                    Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue

                    ' A new match in any block on any card sets the flag. Several matches in one
                    ' pass still leave it just True, with no count kept.
                    flagJackpot = True



                End If
                ' Block at columns I-G, rows 1-3, centred on N2. It shares I1/I3 with nothing
                ' above but no cells with the first block. So it can fire independently in the
                ' same pass.
                If Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or _
                                   Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) Then

                    ' This block has no N3, so no ForeColor change is made here. Only BackColor is
                    ' repainted.
                    Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue

                    ' Reached only when at least one of the five cells was still Red. That is the
                    ' difference from the empty Then branch above.
                    flagJackpot = True


                End If

                ' Block at columns N-O, rows 1-3, centred on G2. It shares N1 and N3 with the
                ' first block. If that block was just repainted, those two cells are already
                ' DodgerBlue and still satisfy the Red-or-DodgerBlue test here.
                If Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or _
                                   Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Order matters. Because this block runs after the first, cells the first
                    ' block turned blue in this same pass count as marked here rather than
                    ' blocking the match.
                    Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 is in this block, so its text is hidden the same way as in the first
                    ' block.
                    Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue

                    ' Two Xs sharing N1 and N3 can both be counted on one card in a single pass.
                    ' For example, B1, B3, I2, N1, N3, G2, O1 and O3 all Red triggers both blocks.
                    flagJackpot = True


                End If
                ' Block at columns B-N, rows 2-4, centred on I3. It overlaps the I-G rows 1-3
                ' block on I3 and N2.
                If Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or _
                                   Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Cells painted here can later turn an overlapping block's all-blue check
                    ' true. Once every cell of that block is DodgerBlue, it falls into the empty
                    ' branch on subsequent calls.
                    Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue

                    ' The flag is set even if four of the five cells were already DodgerBlue from
                    ' other blocks. A single remaining Red cell is enough.
                    flagJackpot = True


                End If

                ' Block at columns I-G, rows 2-4, centred on N3, the card's middle cell. It shares
                ' I2 and N3 with the first block and G2 with the N-O rows 1-3 block.
                If Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or _
                                   Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) Then

                    ' The four corners I2, I4, G2 and G4 each belong to other blocks as well. So a
                    ' single repaint here can satisfy part of up to four neighbouring patterns.
                    Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 is the centre of this X, so its text is hidden as in the other N3 blocks.
                    Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue

                    ' The same flag is shared by all nine blocks and all ten cards. Nothing
                    ' records which card or block produced the match.
                    flagJackpot = True


                End If

                ' Block at columns N-O, rows 2-4, centred on G3. It shares N2 and N4 with the B-N
                ' rows 2-4 block, and G3 with the I-G rows 1-3 block.
                If Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or _
                                   Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) Then

                    ' No N3 in this block, so BackColor is the only property changed.
                    Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue

                    ' As with every block, an all-DodgerBlue pattern skips this line through the
                    ' empty Then branch. A pattern containing any other colour also skips it.
                    flagJackpot = True


                End If

                ' Block at columns B-N, rows 3-5, centred on I4. It shares B3 and N3 with the
                ' first block, and I4 with the I-G rows 2-4 block.
                If Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or _
                                   Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' If B3 and N3 were turned blue by the first block earlier in this pass, only
                    ' B5, I4 and N5 need to be Red for this block to fire too.
                    Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 is included, so its text is hidden again. Setting ForeColor repeatedly to
                    ' the same value has no further effect.
                    Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue

                    ' A third N3 block can raise the flag in the same pass as the first two, with
                    ' no change to the flag's value.
                    flagJackpot = True


                End If

                ' Block at columns I-G, rows 3-5, centred on N4. It shares I3 and G3 with the I-G
                ' rows 1-3 block.
                If Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or _
                                   Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' N3 is not part of this X, so its ForeColor is left as is.
                    Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue

                    ' This match counts even when I3 and G3 were turned blue by earlier blocks
                    ' during this pass.
                    flagJackpot = True


                End If

                ' Last block: columns N-O, rows 3-5, centred on G4. It is checked after all the
                ' others on this card, so it sees every colour change they made this pass.
                If Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or _
                                   Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or _
                            Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' It shares N3 and N5 with the B-N rows 3-5 block and O3 with the N-O rows 1-3
                    ' block. Those cells may already be blue from this pass.
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' As in the other N3 blocks, matching text and background colours hide N3's
                    ' text.
                    Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue

                    ' After this block the loop moves to the next card number. Results from one
                    ' card never affect another, because each card reads only its own named cells.
                    flagJackpot = True


                End If

            End If

        Next

    End Sub


End Class
