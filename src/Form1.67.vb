' Scans each of ten bingo cards whose registration label reads "Card Registered" and decides, from
' the BackColor of its 25 RichTextBox cells, whether the four corners plus exactly one complete
' line form a combination. A cell counts as marked when its BackColor is Red or DodgerBlue. A
' group of cells qualifies only when it is fully marked but not already entirely DodgerBlue. For
' each card the method counts qualifying columns, rows and diagonals separately and keeps the
' cells of each kind in its own ArrayList. It then repaints the corners and the single qualifying
' line DodgerBlue and sets flagBingo. Cells are located by name through Controls.Find, so the
' naming scheme of card number, column letter and row number is what ties this code to the cards
' on the form.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Bingo Combinations"
    ''' <summary>
    ''' Takes no arguments and returns nothing; its only outputs are repainted cells and flagBingo,
    ''' so callers must read those after it runs. Painting a combination turns all four corners
    ''' DodgerBlue, and an all-DodgerBlue corner set leaves a False. Calling the method again on
    ''' unchanged cards therefore does not fire the same card a second time.
    ''' </summary>
    Private Sub FourPlusOne()
        Dim I As Integer
        Dim L As Integer
        ' X, X1 and X2 collect the cells of qualifying columns, rows and diagonals, and J, L and Y
        ' count how many of each qualified. Only a count of exactly one lets its list be painted.
        Dim X As ArrayList
        Dim Y As Integer
        Dim a As Boolean
        ' n is the row number paired with each bingoArr entry while a diagonal is walked; it is
        ' assigned before each diagonal loop, so its value from the previous card never matters.
        Dim n As Integer
        Dim X1 As ArrayList
        ' Controls.Find with True also searches nested containers. Indexing (0) on an empty result
        ' throws IndexOutOfRangeException, so a label must exist for every card number from 1 to
        ' 10, and all 25 cells must exist for every registered card.
        For I = 1 To 10
            ' Unregistered cards are skipped entirely, so their cells are never read or repainted.
            If Controls.Find("lblRegisterCard" & I, True)(0).Text = "Card Registered" Then
                ' a is declared outside the loop, so it must be reset here; otherwise a True from
                ' an earlier card would carry into this one.
                a = False
                ' The empty first branch does nothing when all four corners are already
                ' DodgerBlue, so a stays False. The ElseIf runs only when at least one corner is
                ' not DodgerBlue, and it still requires every corner to be Red or DodgerBlue, so a
                ' ends True only when all corners are marked and at least one is Red. Example: B1
                ' Red with B5, O1 and O5 DodgerBlue gives True; any corner in a third colour gives
                ' False. VB's And and Or evaluate both operands, so every Find in these conditions
                ' runs.
                If Controls.Find("rtbCard" & I & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "O5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "O1", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & I & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "B1", True)(0).BackColor = Color.DodgerBlue) And
                  (Controls.Find("rtbCard" & I & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "B5", True)(0).BackColor = Color.DodgerBlue) And
                  (Controls.Find("rtbCard" & I & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "O5", True)(0).BackColor = Color.DodgerBlue) And
                  (Controls.Find("rtbCard" & I & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    a = True
                End If
                Dim J As Integer
                ' J is reset per card, like X below, so counts from one card never mix with
                ' another.
                J = 0
                X = New ArrayList
                ' Column B follows the same rule as the corners: an all-DodgerBlue column is
                ' ignored, while a column that is entirely Red or DodgerBlue with at least one Red
                ' counts.
                If Controls.Find("rtbCard" & I & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "B5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & I & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "B1", True)(0).BackColor = Color.DodgerBlue) And
                  (Controls.Find("rtbCard" & I & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "B2", True)(0).BackColor = Color.DodgerBlue) And
                  (Controls.Find("rtbCard" & I & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "B3", True)(0).BackColor = Color.DodgerBlue) And
                  (Controls.Find("rtbCard" & I & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "B4", True)(0).BackColor = Color.DodgerBlue) And
                  (Controls.Find("rtbCard" & I & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "B5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' X gains five cells per qualifying column, so it holds 5 × J cells. With J =
                    ' 2 it holds ten cells, but the column paint step below is skipped.
                    J = J + 1 : Dim H As Integer
                    For H = 1 To 5
                        ' The name is built from card, letter and row; for example, card 3 with H
                        ' = 4 gives "rtbCard3B4".
                        X.Add(Controls.Find("rtbCard" & I & "B" & H, True)(0))
                    Next
                End If
                ' Column I, checked and collected under the same rule as column B.
                If Controls.Find("rtbCard" & I & "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "I5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & I & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "I1", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "I2", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "I3", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "I4", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "I5", True)(0).BackColor = Color.DodgerBlue) Then
                    J = J + 1 : Dim H As Integer
                    For H = 1 To 5
                        X.Add(Controls.Find("rtbCard" & I & "I" & H, True)(0))
                    Next
                End If
                ' Column N includes N3, the one cell the paint step treats specially.
                If Controls.Find("rtbCard" & I & "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "N4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "N5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & I & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "N1", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "N2", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "N3", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "N4", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "N5", True)(0).BackColor = Color.DodgerBlue) Then
                    J = J + 1 : Dim H As Integer
                    For H = 1 To 5
                        X.Add(Controls.Find("rtbCard" & I & "N" & H, True)(0))
                    Next
                End If
                ' Column G, same rule as column B.
                If Controls.Find("rtbCard" & I & "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "G5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & I & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "G1", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "G2", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "G3", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "G4", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                    J = J + 1 : Dim H As Integer
                    For H = 1 To 5
                        X.Add(Controls.Find("rtbCard" & I & "G" & H, True)(0))
                    Next
                End If
                ' Column O, same rule; its O1 and O5 are also corners, so this column overlaps the
                ' cells already tested for a.
                If Controls.Find("rtbCard" & I & "O1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "O2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "O3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "O4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & I & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "O1", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "O2", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "O3", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "O4", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    J = J + 1 : Dim H As Integer
                    For H = 1 To 5
                        X.Add(Controls.Find("rtbCard" & I & "O" & H, True)(0))
                    Next
                End If
                ' L and X1 do for rows what J and X do for columns, where a row is the five cells
                ' sharing one row number.
                L = 0
                X1 = New ArrayList
                ' Row 1 is tested with literal names B1 to O1, but its cells are collected through
                ' bingoArr. X1 therefore matches the tested cells only if bingoArr holds exactly
                ' those five letters; for rows their order does not matter.
                If Controls.Find("rtbCard" & I & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "O1", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & I & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "B1", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "I1", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "N1", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "G1", True)(0).BackColor = Color.DodgerBlue) And
                  (Controls.Find("rtbCard" & I & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    L = L + 1
                    ' Each bingoArr entry is placed between the card number and the row digit; for
                    ' example, card 7 with an entry "G" gives "rtbCard7G1".
                    For Each L1 As String In bingoArr
                        X1.Add(Controls.Find("rtbCard" & I & L1 & "1", True)(0))
                    Next
                End If
                ' Row 2, same rule and collection as row 1.
                If Controls.Find("rtbCard" & I & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "O2", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & I & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "B2", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "I2", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "N2", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "G2", True)(0).BackColor = Color.DodgerBlue) And
                  (Controls.Find("rtbCard" & I & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    L = L + 1
                    For Each L1 As String In bingoArr
                        X1.Add(Controls.Find("rtbCard" & I & L1 & "2", True)(0))
                    Next
                End If
                ' Row 3 contains N3, so a qualifying row 3 puts that cell into X1.
                If Controls.Find("rtbCard" & I & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "O3", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & I & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "B3", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "I3", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "N3", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "G3", True)(0).BackColor = Color.DodgerBlue) And
                  (Controls.Find("rtbCard" & I & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    L = L + 1
                    For Each L1 As String In bingoArr
                        X1.Add(Controls.Find("rtbCard" & I & L1 & "3", True)(0))
                    Next
                End If
                ' Row 4, same rule as row 1.
                If Controls.Find("rtbCard" & I & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "N4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "O4", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & I & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "B4", True)(0).BackColor = Color.DodgerBlue) And
                  (Controls.Find("rtbCard" & I & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "I4", True)(0).BackColor = Color.DodgerBlue) And
                  (Controls.Find("rtbCard" & I & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "N4", True)(0).BackColor = Color.DodgerBlue) And
                  (Controls.Find("rtbCard" & I & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "G4", True)(0).BackColor = Color.DodgerBlue) And
                  (Controls.Find("rtbCard" & I & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    L = L + 1
                    For Each L1 As String In bingoArr
                        X1.Add(Controls.Find("rtbCard" & I & L1 & "4", True)(0))
                    Next
                End If
                ' Row 5 shares B5 and O5 with the corners tested for a.
                If Controls.Find("rtbCard" & I & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "I5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "N5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "G5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & I & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "B5", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "I5", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "N5", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "G5", True)(0).BackColor = Color.DodgerBlue) And
                  (Controls.Find("rtbCard" & I & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    L = L + 1
                    For Each L1 As String In bingoArr
                        X1.Add(Controls.Find("rtbCard" & I & L1 & "5", True)(0))
                    Next
                End If
                ' Y and X2 cover the two diagonals. X2 is declared with New inside the loop body,
                ' so a fresh list is created for every card.
                Y = 0
                Dim X2 As New ArrayList
                ' Main diagonal B1, I2, N3, G4, O5, where the column position and the row number
                ' rise together.
                If Controls.Find("rtbCard" & I & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & I & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "B1", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "I2", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "N3", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "G4", True)(0).BackColor = Color.DodgerBlue) And
                  (Controls.Find("rtbCard" & I & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' n starts at 1 and rises by one per bingoArr entry, so the k-th entry is
                    ' paired with row k. This reproduces B1, I2, N3, G4, O5 only when bingoArr
                    ' lists the letters in the order B, I, N, G, O; with more than five entries n
                    ' would pass 5 and Find would find nothing.
                    Y = Y + 1 : n = 1
                    For Each L1 As String In bingoArr
                        ' Example: with n = 3 and the third entry "N", the name is "rtbCard" & I &
                        ' "N3".
                        X2.Add(Controls.Find("rtbCard" & I & L1 & n, True)(0))
                        n = n + 1
                    Next
                End If

                ' Anti-diagonal B5, I4, N3, G2, O1. It shares N3 with the main diagonal, so if
                ' both qualify, X2 holds N3 twice and Y becomes 2.
                If Controls.Find("rtbCard" & I & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & I & "O1", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & I & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "B5", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "I4", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "N3", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & I & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "G2", True)(0).BackColor = Color.DodgerBlue) And
                  (Controls.Find("rtbCard" & I & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & I & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    ' n counts down from 5, pairing the first entry with row 5, the third with row
                    ' 3 and the fifth with row 1, which mirrors the main diagonal.
                    Y = Y + 1 : n = 5
                    For Each L1 As String In bingoArr
                        X2.Add(Controls.Find("rtbCard" & I & L1 & n, True)(0))
                        n = n - 1
                    Next
                End If
                ' Marked corners plus exactly one qualifying column: the corners and that column
                ' are painted DodgerBlue. Requiring J = 1 means two qualifying columns at once
                ' paint nothing here. The column, row and diagonal blocks are independent, so a
                ' column and a row can both be painted for the same card in one call.
                If (a And J = 1) Then
                    ' The corners are painted even though they are not in X; with all four
                    ' DodgerBlue, a is False for this card on later calls.
                    Controls.Find("rtbCard" & I & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & I & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & I & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & I & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' For Each converts each stored control to RichTextBox, so any collected cell
                    ' that is not a RichTextBox would throw InvalidCastException here.
                    For Each a1 As RichTextBox In X
                        a1.BackColor = Color.DodgerBlue
                        ' The N3 cell also gets a DodgerBlue ForeColor that matches its new
                        ' background, so its text no longer shows. Names have the form card
                        ' number, letter, row digit, so only the N3 cell of a card contains "N3",
                        ' including on card 10.
                        If a1.Name.Contains("N3") Then a1.ForeColor = Color.DodgerBlue
                    Next
                    ' flagBingo is only ever set to True in this method and never cleared here, so
                    ' it stays True across later cards and calls.
                    flagBingo = True
                End If
                ' Same painting for exactly one qualifying row; a second qualifying row in the
                ' same call sets L to 2 and skips this block.
                If (a And L = 1) Then
                    Controls.Find("rtbCard" & I & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & I & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & I & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & I & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' X1 can include B1, B5, O1 or O5 when row 1 or row 5 qualifies; painting them
                    ' again changes nothing.
                    For Each a1 As RichTextBox In X1
                        a1.BackColor = Color.DodgerBlue
                        If a1.Name.Contains("N3") Then a1.ForeColor = Color.DodgerBlue
                    Next
                    flagBingo = True
                End If
                ' Same painting for exactly one qualifying diagonal; when both diagonals qualify,
                ' Y is 2 and nothing is painted here.
                If (a And Y = 1) Then
                    Controls.Find("rtbCard" & I & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & I & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & I & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & I & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' X2 always crosses N3 when non-empty, since both diagonals pass through it,
                    ' so a painted diagonal always recolours that cell's text as well.
                    For Each a1 As RichTextBox In X2
                        a1.BackColor = Color.DodgerBlue
                        If a1.Name.Contains("N3") Then a1.ForeColor = Color.DodgerBlue
                    Next
                    ' Set alongside any column or row result for this card, so one card can raise
                    ' flagBingo through more than one block in a single call.
                    flagBingo = True
                End If
            End If
        Next
    End Sub
#End Region
End Class
