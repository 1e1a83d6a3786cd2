' Scans ten cards and, for each one whose registration label reads "Card Registered", tests nine
' fixed five-cell shapes of controls looked up by name with Controls.Find. A shape whose cells are
' each Red or DodgerBlue, with at least one still Red, has all five cells repainted DodgerBlue and
' sets the form-level flagJackpot. A shape already fully DodgerBlue is left alone and does not set
' the flag. Cell back colors are the only state read or written, so whatever colors cells Red or
' DodgerBlue must run before this method for its marks to count. flagJackpot is only set True
' here, never cleared.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub MiniTJackpot()

        ' Card numbers run 1 through 10 with no lookup of how many cards exist. Each card is
        ' checked on its own, and a later card cannot undo an earlier card's result because the
        ' flag is only ever set.
        For LoopCount As Integer = 1 To 10

            ' Any other label text, including an empty one, skips all nine shapes for this card,
            ' so its cells keep whatever colors they had. The comparison is against the whole
            ' string, so partial or reworded text counts as unregistered.
            If Me.Controls.Find("lblRegisterCard" & LoopCount, True)(0).Text = "Card Registered" Then


                'Jackpot
                If Me.Controls.Find("rtbCard" & LoopCount & "B1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "I1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "I2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "I3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "N1", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & LoopCount & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "B1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "I1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "I2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "I3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "N1", True)(0).BackColor = Color.DodgerBlue) Then


                    ' This line is reached only when the first test failed, so not all of B1, I1,
                    ' I2, I3 and N1 were DodgerBlue, and the ElseIf then found each one Red or
                    ' DodgerBlue. At least one was therefore Red. For example, B1 and N1 Red with
                    ' I1 to I3 DodgerBlue passes. A cell of any other color fails both tests, and
                    ' the shape is left unchanged. Color equality also compares the color's name,
                    ' so a cell set from the same ARGB value instead of Color.Red or
                    ' Color.DodgerBlue does not match.
                    Me.Controls.Find("rtbCard" & LoopCount & "B1", True)(0).BackColor = Color.DodgerBlue
                    ' The conditions above use And and Or, which do not short-circuit. Every
                    ' lookup in a condition runs even after one cell has already failed, so each
                    ' named control must exist for the test to finish.
                    Me.Controls.Find("rtbCard" & LoopCount & "I1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "I2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "I3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "N1", True)(0).BackColor = Color.DodgerBlue


                    ' The flag is set only from the repaint branch. A shape that was already fully
                    ' DodgerBlue when checked takes the empty first branch and leaves the flag as
                    ' it was. The flag therefore reports shapes turned fully DodgerBlue during
                    ' this call, not ones turned earlier.
                    flagJackpot = True


                End If

                'I-Jackpot

                If Me.Controls.Find("rtbCard" & LoopCount & "I1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "N1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "N2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "G1", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & LoopCount & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "I1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "N1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "N2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "G1", True)(0).BackColor = Color.DodgerBlue) Then

                    ' This shape is I1, N1, N2, N3, G1, and it shares I1 and N1 with the shape
                    ' above, which may have just repainted them. DodgerBlue passes the ElseIf just
                    ' as Red does, so an earlier repaint never changes whether a later shape
                    ' passes. It can only make that shape fully DodgerBlue, so it is skipped. As a
                    ' result, the order of the shapes changes neither which back colors end
                    ' DodgerBlue nor whether the flag is set.
                    Me.Controls.Find("rtbCard" & LoopCount & "I1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "N1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "N2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 is the one cell whose ForeColor is also set, here and in every other
                    ' shape that contains it, so its text color becomes the same as its back
                    ' color. No other cell's ForeColor is changed in this method.
                    Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).ForeColor = Color.DodgerBlue

                    ' Nothing reads colors between these assignments, so the order of the repaints
                    ' within this block does not affect the result.
                    Me.Controls.Find("rtbCard" & LoopCount & "G1", True)(0).BackColor = Color.DodgerBlue


                    ' Reaching this line means at least one of I1, N1, N2, N3 and G1 was Red
                    ' before the repaint.
                    flagJackpot = True


                End If

                'N-Jackpot
                If Me.Controls.Find("rtbCard" & LoopCount & "N1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "G1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "G2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "G3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "O1", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & LoopCount & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "N1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "G1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "G2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "G3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "O1", True)(0).BackColor = Color.DodgerBlue) Then


                    ' This is the last index-1 shape: N1, G1, G2, G3, O1. It is the only shape
                    ' that reads O1. G1 is shared with the shape above, and if that shape just
                    ' repainted G1, it still passes here as DodgerBlue.
                    Me.Controls.Find("rtbCard" & LoopCount & "N1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "G1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "G2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "G3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "O1", True)(0).BackColor = Color.DodgerBlue


                    ' As above, the flag is set only when at least one of these five cells was
                    ' Red.
                    flagJackpot = True


                End If

                '2nd column mini==============================================================================================================

                'B2-Jackpot
                If Me.Controls.Find("rtbCard" & LoopCount & "B2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "I2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "I3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "I4", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "N2", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & LoopCount & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "B2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "I2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "I3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "I4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "N2", True)(0).BackColor = Color.DodgerBlue) Then


                    ' The same three shapes repeat at start index 2, each cell index one higher
                    ' than in the index-1 shapes, so this one is B2, I2, I3, I4, N2. I2 and I3
                    ' also belong to the B1 shape, and I4 also belongs to the B3 shape.
                    Me.Controls.Find("rtbCard" & LoopCount & "B2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "I2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "I3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "I4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "N2", True)(0).BackColor = Color.DodgerBlue


                    ' A card can set the flag from several shapes in one call, but the flag holds
                    ' a single value and does not record which shape or card set it.
                    flagJackpot = True


                End If

                'I2-Jackpot

                If Me.Controls.Find("rtbCard" & LoopCount & "I2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "N2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "N4", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "G2", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & LoopCount & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "I2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "N2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "N4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "G2", True)(0).BackColor = Color.DodgerBlue) Then


                    ' This shape is I2, N2, N3, N4, G2 and contains N3, so N3's text color is set
                    ' along with its back color. N4 appears only here and in the I3 shape.
                    Me.Controls.Find("rtbCard" & LoopCount & "I2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "N2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "N4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "G2", True)(0).BackColor = Color.DodgerBlue


                    ' The flag is set only after all six assignments above, so nothing is missed
                    ' if a lookup throws partway.
                    flagJackpot = True


                End If

                'N2-Jackpot
                If Me.Controls.Find("rtbCard" & LoopCount & "N2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "G2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "G3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "G4", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "O2", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & LoopCount & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "N2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "G2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "G3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "G4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "O2", True)(0).BackColor = Color.DodgerBlue) Then


                    ' This shape is N2, G2, G3, G4, O2 and is the only one that reads O2. G2 and
                    ' G3 also belong to the N1 shape, and G3 and G4 to the N3 shape.
                    Me.Controls.Find("rtbCard" & LoopCount & "N2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "G2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "G3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "G4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "O2", True)(0).BackColor = Color.DodgerBlue


                    ' Reaching this line means at least one of N2, G2, G3, G4 and O2 was Red
                    ' before the repaint.
                    flagJackpot = True

                End If

                '3rd column mini=============================================================================================================================================


                'B3-Jackpot
                If Me.Controls.Find("rtbCard" & LoopCount & "B3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "I3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "I4", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "I5", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & LoopCount & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "B3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "I3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "I4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "I5", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.DodgerBlue) Then


                    ' Start index 3 is the last one used, so I5 here and N5 and G5 below are the
                    ' highest indices any shape reads. This shape is B3, I3, I4, I5, N3.
                    Me.Controls.Find("rtbCard" & LoopCount & "B3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "I3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "I4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "I5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' The B1 and B2 shapes do not reach N3, but this one ends on it, so N3's text
                    ' color is set here as well.
                    Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).ForeColor = Color.DodgerBlue


                    ' As with the other shapes, the flag is set only from this repaint branch.
                    flagJackpot = True


                End If

                'I3-Jackpot

                If Me.Controls.Find("rtbCard" & LoopCount & "I3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "N4", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "N5", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "G3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & LoopCount & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "I3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "N4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "N5", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "G3", True)(0).BackColor = Color.DodgerBlue) Then


                    ' This shape is I3, N3, N4, N5, G3 and is the only one that reads N5. It
                    ' shares N3 with four other shapes, so N3 is the cell most often repainted in
                    ' one call.
                    Me.Controls.Find("rtbCard" & LoopCount & "I3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "N4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "N5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "G3", True)(0).BackColor = Color.DodgerBlue


                    ' A shape that passes only because an earlier shape in this call turned its
                    ' Red cells DodgerBlue takes the empty branch instead, but the flag is already
                    ' set by then.
                    flagJackpot = True


                End If

                'N3-Jackpot
                If Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "G3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "G4", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "G5", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & LoopCount & "O3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "G3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "G4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "G5", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & LoopCount & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & LoopCount & "O3", True)(0).BackColor = Color.DodgerBlue) Then


                    ' This final shape is N3, G3, G4, G5, O3 and is the only one that reads G5 and
                    ' O3.
                    Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "G3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "G4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "G5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & LoopCount & "O3", True)(0).BackColor = Color.DodgerBlue


                    ' After this shape the loop moves to the next card. All nine shapes run for
                    ' every registered card, whatever the earlier shapes did.
                    flagJackpot = True


                End If

            End If


        Next

    End Sub


End Class
