' Scans up to ten card grids on the form and detects when a pattern of cells is fully covered, by
' reading and repainting the BackColor of controls found by name. Each routine walks cards 1 to 10
' and skips any card whose registration label does not read "Card Registered". It then tests a
' fixed set of cells named "rtbCard" plus the card number, a column letter and a row digit. A
' pattern qualifies when every cell in it is Red or DodgerBlue but not all of them are already
' DodgerBlue; the cells are then painted DodgerBlue and a form-level flag is set. GINGameJackpot
' tests the I, N and G columns in full, while the two inner-square routines test rows 2 to 4 of
' those columns and differ only in whether they set flagBingo or flagJackpot.
Option Strict On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Form Square Functions"
    ''' <summary>
    ''' Checks the fifteen cells of columns I, N and G, rows 1 to 5, on every registered card, and
    ''' sets flagJackpot for each card that completes them. Several cards can complete in one call,
    ''' and the flag stays True afterwards.
    ''' </summary>
    Private Sub GINGameJackpot()
        ' Card numbers run 1 to 10, so the controls lblRegisterCard1 to lblRegisterCard10 and the
        ' matching rtbCard cells must all exist. Controls.Find with True searches nested
        ' containers, and indexing (0) on an empty result throws IndexOutOfRangeException.
        For i = 1 To 10
            ' Only an exact match on the label text counts; any other text, including different
            ' casing, leaves that card unchecked.
            If Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then

                'Flag win and fill each win card
                If Not (Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' The Not-all-DodgerBlue guard above skips a card whose pattern is already
                    ' painted, so a finished card does not set the flag again on later calls. This
                    ' test then requires each cell to be Red or DodgerBlue. VB And and Or do not
                    ' short-circuit, so every Find call in both conditions runs even after one
                    ' cell fails. Example: if I1 to G5 are all Red except a DodgerBlue N3, the
                    ' card passes both tests; any other colour in a single cell fails this one.
                    If (Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) Then

                        ' Painting the whole pattern DodgerBlue is what makes the guard above skip
                        ' this card next time.
                        Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue

                        Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' Setting N3's ForeColor equal to its BackColor gives any text in that
                        ' cell the same colour as its fill.
                        Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue

                        Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue

                        ' Set only on success; nothing in this routine sets it False, so it keeps
                        ' any earlier True value.
                        flagJackpot = True

                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Applies the same two-stage test to the nine cells I2 to G4 (rows 2 to 4 of columns I, N and
    ''' G) and sets flagBingo instead of flagJackpot.
    ''' </summary>
    Private Sub InnerSquare()
        For i = 1 To 10
            ' Same registration check as above; unregistered cards keep their colours.
            If Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' Skips cards whose nine inner cells are already all DodgerBlue, so repeat calls
                ' do not set flagBingo again for the same card. If GINGameJackpot has already
                ' painted a card, its inner cells are all DodgerBlue and this routine skips it.
                If Not (Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Example: on card 2, with I2, I3, I4, N2, N4, G2, G3 and G4 Red and N3
                    ' DodgerBlue, every cell passes and the card is painted; any other colour in
                    ' G4 leaves it untouched.
                    If (Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) Then

                        Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue
                        ' As in GINGameJackpot, N3's text colour is matched to its new fill.
                        Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue

                        ' Set as soon as any card completes the inner square, and it stays True
                        ' for the rest of the loop whatever later cards hold.
                        flagBingo = True

                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Runs the same test and repaint as InnerSquare but sets flagJackpot. Because the two routines
    ''' paint the same cells, whichever runs first turns the inner cells DodgerBlue, and the other
    ''' then skips that card.
    ''' </summary>
    Private Sub InnerSquareJackpot()
        For i = 1 To 10
            If Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' Skips a card whose inner nine cells are already all DodgerBlue, whether this
                ' routine, InnerSquare or GINGameJackpot painted them.
                If Not (Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Requires all nine inner cells to be Red or DodgerBlue; outer cells such as
                    ' I1 or G5 are not read, so they can be any colour.
                    If (Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) Then

                        Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue
                        ' N3's text colour is matched to its fill, as in the other two routines.
                        Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue

                        ' flagJackpot is shared with GINGameJackpot, so once both routines have
                        ' run, a True value does not show which pattern set it.
                        flagJackpot = True

                    End If
                End If
            End If
        Next
    End Sub
#End Region
End Class
