' Scans up to ten on-screen cards for a fixed set of thirteen cells and, when a registered card
' has every one of those cells coloured Red or DodgerBlue, repaints them all DodgerBlue and raises
' a form-level flag. Cells are found by name through recursive Controls.Find lookups of the form
' rtbCard{card}{cell}, and a card counts only when its lblRegisterCard{card} label reads exactly
' "Card Registered". CupidsArrowBR and CupidsArrowBRJackpot run the same test and repaint and
' differ only in setting flagBingo or flagJackpot. A card whose thirteen cells are already all
' DodgerBlue is skipped, so a flag is raised only by the call that first completes the repaint on
' that card.
Partial Public Class Form1
    Inherits Form

#Region "Cupid's Arrow"
    ''' <summary>
    ''' Walks cards 1 to 10 in order and may repaint several cards in one call; flagBingo is only
    ''' ever set to True here and never cleared. Example: if card 4 is registered with B1 and O3 Red
    ''' and the other eleven cells DodgerBlue, the first test fails, the second passes, all thirteen
    ''' become DodgerBlue and flagBingo becomes True; on the next call card 4 meets the first test
    ''' and is skipped.
    ''' </summary>
    Private Sub CupidsArrowBR()
        For i = 1 To 10
            ' Find with True also searches nested containers; indexing (0) assumes a control of
            ' that name exists and throws if none does. The text comparison is exact and
            ' case-sensitive, so any other label text leaves the card untouched.
            If Me.Controls.Find("lblRegisterCard" + i.ToString(), True)(0).Text = "Card Registered" Then
                ' And in VB does not short-circuit, so all thirteen lookups run even after an
                ' early mismatch, and every named cell must exist for every registered card. The
                ' cells checked are B1, B5, I2, I5, N3, N5, G4, G5 and O1 to O5.
                If Me.Controls.Find("rtbCard" + i.ToString() + "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" + i.ToString() + "B5", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" + i.ToString() + "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" + i.ToString() + "I5", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" + i.ToString() + "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" + i.ToString() + "N5", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" + i.ToString() + "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" + i.ToString() + "G5", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" + i.ToString() + "O1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" + i.ToString() + "O2", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" + i.ToString() + "O3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" + i.ToString() + "O4", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" + i.ToString() + "O5", True)(0).BackColor = Color.DodgerBlue Then

                    ' Skipping a card whose cells are all DodgerBlue stops it from setting
                    ' flagBingo again on later calls.
                    Continue For

                ElseIf (Me.Controls.Find("rtbCard" + i.ToString() + "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" + i.ToString() + "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "B5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString() + "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" + i.ToString() + "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "I5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString() + "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" + i.ToString() + "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "N5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString() + "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" + i.ToString() + "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "G5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString() + "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "O1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" + i.ToString() + "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "O2", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString() + "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "O3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" + i.ToString() + "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "O4", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString() + "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "O5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Reached only when each of the thirteen cells is Red or DodgerBlue; a single
                    ' cell of any other colour fails the test and leaves the whole card unchanged.
                    ' Painting every cell DodgerBlue makes the first test true for this card on
                    ' the next call.
                    Me.Controls.Find("rtbCard" + i.ToString() + "B1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "B5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "I2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "I5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 is the only cell whose ForeColor is also changed, so its text takes the
                    ' same colour as its background.
                    Me.Controls.Find("rtbCard" + i.ToString() + "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "N5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "G4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "G5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "O1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "O2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "O3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "O4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "O5", True)(0).BackColor = Color.DodgerBlue
                    ' Set inside the loop, so one qualifying card is enough; the remaining cards
                    ' are still checked and repainted in the same call.
                    flagBingo = True
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same scan, test and repaint as CupidsArrowBR, but sets flagJackpot instead. Both methods use
    ''' the same DodgerBlue marking, so whichever runs first on a qualifying card repaints it, and
    ''' the other then finds that card all DodgerBlue and skips it without setting its own flag.
    ''' </summary>
    Private Sub CupidsArrowBRJackpot()
        ' Cards are numbered 1 to 10 here as in CupidsArrowBR; a card beyond 10 is never checked.
        For i = 1 To 10
            ' An unregistered card is ignored whatever colours its cells show; the label must
            ' exist, or indexing (0) throws.
            If Me.Controls.Find("lblRegisterCard" + i.ToString(), True)(0).Text = "Card Registered" Then
                ' Non-short-circuit And again: every one of the thirteen lookups runs, and a
                ' missing cell control throws even when an earlier cell already failed the test.
                If Me.Controls.Find("rtbCard" + i.ToString() + "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" + i.ToString() + "B5", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" + i.ToString() + "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" + i.ToString() + "I5", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" + i.ToString() + "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" + i.ToString() + "N5", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" + i.ToString() + "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" + i.ToString() + "G5", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" + i.ToString() + "O1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" + i.ToString() + "O2", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" + i.ToString() + "O3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" + i.ToString() + "O4", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" + i.ToString() + "O5", True)(0).BackColor = Color.DodgerBlue Then

                    ' An already fully DodgerBlue card does not set flagJackpot, so a card
                    ' completed by an earlier call, from either method, cannot raise it again.
                    Continue For

                ElseIf (Me.Controls.Find("rtbCard" + i.ToString() + "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" + i.ToString() + "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "B5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString() + "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" + i.ToString() + "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "I5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString() + "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" + i.ToString() + "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "N5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString() + "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" + i.ToString() + "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "G5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString() + "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "O1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" + i.ToString() + "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "O2", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString() + "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "O3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" + i.ToString() + "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "O4", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString() + "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + i.ToString() + "O5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Only cells that are each Red or DodgerBlue get here; for example twelve
                    ' DodgerBlue cells and one Red cell pass, while twelve DodgerBlue cells and
                    ' one cell of any other colour do not.
                    Me.Controls.Find("rtbCard" + i.ToString() + "B1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "B5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "I2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "I5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "N3", True)(0).BackColor = Color.DodgerBlue
                    ' As in CupidsArrowBR, N3 alone has its ForeColor matched to its new
                    ' background colour.
                    Me.Controls.Find("rtbCard" + i.ToString() + "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "N5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "G4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "G5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "O1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "O2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "O3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "O4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" + i.ToString() + "O5", True)(0).BackColor = Color.DodgerBlue
                    ' Set to True only, never reset here; it stays True across later calls until
                    ' other code clears it.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub
#End Region

End Class
