' Looks for two fixed winning shapes on each of ten bingo cards, where each card's cells are
' controls named "rtbCard" plus the card number plus a column letter B, I, N, G or O and a row 1
' to 5, and a card counts only when its label "lblRegisterCard" plus number reads exactly "Card
' Registered". Both methods treat a Red cell as marked and a DodgerBlue cell as already claimed by
' a win. If every cell of the shape is DodgerBlue, the card is skipped. If every cell is Red or
' DodgerBlue, the whole shape is painted DodgerBlue and a form flag is set, flagJackpot for the
' hash shape and flagBingo for the W shape. The flags are only ever set to True here, never
' cleared, and one call can upgrade several cards.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub TicTacToeJackpot()
        For x = 1 To 10 'Checks each card from 1 to 10

            ' Controls.Find searches all child controls recursively and indexing (0) assumes a
            ' match exists; a missing label or cell name throws IndexOutOfRangeException. The text
            ' comparison is exact, so any other wording or casing leaves the card unchecked.
            If Controls.Find("lblRegisterCard" & x, True)(0).Text = "Card Registered" Then 'checks if the card is registered in the lblText box

                ' This branch catches a shape already claimed by an earlier call, so the flag is
                ' not raised again for the same card. VB's And does not short-circuit, so all 16
                ' lookups run even once one term is False.
                If Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue Then
                    ' A claimed card needs no repainting; the loop moves on to the next card.
                    Continue For

                ElseIf (Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue) Then ' checks to see if there is a bingo pattern for that particular card together with red colors form previous selections 

                    ' The ElseIf is reached only when at least one shape cell is Red, and is true
                    ' when none is in any other color. For example, if card 3 has B2 Red and the
                    ' other 15 cells DodgerBlue, repainting makes all 16 blue and the flag is set.
                    ' On the next call that card stops at the first If instead.
                    Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue

                    ' This is set once per qualifying card, but since it is a plain True
                    ' assignment, two winning cards in the same pass leave the same result as one.
                    flagJackpot = True 'flags the game as Jackpot
                    ' Later cards are still checked, so several cards can reach the jackpot in one
                    ' call.
                    Continue For

                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' The W shape is columns B and O in full plus I4, N3 and G4, which is 13 cells tracing down
    ''' one side, up to the centre and down the other. It uses the same skip-if-claimed, then
    ''' claim-if-all-marked logic as the jackpot check.
    ''' </summary>
    Private Sub WGame()
        For x = 1 To 10

            ' This is the same registration gate as the jackpot check; unregistered cards are
            ' never examined or repainted.
            If Controls.Find("lblRegisterCard" & x, True)(0).Text = "Card Registered" Then

                ' When all 13 cells are already DodgerBlue, this card's W has been counted before.
                If Controls.Find("rtbCard" & x & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "O1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & x & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    ' This skips to the next card without touching flagBingo.
                    Continue For

                ElseIf (Controls.Find("rtbCard" & x & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "O1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & x & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Reaching here means every W cell is Red or DodgerBlue with at least one Red,
                    ' so the Red cells are converted and the shape becomes uniformly DodgerBlue.
                    Controls.Find("rtbCard" & x & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' Only N3 also gets its ForeColor changed, to the same DodgerBlue as its
                    ' background, so any text in that cell shows in the background color.
                    Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "O5", True)(0).BackColor = Color.DodgerBlue

                    ' This W-shape check raises flagBingo rather than a flag of its own, so
                    ' callers reading flagBingo cannot tell this win from others that set the same
                    ' field.
                    flagBingo = True
                    Continue For

                End If
            End If
        Next

    End Sub

End Class
