' Scans up to ten bingo cards made of named controls and detects two fixed cell patterns on each
' registered card. Each card is a 5x5 grid of controls named "rtbCard" plus the card number, a
' column letter B, I, N, G or O, and a row 1 to 5. A cell's BackColor holds its state, and Red and
' DodgerBlue are the only colours the checks accept. When every cell of a pattern is Red or
' DodgerBlue and at least one is still Red, the pattern's cells are repainted DodgerBlue and a
' form-level flag is set, so a later pass over the same card finds the pattern all blue and does
' nothing more. Both methods read the same registration label and overlapping cell names, so the
' order in which they are called can change which flag gets set.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub StarBurstJackpot()
        ' J covers card numbers 1 to 10, so card controls must use that numbering. The loop never
        ' exits early, so several cards can be repainted in one call.
        For J = 1 To 10
            ' Find with True also searches nested containers. Indexing (0) throws
            ' IndexOutOfRangeException when no control has that name, so one missing label or cell
            ' stops the whole scan. A card is checked only when its label text is exactly "Card
            ' Registered".
            If Me.Controls.Find("lblRegisterCard" & J, True)(0).Text = "Card Registered" Then
                ' When all 17 cells are already DodgerBlue, this branch is empty, so the ElseIf
                ' below cannot fire again for a card that was already scored. VB's And does not
                ' short-circuit, so every Find in the condition runs even after a cell has already
                ' failed.
                If Me.Controls.Find("rtbCard" & J & "B1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & J & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & J & "B5", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & J & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & J & "I3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & J & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & J & "N1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & J & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & J & "N3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & J & "N4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & J & "N5", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & J & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & J & "G3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & J & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & J & "O1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & J & "O3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & J & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & J & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & J & "B1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & J & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & J & "B3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & J & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & J & "B5", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & J & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & J & "I2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & J & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & J & "I3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & J & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & J & "I4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & J & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & J & "N1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & J & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & J & "N2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & J & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & J & "N3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & J & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & J & "N4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & J & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & J & "N5", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & J & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & J & "G2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & J & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & J & "G3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & J & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & J & "G4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & J & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & J & "O1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & J & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & J & "O3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & J & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & J & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Reached only when every cell is Red or DodgerBlue and, because the all-blue
                    ' case was taken above, at least one is Red. Example: B1 Red and the other 16
                    ' DodgerBlue, so B1 turns DodgerBlue here and flagJackpot is set. The next
                    ' call sees 17 blue cells and takes the empty branch.
                    Me.Controls.Find("rtbCard" & J & "B1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & J & "B3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & J & "B5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & J & "I2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & J & "I3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & J & "I4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & J & "N1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & J & "N2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & J & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 also gets its ForeColor set to DodgerBlue, the same as its new
                    ' background, so any text in the centre cell is drawn in the background
                    ' colour. TicTacToe never changes N3.
                    Me.Controls.Find("rtbCard" & J & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & J & "N4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & J & "N5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & J & "G2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & J & "G3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & J & "G4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & J & "O1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & J & "O3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & J & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' This method only ever sets the flag to True. Nothing here clears it, so it
                    ' stays True through later calls until other code resets it.
                    flagJackpot = True
                End If

            End If
        Next
    End Sub
    Private Sub TicTacToe()
        ' This pattern shares eight cells with the star: I2, I3, I4, N2, N4, G2, G3 and G4.
        ' Suppose StarBurstJackpot runs first and repaints a card whose only Red cells in this
        ' pattern are I3 and G3. Here every cell is then blue, the empty branch is taken, and
        ' flagBingo is not set for that card.
        For M = 1 To 10
            ' Uses the same registration label test as the star check. A missing label or cell
            ' control throws here in the same way.
            If Me.Controls.Find("lblRegisterCard" & M, True)(0).Text = "Card Registered" Then
                ' An all-DodgerBlue grid counts as already scored and changes nothing. All 16 Find
                ' calls in this condition run regardless of earlier results.
                If Me.Controls.Find("rtbCard" & M & "B2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & M & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & M & "I1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & M & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & M & "I3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & M & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & M & "I5", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & M & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & M & "N4", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & M & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & M & "G2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & M & "G3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & M & "G4", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & M & "G5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & M & "O2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & M & "O4", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & M & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & M & "B2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & M & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & M & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & M & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & M & "I1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & M & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & M & "I2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & M & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & M & "I3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & M & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & M & "I4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & M & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & M & "I5", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & M & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & M & "N2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & M & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & M & "N4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & M & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & M & "G1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & M & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & M & "G2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & M & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & M & "G3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & M & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & M & "G4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & M & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & M & "G5", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & M & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & M & "O2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & M & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & M & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Runs only when all 16 cells are Red or DodgerBlue and at least one is Red.
                    ' Example: I1 and O4 Red and the rest DodgerBlue, so both turn DodgerBlue and
                    ' flagBingo is set. Unlike the star pattern, no ForeColor is changed.
                    Me.Controls.Find("rtbCard" & M & "B2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & M & "B4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & M & "I1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & M & "I2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & M & "I3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & M & "I4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & M & "I5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & M & "N2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & M & "N4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & M & "G1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & M & "G2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & M & "G3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & M & "G4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & M & "G5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & M & "O2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & M & "O4", True)(0).BackColor = Color.DodgerBlue
                    ' Like flagJackpot, this flag is only ever set to True here. It stays set
                    ' after the card's pattern turns fully blue.
                    flagBingo = True
                End If
            End If
        Next
    End Sub

End Class
