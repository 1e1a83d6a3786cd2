' Scans up to ten bingo cards on the form and detects when a card has completed one of two fixed
' cell patterns. The first is a thirteen-cell checkerboard; the second is a nine-cell cross made
' of the N column and the second row. A card is considered only when its registration label reads
' "Card Registered", and a cell counts as marked when its back colour is Red or DodgerBlue. When
' every cell of a pattern is marked but not yet all DodgerBlue, the pattern is repainted
' DodgerBlue and a form-level flag is raised: flagJackpot for the checkerboard and the jackpot
' cross, flagBingo for the plain cross. Repainted cells make later calls skip that card, so if
' CrossGame and CrossGameJackpot both run in one pass, only whichever runs first raises its flag
' for a given card.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the checkerboard pattern on each registered card: B1, B3, B5, I2, I4, N1, N3, N5, G2,
    ''' G4, O1, O3 and O5. These are the cells whose column position and row number are both odd or
    ''' both even.
    ''' </summary>
    Private Sub ChessBoardJackpot()
        ' Card numbers run from 1 to 10, and control names are built by appending this number, so
        ' card 4's top-left checkerboard cell is "rtbCard4B1".
        Dim cardIndex As Integer = 1
        Do Until cardIndex > 10
            ' The True argument makes Controls.Find search nested containers. The (0) index
            ' assumes a match exists, and Find returns an empty array when no control has that
            ' name, so every card number in the range needs its label and cells on the form.
            ' Unregistered cards are left untouched.
            If (Controls.Find("lblRegisterCard" & cardIndex, True)(0).Text = "Card Registered") Then
                ' The empty Then branch skips a card whose pattern is already entirely DodgerBlue,
                ' because it was converted on an earlier call and must not raise flagJackpot
                ' again. VB's And does not short-circuit, so every cell is looked up even after
                ' the first mismatch.
                If (Controls.Find("rtbCard" & cardIndex & "B1", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "B3", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "B5", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "I2", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & cardIndex & "I4", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & cardIndex & "N1", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & cardIndex & "N3", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "N5", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & cardIndex & "G2", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & cardIndex & "G4", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & cardIndex & "O1", True)(0).BackColor = Color.DodgerBlue And _
                  Controls.Find("rtbCard" & cardIndex & "O3", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & cardIndex & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                Else
                    ' A cell passes when it is Red or DodgerBlue, and any other back colour on one
                    ' of the thirteen cells blocks the win. For example, twelve Red cells with B5
                    ' still in another colour leaves the card unchanged; once B5 turns Red, the
                    ' whole pattern qualifies.
                    If (Controls.Find("rtbCard" & cardIndex & "B1", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "B1", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "B3", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "B3", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "B5", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "B5", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "I2", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "I2", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & cardIndex & "I4", True)(0).BackColor = Color.Red Or _
                    Controls.Find("rtbCard" & cardIndex & "I4", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & cardIndex & "N1", True)(0).BackColor = Color.Red Or _
                    Controls.Find("rtbCard" & cardIndex & "N1", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & cardIndex & "N3", True)(0).BackColor = Color.Red Or _
                    Controls.Find("rtbCard" & cardIndex & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "N5", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "N5", True)(0).BackColor = Color.DodgerBlue) And _
                   (Controls.Find("rtbCard" & cardIndex & "G2", True)(0).BackColor = Color.Red Or _
                    Controls.Find("rtbCard" & cardIndex & "G2", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "G4", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "G4", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "O1", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "O1", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "O3", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "O3", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "O5", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                        ' Repainting every pattern cell DodgerBlue is what makes the all-blue test
                        ' above skip this card on the next call.
                        Controls.Find("rtbCard" & cardIndex & "B1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "B3", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "B5", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "I2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "I4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "N1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' N3's ForeColor is set to the same DodgerBlue as its background, so any
                        ' text in that cell no longer contrasts with it.
                        Controls.Find("rtbCard" & cardIndex & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "N5", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "G2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "G4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "O1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "O3", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "O5", True)(0).BackColor = Color.DodgerBlue
                        ' The flag is only set True here and never reset. Several cards can
                        ' qualify in one call, and the flag records only that at least one did.
                        flagJackpot = True
                    End If
                End If


            End If
            ' The card number advances whether or not the card was registered, so the loop always
            ' makes exactly ten passes.
            cardIndex = cardIndex + 1
        Loop
    End Sub
    ''' <summary>
    ''' Runs the same scan as ChessBoardJackpot with the cross pattern: the whole N column plus B2,
    ''' I2, G2 and O2. A newly completed cross raises flagBingo rather than flagJackpot.
    ''' </summary>
    Private Sub CrossGame()
        Dim cardIndex As Integer = 1
        Do Until cardIndex > 10
            If (Controls.Find("lblRegisterCard" & cardIndex, True)(0).Text = "Card Registered") Then
                ' A cross that is already fully DodgerBlue was converted earlier, either by this
                ' method or by CrossGameJackpot, which tests the same nine cells. Such a card does
                ' not raise flagBingo.
                If (Controls.Find("rtbCard" & cardIndex & "B2", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "I2", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "N1", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "N2", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "N3", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "N4", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "N5", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "G2", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                Else
                    ' All nine cells must each be Red or DodgerBlue. For example, if N1 to N5 and
                    ' B2, I2 and G2 are Red but O2 is not, nothing changes yet.
                    If (Controls.Find("rtbCard" & cardIndex & "B2", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "B2", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "I2", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "I2", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "N1", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "N1", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "N2", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "N2", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "N3", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "N4", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "N4", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "N5", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "N5", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "G2", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "G2", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "O2", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "O2", True)(0).BackColor = Color.DodgerBlue) Then

                        ' After this repaint, both CrossGame and CrossGameJackpot see an all-blue
                        ' cross on this card and skip it on later calls.
                        Controls.Find("rtbCard" & cardIndex & "B2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "I2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "N1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "N2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' As in ChessBoardJackpot, N3's text colour is made to match its new
                        ' background.
                        Controls.Find("rtbCard" & cardIndex & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "N4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "N5", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "G2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "O2", True)(0).BackColor = Color.DodgerBlue
                        ' flagBingo is only ever set True here, and it stays True no matter how
                        ' many cards complete the cross in this call.
                        flagBingo = True
                    End If
                End If


            End If
            ' Moves to the next card whether or not the current one was registered.
            cardIndex = cardIndex + 1
        Loop
    End Sub
    ''' <summary>
    ''' Repeats CrossGame's nine-cell cross test cell for cell. The only difference is that a newly
    ''' completed cross raises flagJackpot instead of flagBingo.
    ''' </summary>
    Private Sub CrossGameJackpot()
        Dim cardIndex As Integer = 1
        Do Until cardIndex > 10
            If (Controls.Find("lblRegisterCard" & cardIndex, True)(0).Text = "Card Registered") Then
                ' Shares the all-blue skip with CrossGame, so a cross already converted by either
                ' method is ignored here.
                If (Controls.Find("rtbCard" & cardIndex & "B2", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "I2", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "N1", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "N2", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "N3", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "N4", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "N5", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "G2", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & cardIndex & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                Else
                    ' Applies the same Red-or-DodgerBlue rule over the nine cross cells. A cross
                    ' with mixed colours, such as N3 DodgerBlue and the other eight Red, still
                    ' qualifies.
                    If (Controls.Find("rtbCard" & cardIndex & "B2", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "B2", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "I2", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "I2", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "N1", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "N1", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "N2", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "N2", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "N3", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "N4", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "N4", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "N5", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "N5", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "G2", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "G2", True)(0).BackColor = Color.DodgerBlue) And _
                (Controls.Find("rtbCard" & cardIndex & "O2", True)(0).BackColor = Color.Red Or _
                Controls.Find("rtbCard" & cardIndex & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                        ' Repainting here also stops CrossGame from later raising flagBingo for
                        ' this card, since it tests the same cells.
                        Controls.Find("rtbCard" & cardIndex & "B2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "I2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "N1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "N2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' Matches N3's text colour to its background, as the other two methods do.
                        Controls.Find("rtbCard" & cardIndex & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "N4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "N5", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "G2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & cardIndex & "O2", True)(0).BackColor = Color.DodgerBlue
                        ' This flag is shared with ChessBoardJackpot, so a True value after both
                        ' have run does not tell which pattern produced it.
                        flagJackpot = True
                    End If
                End If


            End If
            ' Advances to the next card, ending after card 10.
            cardIndex = cardIndex + 1
        Loop
    End Sub
End Class
