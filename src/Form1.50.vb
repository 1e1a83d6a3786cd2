' Checks the ten cards on the form for two fixed cell patterns and records a win in a form-level
' flag. Both methods loop over cards 1 to 10 and skip any card whose registration label does not
' read exactly "Card Registered". They find each cell control by a name built from rtbCard, the
' card number, a letter and a digit. A cell counts toward a pattern when its BackColor is Red or
' DodgerBlue. When every cell qualifies and at least one is still Red, the whole pattern is
' painted DodgerBlue and the flag is set. A finished pattern is then all DodgerBlue, so later
' calls skip that card while its cells keep that color.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub FramedXJackpot()
        ' The card count of ten is fixed. Every control name built from i must exist. Otherwise
        ' Controls.Find returns an empty array and indexing it with (0) throws
        ' IndexOutOfRangeException.
        For i As Integer = 1 To 10
            ' The text comparison is exact and case-sensitive. A card whose label says anything
            ' else is ignored, even if its cells are colored.
            If Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' If all 21 cells are already DodgerBlue, this first branch runs and is empty, so
                ' the card is left as it is. The ElseIf is tested only when that fails, and it
                ' accepts each cell being either Red or DodgerBlue. For example, 20 cells Red and
                ' N3 DodgerBlue fail this test but pass the ElseIf, so the card wins. A single
                ' cell in any other color fails both tests. VB's And does not short-circuit, so
                ' every Find in the chain runs whatever the earlier results. Color equality also
                ' compares whether a value is a named color, so a cell set to the same ARGB value
                ' by another route may not match.
                If Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Repainting every pattern cell DodgerBlue makes the next call hit the empty
                    ' first branch for this card. That keeps the same card from setting the flag
                    ' again on each later pass.
                    Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 also gets a DodgerBlue ForeColor, so any text it shows becomes the same
                    ' color as its background.
                    Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' The flag is set only when a card moves from partly Red to all DodgerBlue,
                    ' and it is never cleared here. If several cards finish in one pass it is
                    ' still just True, with no record of which cards won.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Checks a 13-cell pattern on each registered card: every B and O cell plus I3, N3 and G3.
    ''' Otherwise it follows the same steps as FramedXJackpot but sets flagBingo.
    ''' </summary>
    Private Sub HGame()
        For i As Integer = 1 To 10
            ' Unregistered cards are skipped, as in FramedXJackpot. A missing label or cell name
            ' throws rather than being passed over.
            If Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' This is the same two-stage test over 13 cells: all DodgerBlue means the card has
                ' already won and is skipped, while all Red or DodgerBlue means it wins now.
                ' Because FramedXJackpot leaves the B and O columns and N3 DodgerBlue, a card that
                ' won that pattern needs only I3 and G3 to be Red or DodgerBlue for this one to
                ' fire. For example, I3 Red and G3 DodgerBlue pass the ElseIf and set flagBingo.
                If Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Painting the 13 cells DodgerBlue makes later calls treat this card as
                    ' already won. Cells outside the pattern keep whatever color they had.
                    Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' As in FramedXJackpot, N3's text is recolored to match its DodgerBlue
                    ' background.
                    Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' The flag is only ever set to True here. One winning card or several in the
                    ' same pass give the same result.
                    flagBingo = True
                End If
            End If
        Next
    End Sub
End Class
