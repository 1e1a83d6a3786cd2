' Finds completed bingo lines on up to ten on-screen cards by reading and repainting the back
' colors of rich text box cells, which it looks up by the name pattern "rtbCard" + card number +
' column letter + row digit. A cell counts toward a line when it is Red or DodgerBlue. When every
' cell in a column, row or diagonal qualifies and they are not already all DodgerBlue, the whole
' line is repainted DodgerBlue and the shared flagBingo field is set to True. OneEasyLine checks
' the columns and rows of each registered card and then calls OneDiagonalLine, which checks both
' diagonals. Neither method sets flagBingo to False.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every Controls.Find result is indexed with (0), so a missing label or cell throws
    ''' IndexOutOfRangeException instead of being skipped. Find searches nested containers too, so
    ''' cells may sit inside panels or group boxes.
    ''' </summary>
    Private Sub OneEasyLine()

        For i = 1 To 10
            ' A card is skipped entirely unless its label text is exactly "Card Registered", which
            ' is a case-sensitive comparison.
            If Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' Each element of bingoArr becomes the column part of the cell name. For example,
                ' card 3 with "G" gives rtbCard3G1 through rtbCard3G5.
                For Each col In bingoArr
                    ' A column that is already all DodgerBlue takes this empty branch, so a line
                    ' completed on an earlier pass is not repainted and does not set flagBingo
                    ' again. VB's And and Or do not short-circuit, so every lookup in these
                    ' conditions runs.
                    If Controls.Find("rtbCard" & i & col & "1", True)(0).BackColor = Color.DodgerBlue And
                       Controls.Find("rtbCard" & i & col & "2", True)(0).BackColor = Color.DodgerBlue And
                       Controls.Find("rtbCard" & i & col & "3", True)(0).BackColor = Color.DodgerBlue And
                       Controls.Find("rtbCard" & i & col & "4", True)(0).BackColor = Color.DodgerBlue And
                       Controls.Find("rtbCard" & i & col & "5", True)(0).BackColor = Color.DodgerBlue Then
                    ElseIf (Controls.Find("rtbCard" & i & col & "1", True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & col & "1", True)(0).BackColor = Color.DodgerBlue) And
                           (Controls.Find("rtbCard" & i & col & "2", True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & col & "2", True)(0).BackColor = Color.DodgerBlue) And
                           (Controls.Find("rtbCard" & i & col & "3", True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & col & "3", True)(0).BackColor = Color.DodgerBlue) And
                           (Controls.Find("rtbCard" & i & col & "4", True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & col & "4", True)(0).BackColor = Color.DodgerBlue) And
                           (Controls.Find("rtbCard" & i & col & "5", True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & col & "5", True)(0).BackColor = Color.DodgerBlue) Then

                        ' This is reached only when each of the five cells is Red or DodgerBlue
                        ' and at least one is Red. For example, Red, Blue, Red, Red, Red becomes
                        ' five DodgerBlue cells.
                        Controls.Find("rtbCard" & i & col & "1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & col & "2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & col & "3", True)(0).BackColor = Color.DodgerBlue
                        ' The name test is true only when the column is N, which makes this row-3
                        ' cell the centre cell. Its fore color is then set to match its new back
                        ' color.
                        If Controls.Find("rtbCard" & i & col & "3", True)(0).Name.Contains("rtbCard" & i & "N3") Then
                            Controls.Find("rtbCard" & i & col & "3", True)(0).ForeColor = Color.DodgerBlue
                        End If
                        Controls.Find("rtbCard" & i & col & "4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & col & "5", True)(0).BackColor = Color.DodgerBlue
                        ' flagBingo is only ever set to True, here and in the other completion
                        ' branches.
                        flagBingo = True
                    End If
                Next

                ' Rows always run across the fixed letters B, I, N, G, O at row i2, whatever
                ' bingoArr holds.
                For i2 = 1 To 5
                    ' This uses the same three-way split as the column check: already complete (no
                    ' change), newly complete (repaint), or incomplete (no change).
                    If Controls.Find("rtbCard" & i & "B" & i2, True)(0).BackColor = Color.DodgerBlue And
                       Controls.Find("rtbCard" & i & "I" & i2, True)(0).BackColor = Color.DodgerBlue And
                       Controls.Find("rtbCard" & i & "N" & i2, True)(0).BackColor = Color.DodgerBlue And
                       Controls.Find("rtbCard" & i & "G" & i2, True)(0).BackColor = Color.DodgerBlue And
                       Controls.Find("rtbCard" & i & "O" & i2, True)(0).BackColor = Color.DodgerBlue Then
                    ElseIf (Controls.Find("rtbCard" & i & "B" & i2, True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & "B" & i2, True)(0).BackColor = Color.DodgerBlue) And
                           (Controls.Find("rtbCard" & i & "I" & i2, True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & "I" & i2, True)(0).BackColor = Color.DodgerBlue) And
                           (Controls.Find("rtbCard" & i & "N" & i2, True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & "N" & i2, True)(0).BackColor = Color.DodgerBlue) And
                           (Controls.Find("rtbCard" & i & "G" & i2, True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & "G" & i2, True)(0).BackColor = Color.DodgerBlue) And
                           (Controls.Find("rtbCard" & i & "O" & i2, True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & "O" & i2, True)(0).BackColor = Color.DodgerBlue) Then

                        Controls.Find("rtbCard" & i & "B" & i2, True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "I" & i2, True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "N" & i2, True)(0).BackColor = Color.DodgerBlue
                        ' Only row 3 contains the centre cell, so only i2 = 3 changes the text
                        ' color.
                        If Controls.Find("rtbCard" & i & "N" & i2, True)(0).Name.Contains("rtbCard" & i & "N3") Then
                            Controls.Find("rtbCard" & i & "N" & i2, True)(0).ForeColor = Color.DodgerBlue
                        End If
                        Controls.Find("rtbCard" & i & "G" & i2, True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "O" & i2, True)(0).BackColor = Color.DodgerBlue
                        ' A card can set the flag from several rows and columns in one pass. The
                        ' flag stays True either way.
                        flagBingo = True
                    End If
                Next
                ' This runs once per registered card inside the outer loop, but OneDiagonalLine
                ' loops over all ten cards without checking their labels. With three registered
                ' cards, every card's diagonals are evaluated three times; after the first pass,
                ' completed diagonals fall into the empty branch.
                OneDiagonalLine()

            End If

        Next
    End Sub

    ''' <summary>
    ''' Checks the diagonals B1-I2-N3-G4-O5 and O1-G2-N3-I4-B5 of cards 1 to 10, using the same
    ''' Red-or-DodgerBlue rule as rows and columns. The cells of all ten cards must exist, whether
    ''' registered or not, or the (0) index throws.
    ''' </summary>
    Private Sub OneDiagonalLine()

        For i = 1 To 10
            If Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And
                       Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And
                       Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And
                       Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And
                       Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
            ElseIf (Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And
                           (Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And
                           (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And
                           (Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And
                           (Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                ' Reached when all five diagonal cells are marked but not yet all DodgerBlue.
                Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue
                Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue
                Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                ' The centre cell lies on both diagonals, so its text color is set without a name
                ' test.
                Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue
                Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue
                ' Sets the same shared flag as the row and column checks.
                flagBingo = True
            End If

            ' This is a separate If, not an ElseIf, so one card can complete both diagonals in a
            ' single pass, with N3 shared between them.
            If Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue And
                       Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And
                       Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And
                       Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And
                       Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue Then
            ElseIf (Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) And
                           (Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And
                           (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And
                           (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And
                           (Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or
                            Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) Then

                ' Repaints the anti-diagonal from top-right to bottom-left.
                Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue
                Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue
                Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue
                ' flagBingo is set for any card whose diagonal completes, including cards whose
                ' label does not say "Card Registered".
                flagBingo = True
            End If
        Next
    End Sub


End Class
