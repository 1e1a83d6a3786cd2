' Checks up to ten on-screen cards for fixed cell patterns, judging each cell purely by its
' BackColor. Each card is a grid of controls named rtbCard plus the card number, a column letter
' B, I, N, G or O and a position 1 to 5. The two pattern routines loop over cards 1 to 10 and skip
' any card whose lblRegisterCard label does not read exactly Card Registered. When every cell of
' the pattern is Red or DodgerBlue but not yet all DodgerBlue, they repaint the pattern DodgerBlue
' and set a form-level flag. The remaining routines only call other pattern checks in a fixed
' order, and nothing here clears the flags once set.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Picnic-table pattern of twelve cells: B1, B5, I1, I2, I4, N1, N3, G1, G2, G4, O1 and O5.
    ''' Each control is found with a recursive Controls.Find and the first match is taken, so every
    ''' card from 1 to 10 needs its label and these cells somewhere under the form, or indexing the
    ''' empty result throws IndexOutOfRangeException; unregistered cards stop after the label
    ''' lookup.
    ''' </summary>
    Private Sub PicnicTableJackpot()
        'picnic table jackpot
        For n = 1 To 10
            ' The text must match exactly, case and spacing included; any other label text leaves
            ' the card untouched.
            If Controls.Find("lblRegisterCard" & n, True)(0).Text = "Card Registered" Then
                ' A card whose twelve cells are already all DodgerBlue was painted on an earlier
                ' pass, so this branch leaves it alone and does not set the flag again. VB's And
                ' and Or evaluate both sides, so every cell named in a condition is looked up even
                ' after one test has failed.
                If Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    'do nothing, don't repaint board
                ElseIf (Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue) And _
                         (Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue) And _
                         (Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.DodgerBlue) And _
                         (Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue) And _
                         (Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue) And _
                         (Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue) And _
                         (Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                         (Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.DodgerBlue) And _
                         (Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue) And _
                         (Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue) And _
                         (Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue) And _
                         (Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Reached only when each of the twelve cells is Red or DodgerBlue and at least
                    ' one is still Red. Example: card 4 with B1 Red and the other eleven
                    ' DodgerBlue gets B1 repainted and the flag set; if B1 were any third color,
                    ' neither branch runs and nothing changes.
                    Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 also gets its text color set to its back color, so whatever text it holds
                    ' no longer shows against the cell.
                    Controls.Find("rtbCard" & n & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' Set inside the loop and never cleared here, so one matching card leaves it
                    ' True even if later cards fail; the loop still goes on and repaints every
                    ' other qualifying card.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Groups the four-line checks into one call, horizontal before vertical.
    ''' </summary>
    Private Sub Quads()
        FourHorizontalLines()
        FourVerticalLines()
    End Sub

    ''' <summary>
    ''' Same order as Quads, using the Jackpot-named counterparts.
    ''' </summary>
    Private Sub QuadsJackpot()
        FourHorizontalLinesJackpot()
        FourVerticalLinesJackpot()
    End Sub

    ''' <summary>
    ''' Three-line counterpart of Quads, again horizontal before vertical.
    ''' </summary>
    Private Sub Triplets()
        ThreeHorizontalLines()
        ThreeVerticalLines()
    End Sub

    ''' <summary>
    ''' Jackpot-named form of Triplets, in the same order.
    ''' </summary>
    Private Sub TripletsJackpot()
        ThreeHorizontalLinesJackpot()
        ThreeVerticalLinesJackpot()
    End Sub

    ''' <summary>
    ''' Unlike Triplets and Quads, this group also runs XGame, before the two-line checks.
    ''' </summary>
    Private Sub Twins()
        XGame()
        TwoHorizontalLines()
        TwoVerticalLines()
    End Sub

    ''' <summary>
    ''' Mirrors Twins in the same three-step order with the Jackpot-named routines.
    ''' </summary>
    Private Sub TwinsJackpot()
        XGameJackpot()
        TwoHorizontalLinesJackpot()
        TwoVerticalLinesJackpot()
    End Sub

    ''' <summary>
    ''' Star-burst pattern of seventeen cells: B1, B3, B5, I2, I3, I4, all five N cells, G2, G3, G4,
    ''' O1, O3 and O5. It follows the same two-branch test as PicnicTableJackpot, but a newly
    ''' completed card sets flagBingo instead of flagJackpot.
    ''' </summary>
    Private Sub StarBurst()
        For n = 1 To 10
            If Controls.Find("lblRegisterCard" & n, True)(0).Text = "Card Registered" Then
                ' An already all-DodgerBlue card is skipped. The ElseIf below accepts Red or
                ' DodgerBlue in each of the seventeen cells, so one cell of another color, say N5,
                ' blocks the repaint and the flag for that card.
                If Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue And _
                Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    'do nothing, don't repaint board
                ElseIf (Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue) And _
                            (Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Reached only when every one of the seventeen cells is Red or DodgerBlue and
                    ' at least one is still Red; all seventeen are then painted DodgerBlue.
                    Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' As in PicnicTableJackpot, the N3 text is colored to match its background.
                    Controls.Find("rtbCard" & n & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' Left True after the loop even when only one of the ten cards qualifies; this
                    ' routine never resets it.
                    flagBingo = True
                End If
            End If
        Next
    End Sub
End Class
