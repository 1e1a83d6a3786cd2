' Scans up to ten bingo cards on the form for two fixed cell patterns, using each cell's colour as
' the only game state. Cells are rich text boxes found by name: "rtbCard", then the card number, a
' column letter and a row digit. A card is examined only when its lblRegisterCard label reads
' "Card Registered". A pattern completes when each of its cells is Red or DodgerBlue. Completing
' it repaints those cells DodgerBlue and sets flagJackpot or flagBingo, and a pattern that is
' already fully DodgerBlue is passed over, so it does not set the flag again.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Checks a 13-cell H shape: all of column B (B1 to B5), all of column O (O1 to O5), and I3, N3
    ''' and G3 joining them across row 3. For example, if card 3 has those 13 cells Red, all 13 turn
    ''' DodgerBlue and flagJackpot becomes True; if G3 has any other colour, card 3 is left as it
    ''' was.
    ''' </summary>
    Private Sub HGameJackpot()
        ' Cards 1 to 10 are fixed, and every name built here must match a control, because
        ' Find(...)(0) takes the first match and an empty result throws.
        For n As Integer = 1 To 10
            ' Unregistered cards are skipped whatever their colours; the label text must match
            ' exactly.
            If Me.Controls.Find("lblRegisterCard" & n, True)(0).Text = "Card Registered" Then 'start with card n

                ' VB And does not short-circuit, so all 13 lookups run even when an early cell
                ' already fails; this test spots a pattern painted by an earlier call.
                If Me.Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue And 'cover numbers to bingo
                   Me.Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue Then

                    ' Skipping a fully blue card keeps one finished H from setting flagJackpot on
                    ' every later call.
                    Continue For
                Else
                    ' Blue cells count as covered, so cells painted by another pattern still help
                    ' complete this one; one cell of any other colour leaves the whole card
                    ' untouched.
                    If (Me.Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                        ' Painting every pattern cell DodgerBlue marks the H as claimed, so the
                        ' next call takes the Continue For above instead of claiming it again.
                        Me.Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' Only N3 also gets its ForeColor set, which makes its text the same
                        ' colour as its background and hides the centre cell's text.
                        Me.Controls.Find("rtbCard" & n & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue

                        ' The flag is only ever set here, never cleared, and it records no count,
                        ' so two cards finishing in one pass leave it just True.
                        flagJackpot = True
                    End If

                    ' Both outcomes of the colour test move on to the next card.
                    Continue For

                End If

            End If
        Next n 'next card

    End Sub
    ''' <summary>
    ''' Checks a 15-cell hourglass: every cell of rows 1 and 5 (B, I, N, G and O), then I2 and G2,
    ''' I4 and G4, and N3 at the centre. The colour rules and steps are the same as in HGameJackpot,
    ''' but this check sets flagBingo.
    ''' </summary>
    Private Sub HourglassGame()
        For n As Integer = 1 To 10
            ' This uses the same registration gate as HGameJackpot, so only cards whose label
            ' reads "Card Registered" are checked.
            If Me.Controls.Find("lblRegisterCard" & n, True)(0).Text = "Card Registered" Then 'start with card n

                ' If all 15 cells are already DodgerBlue, this card's hourglass was claimed on an
                ' earlier call.
                If Me.Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue And 'cover numbers to bingo
                   Me.Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue And
                   Me.Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue Then

                    ' Skipping here stops a finished hourglass from setting flagBingo again.
                    Continue For
                Else
                    ' For example, if a card has already won the H, its B1, B5, O1, O5 and N3 are
                    ' blue and count here, so the card completes once the other 10 hourglass cells
                    ' are Red.
                    If (Me.Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                        ' Repainting all 15 cells blue marks the hourglass as claimed for the
                        ' check above.
                        Me.Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' As in HGameJackpot, N3's text is hidden by giving it the background
                        ' colour.
                        Me.Controls.Find("rtbCard" & n & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue

                        ' The hourglass sets flagBingo, while the H sets flagJackpot, so code
                        ' reading the flags can tell which pattern was completed.
                        flagBingo = True
                    End If

                    ' Whether or not the pattern completed, the loop goes on to the next card, so
                    ' several cards can be claimed in one call.
                    Continue For

                End If

            End If
        Next n 'next card
    End Sub

End Class
