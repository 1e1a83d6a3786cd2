' Detects the "Twisted 7" shapes and one jackpot variant on up to ten bingo cards, each a grid of
' controls found by name, such as rtbCard3B1: the card number, a column letter from B/I/N/G/O, and
' a row from 1 to 5. Each check walks cards 1 to 10 and skips any card whose lblRegisterCardN
' label does not read "Card Registered". It then reads cell colors: Red and DodgerBlue both count
' as covered, and a shape whose nine cells are all DodgerBlue is treated as already shown. A newly
' complete shape is painted DodgerBlue and sets the form-level flagBingo or flagJackpot, which
' these routines set but never clear. TwistedSeven runs the four bingo orientations in a fixed
' order.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Twisted 7"

    ''' <summary>
    ''' The shape is all of column B (B1–B5) plus the diagonal I2, N3, G4, O5, which makes nine
    ''' distinct cells sharing B1. VB's And does not short-circuit, so every Controls.Find in a
    ''' condition runs even after one cell fails. Each Find(...)(0) needs the named control to
    ''' exist; if the search returns an empty array, indexing it throws.
    ''' </summary>
    Private Sub TwistedSevenLeft()

        ' x is appended as text, so card 10 gives names such as rtbCard10B1. The form must hold
        ' lblRegisterCard1–10 and the matching cell controls for all ten cards.
        For x As Integer = 1 To 10

            ' Cards whose label text differs in any way, including an empty label, are skipped
            ' entirely. This leaves their cells untouched.
            If Controls.Find("lblRegisterCard" & x, True)(0).Text = "Card Registered" Then
                ' If all nine cells are already DodgerBlue, this shape was painted on an earlier
                ' pass. The card is skipped so the flag is not raised again for the same win.
                If Controls.Find("rtbCard" & x & "B1", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & x & "B5", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & x & "O5", True)(0).BackColor = Color.DodgerBlue Then

                    ' Continue moves on to the next card. The real test is the If nested after
                    ' "Else :", so it runs only when at least one of the nine cells is not yet
                    ' DodgerBlue.
                    Continue For

                Else : If (Controls.Find("rtbCard" & x & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "B1", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & x & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "B5", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & x & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                        ' This runs only when each of the nine cells is Red or DodgerBlue.
                        ' Example: B5 is already blue from another shape, and B1–B4, I2, N3, G4
                        ' and O5 are red; the test passes and all nine turn blue. If any cell has
                        ' a third color, the card is left unchanged.
                        Controls.Find("rtbCard" & x & "B1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & x & "B5", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' N3 also gets its text color set to the blue background, so any text in
                        ' that cell disappears. N3 is the only cell treated this way.
                        Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & x & "O5", True)(0).BackColor = Color.DodgerBlue

                        ' The flag is set once for each newly completed card. The loop keeps
                        ' going, so several cards can complete in one call while the flag simply
                        ' stays True.
                        flagBingo = True

                    End If

                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' The shape is the whole bottom row (B5, I5, N5, G5, O5) plus the rising diagonal I4, N3, G2,
    ''' O1, which makes nine cells sharing B5. The per-card logic is the same as in
    ''' TwistedSevenLeft.
    ''' </summary>
    Private Sub TwistedSevenBottom()

        For w As Integer = 1 To 10

            If Controls.Find("lblRegisterCard" & w, True)(0).Text = "Card Registered" Then
                ' Example: if only row 5 is blue, this skip test fails, and the Red-or-Blue test
                ' below decides whether the diagonal completes the shape.
                If Controls.Find("rtbCard" & w & "B5", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & w & "I4", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & w & "I5", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & w & "N3", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & w & "N5", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & w & "G2", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & w & "G5", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & w & "O1", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & w & "O5", True)(0).BackColor = Color.DodgerBlue Then

                    Continue For

                Else : If (Controls.Find("rtbCard" & w & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & w & "B5", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & w & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & w & "I4", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & w & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & w & "I5", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & w & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & w & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & w & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & w & "N5", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & w & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & w & "G2", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & w & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & w & "G5", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & w & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & w & "O1", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & w & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & w & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                        ' Example: row 5 is red, and I4, N3, G2 and O1 are red or blue. All nine
                        ' cells are repainted blue, including any that were already blue.
                        Controls.Find("rtbCard" & w & "B5", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & w & "I4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & w & "I5", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & w & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' N3's text is hidden here as well, matching the other shapes that contain
                        ' the center cell.
                        Controls.Find("rtbCard" & w & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & w & "N5", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & w & "G2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & w & "G5", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & w & "O1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & w & "O5", True)(0).BackColor = Color.DodgerBlue

                        ' Sets the same flagBingo as the other orientations, so the flag does not
                        ' record which shape or card won.
                        flagBingo = True

                    End If

                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' The shape is the diagonal B1, I2, N3, G4, O5 plus column O (O1–O5), which makes nine cells
    ''' sharing O5. It mirrors TwistedSevenLeft across the card.
    ''' </summary>
    Private Sub TwistedSevenRight()

        For z As Integer = 1 To 10

            If Controls.Find("lblRegisterCard" & z, True)(0).Text = "Card Registered" Then
                ' If all nine cells are blue, this orientation was already awarded on this card,
                ' so the card is skipped without touching the flag.
                If Controls.Find("rtbCard" & z & "B1", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & z & "I2", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & z & "N3", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & z & "G4", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & z & "O1", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & z & "O2", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & z & "O3", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & z & "O4", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & z & "O5", True)(0).BackColor = Color.DodgerBlue Then

                    ' Moves on to the next card. The Red-or-Blue test in the Else branch runs only
                    ' for cards not skipped here.
                    Continue For

                Else : If (Controls.Find("rtbCard" & z & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & z & "B1", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & z & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & z & "I2", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & z & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & z & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & z & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & z & "G4", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & z & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & z & "O1", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & z & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & z & "O2", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & z & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & z & "O3", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & z & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & z & "O4", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & z & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & z & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                        ' Reached when every cell of the diagonal and of column O is Red or
                        ' DodgerBlue. Cells already blue from another shape still count.
                        Controls.Find("rtbCard" & z & "B1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & z & "I2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & z & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' Hides N3's text by matching its foreground to the blue background.
                        Controls.Find("rtbCard" & z & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & z & "G4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & z & "O1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & z & "O2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & z & "O3", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & z & "O4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & z & "O5", True)(0).BackColor = Color.DodgerBlue

                        ' A win on any registered card sets the shared flag. Other cards are still
                        ' checked afterwards.
                        flagBingo = True

                    End If

                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Runs the Top, Left, Bottom and Right checks in that order. None of them stops the others, so
    ''' one call can paint several shapes on one card or across cards. Afterward, flagBingo shows
    ''' only that at least one shape completed.
    ''' </summary>
    Private Sub TwistedSeven()

        ' Every shape includes N3 and one full diagonal, so they overlap. Cells turned blue by an
        ' earlier check here still count as covered for the later ones.
        TwistedSevenTop()
        TwistedSevenLeft()
        TwistedSevenBottom()
        TwistedSevenRight()

    End Sub

#End Region

#Region "Twisted 7 Jackpot"

    ''' <summary>
    ''' The jackpot shape is the top row B1, I1, N1, G1, O1 plus the diagonal O1, G2, N3, I4, B5,
    ''' which makes nine cells sharing O1. It sets flagJackpot instead of flagBingo, keeping jackpot
    ''' wins separate from ordinary ones.
    ''' </summary>
    Private Sub TwistedSevenTopJackpot()

        For y As Integer = 1 To 10

            ' Only registered cards are checked; the label text must match exactly.
            If Controls.Find("lblRegisterCard" & y, True)(0).Text = "Card Registered" Then
                ' If all nine cells are already blue, the jackpot shape was already shown on this
                ' card, so the card is skipped.
                If Controls.Find("rtbCard" & y & "B1", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & y & "B5", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & y & "I1", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & y & "I4", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & y & "N1", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & y & "N3", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & y & "G1", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & y & "G2", True)(0).BackColor = Color.DodgerBlue And _
                       Controls.Find("rtbCard" & y & "O1", True)(0).BackColor = Color.DodgerBlue Then

                    ' Goes on to the next card without setting flagJackpot again.
                    Continue For

                Else : If (Controls.Find("rtbCard" & y & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & y & "B1", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & y & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & y & "B5", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & y & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & y & "I1", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & y & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & y & "I4", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & y & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & y & "N1", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & y & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & y & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & y & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & y & "G1", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & y & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & y & "G2", True)(0).BackColor = Color.DodgerBlue) And _
                           (Controls.Find("rtbCard" & y & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & y & "O1", True)(0).BackColor = Color.DodgerBlue) Then

                        ' Reached when each of the nine cells is Red or DodgerBlue. Example: row 1
                        ' is red, and G2, N3, I4 and B5 are red or blue, so the whole shape turns
                        ' blue.
                        Controls.Find("rtbCard" & y & "B1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & y & "B5", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & y & "I1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & y & "I4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & y & "N1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & y & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' As in the other shapes, N3's text color is set to its background so its
                        ' contents are hidden.
                        Controls.Find("rtbCard" & y & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & y & "G1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & y & "G2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & y & "O1", True)(0).BackColor = Color.DodgerBlue

                        ' Only this routine sets flagJackpot, and nothing here clears it.
                        ' Completing the jackpot shape therefore never raises flagBingo by itself.
                        flagJackpot = True

                    End If

                End If
            End If

        Next

    End Sub

#End Region

End Class
