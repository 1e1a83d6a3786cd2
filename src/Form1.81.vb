' Scans up to ten bingo-style cards and, for each card whose registration label reads "Card
' Registered", tests nine fixed five-cell patterns on that card's cells. A cell counts as hit when
' its back colour is Red or DodgerBlue. A pattern whose five cells are all hit but not yet all
' DodgerBlue is repainted DodgerBlue and sets the shared flagBingo field to True. Patterns already
' fully DodgerBlue are skipped, so a pattern raises the flag only on the call where it first
' completes. Cells are located by name through a recursive Controls.Find, and the nine checks run
' in a fixed order in which later patterns see the colours earlier ones just painted.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Entry"
    Private Sub MiniT()
        ' a is tested only after the increment at the bottom, so the body runs for cards 1 through
        ' 10 and stops once a reaches 11. Every name built from a, such as "lblRegisterCard3" or
        ' "rtbCard3N2", must match a control somewhere in the form's control tree.
        Dim a As Integer = 1
        Do
            ' Controls.Find with True searches nested containers, and indexing (0) on an empty
            ' result throws IndexOutOfRangeException, so a missing label or cell for any card
            ' stops the whole scan. Cards whose label text differs from "Card Registered" in any
            ' way, including case or spacing, are skipped and left unpainted.
            If Controls.Find("lblRegisterCard" & a, True)(0).Text = "Card Registered" Then
                ' Pattern B1, I1, I2, I3, N1. The empty Then branch handles an already-completed
                ' pattern: nothing is painted and flagBingo is left as it was. VB's And and Or do
                ' not short-circuit, so every Find in a condition runs even after an earlier
                ' operand is False. Color equality also checks whether a colour is a named known
                ' colour, so a cell given the same ARGB value through Color.FromArgb would not
                ' match Color.Red or Color.DodgerBlue.
                If Controls.Find("rtbCard" & a & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & a & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "I1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Reached only when every cell is Red or DodgerBlue and at least one is Red,
                    ' since the all-blue case was taken above. Example: B1 Red, I1 DodgerBlue, I2
                    ' Red, I3 Red, N1 DodgerBlue fails the first test on B1, passes this one, and
                    ' all five turn DodgerBlue; if I2 were White instead, the pattern would be
                    ' left alone.
                    Controls.Find("rtbCard" & a & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "I1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.DodgerBlue

                    ' flagBingo is a field outside this method and is only ever set True here, so
                    ' several patterns completing in one call leave it exactly as one pattern
                    ' would.
                    flagBingo = True
                End If
                ' Pattern I1, N1, N2, N3, G1. Cells painted by the first block now read DodgerBlue
                ' here, so if N2, N3 and G1 were already DodgerBlue this pattern takes the empty
                ' branch even though it became fully blue during this same call; flagBingo is
                ' already True from the first block in that case.
                If Controls.Find("rtbCard" & a & "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "G1", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & a & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "I1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "G1", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" & a & "I1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3's text colour is set to DodgerBlue, the same as its new back colour;
                    ' every block that paints N3 does this, and no other cell's ForeColor is
                    ' changed.
                    Controls.Find("rtbCard" & a & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "G1", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' Pattern N1, G1, G2, G3, O1, the last placement starting at index 1; the O column
                ' is read only by this block, the sixth and the ninth.
                If Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "O1", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "G1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "G1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "O1", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' Pattern B2, I2, I3, I4, N2, the first shape shifted down one index. I2 and I3
                ' are shared with the first block, so one Red cell can belong to several patterns
                ' and is repainted by whichever of them completes.
                If Controls.Find("rtbCard" & a & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & a & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" & a & "B2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' Pattern I2, N2, N3, N4, G2. Only BackColor is ever tested, never ForeColor, so
                ' the text colour given to N3 by earlier blocks has no effect on these checks.
                If Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "N4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "N4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' Pattern N2, G2, G3, G4, O2; G2 may have just been painted by the previous block,
                ' which shares it with this one.
                If Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "O2", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "O2", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' Pattern B3, I3, I4, I5, N3, starting at index 3, so its middle column reaches
                ' index 5; I5 is read by no other block.
                If Controls.Find("rtbCard" & a & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "I5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & a & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "I5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" & a & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "I5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "N3", True)(0).ForeColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' Pattern I3, N3, N4, N5, G3, the only block that reads N5; N3 and I3 may already
                ' have been painted by the block above.
                If Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "N4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "N5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "N4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "N5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' Pattern N3, G3, G4, G5, O3, the last check for the card; cells painted by any of
                ' the eight blocks above are already DodgerBlue when it is tested.
                If Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "G5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "O3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "G5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "G5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & a & "O3", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
            End If
            ' Advances to the next card after all nine patterns are checked, or straight away for
            ' an unregistered card, so registered cards need not have consecutive numbers.
            a = a + 1
        Loop Until a = 11
    End Sub
#End Region
End Class
